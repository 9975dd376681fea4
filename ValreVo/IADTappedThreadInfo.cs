/*
 * Exposes read-only data about a tapped thread: its type, name, class, dimensions and a validity
 * flag. All ten properties are getters, so a script can inspect a thread through this interface
 * but not change it.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
    /// <summary>
    /// The Tapped Thread Info class is the COM automation interface that holds information about a tapped thread.
    /// 
    /// </summary>
    [ComVisible(true), Description("IADTappedThreadInfo interface"),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("F52C8E2B-A212-4732-A1B2-142AE42031B7")]
    public interface IADTappedThreadInfo
    {
        /// <summary>
        /// Returns the thread type.
        /// </summary>
        [DispId(1)]
        ADTappedThreadType ThreadType
        {
            // ThreadType is an ADTappedThreadType value, while Name and ThreadClass below are free
            // strings.
            [Description("Returns the thread type.")]
            get;
        }

        /// <summary>
        /// Returns the name of the thread.
        /// </summary>
        [DispId(2)]
        String Name
        {
            [Description("Returns the name of the thread.")]
            get;
        }

        /// <summary>
        /// Returns the class of the thread.
        /// </summary>
        [DispId(3)]
        String ThreadClass
        {
            [Description("Returns the class of the thread.")]
            get;
        }

        /// <summary>
        /// Returns the pitch of the thread.
        /// </summary>
        [DispId(4)]
        Double Pitch
        {
            // Pitch is the distance between adjacent thread crests, measured along the thread
            // axis.
            [Description("Returns the pitch of the thread.")]
            get;
        }

        /// <summary>
        /// Returns the tap drill diameter of the thread.
        /// </summary>
        [DispId(5)]
        Double TapDrillDiameter
        {
            // The tap drill diameter is the size of the hole drilled before the thread is cut into
            // it.
            [Description("Returns the tap drill diameter of the thread.")]
            get;
        }

        /// <summary>
        /// Returns the major diameter of the thread.
        /// </summary>
        [DispId(6)]
        Double MajorDiameter
        {
            // By thread geometry the major diameter is the largest of the three diameters here and
            // the minor the smallest, with the pitch diameter between them.
            [Description("Returns the major diameter of the thread.")]
            get;
        }

        /// <summary>
        /// Returns the minor diameter of the thread.
        /// </summary>
        [DispId(7)]
        Double MinorDiameter
        {
            [Description("Returns the minor diameter of the thread.")]
            get;
        }

        /// <summary>
        /// Returns the pitch diameter of the thread.
        /// </summary>
        [DispId(8)]
        Double PitchDiameter
        {
            [Description("Returns the pitch diameter of the thread.")]
            get;
        }

        /// <summary>
        /// Returns the length of the thread.
        /// </summary>
        [DispId(9)]
        Double ThreadLength
        {
            // ThreadLength runs along the thread axis, independent of the diameters above.
            [Description("Returns the length of the thread.")]
            get;
        }

        /// <summary>
        /// Returns true if the thread is valid.
        /// </summary>
        [DispId(10)]
        bool IsValidThread
        {
            [Description("Returns true if the thread is valid.")]
            get;
        }
    }
}
