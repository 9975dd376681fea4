/*
 * Declares a configuration of a design, reached through IADDesignSession.ActiveConfiguration. It
 * hands back the design session it belongs to.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
    [Description("IADConfiguration interface")]
    [ComVisible(true)]
    [Guid("18A68D11-3447-495B-AE16-95B6EA59783A")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IADConfiguration
    {
        [DispId(1)]
        [Description("Returns the design session of this configuration")]
        IADDesignSession DesignSession { get; }
    }
}
