/*
 * Declares a part session: a design session that also holds the part's 2D and 3D sketches.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
    [Description("IADPartSession interface")]
    [ComVisible(true)]
    [Guid("AC05EDAE-C821-4650-804B-F79106A9A8AC")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IADPartSession : IADDesignSession
    {
        [DispId(1)]
        [Description("Returns the collection of sketches in this part")]
        IADSketches Sketches { get; }
        [DispId(2)]
        [Description("Returns the collection of 3D sketches in this part")]
        IAD3DSketches Sketches3D { get; }
    }
}
