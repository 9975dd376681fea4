/*
 * Specializes IADSurface for a torus, adding its center, axis and two radii. The major radius runs
 * from the center to the middle of the circular tube and the minor radius is the tube's own
 * radius, so major 5 and minor 1 give an outer radius of 6 and a hole radius of 4.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
    /// <summary>
    /// 
    /// The Torus class is the COM automation interface for an Renvonix Torus.
    /// 
    /// </summary>
    [ComVisible(true), Description("IADTorus interface"),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("2F003E24-9404-4357-94F3-CEF9BAEE831B")]
    public interface IADTorus : IADSurface
    {
        /// <summary>
        /// Returns the center of the Torus
        /// </summary>
        [DispId(1)]
        IADPoint Center
        {
            // Center is the point on the axis at the middle of the hole, returned as an IADPoint.
            [Description("Gets center point of Torus")]
            get;
        }

        /// <summary>
        /// Returns the axis of the Torus
        /// </summary>
        [DispId(2)]
        IADVector Axis
        {
            // Axis is the direction the torus revolves around, returned as an IADVector.
            [Description("Gets normal of the Torus")]
            get;
        }

        /// <summary>
        /// Returns the major radius of the Torus
        /// </summary>
        [DispId(3)]
        Double MajorRadius
        {
            [Description("Gets radius of Torus")]
            get;
        }

        /// <summary>
        /// Returns the minor radius of the Torus
        /// </summary>
        [DispId(4)]
        Double MinorRadius
        {
            // The minor radius must stay below the major radius for the torus to keep a hole in
            // the middle.
            [Description("Gets radius of circular cross section used to create Torus")]
            get;
        }
    }
}
