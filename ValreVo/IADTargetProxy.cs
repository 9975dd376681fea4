/*
 * Pairs a target object with the assembly occurrence it is reached through, as returned for
 * example by IADSweepFeature.EndCondition.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;


namespace ValreVo
{
    /// <summary>
    /// 
    /// The target proxy class.
    /// 
    /// </summary>
    [ComVisible(true), Description("IADTargetProxy interface"),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("FDD89A8C-9235-4f8f-8CE3-4B3BFDFEDB9E")]
    public interface IADTargetProxy
    {
        /// <summary>
        /// Returns the occurrence of this target proxy
        /// </summary>
        [DispId(1)]
        IADOccurrence Occurrence
        {
            // Occurrence gives the placement context in which Target is found.
            [Description("Returns the occurrence of this target proxy")]
            get;
        }

        /// <summary>
        /// Returns the object of this target proxy
        /// </summary>
        [DispId(2)]
        Object Target
        {
            // Target is marshaled as a raw IDispatch, so it can be any automation object; callers
            // query it for the interface they expect.
            [Description("Returns the object of this target proxy")]
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }
    }
}
