/*
 * Declares the automation root that IAutomationHook.Root hands out. A client starts here and
 * reaches the open sessions through Sessions.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
    [Description("IADRoot interface")]
    [ComVisible(true)]
    [Guid("8C9A83D0-A767-4586-A5DC-90369CD2A104")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IADRoot
    {
        [DispId(1)]
        [Description("Returns the collection of open sessions")]
        IADSessions Sessions { get; }
    }
}
