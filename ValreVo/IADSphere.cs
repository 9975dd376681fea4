/*
 * Specializes IADSurface for a sphere, adding its center and radius to the general parametric
 * surface queries.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
    /// <summary>
    /// The Sphere class is the COM automation interface for an Renvonix Sphere.
    /// 
    /// </summary>
    [ComVisible(true), Description("IADSphere interface"),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("A16D828E-DB24-4452-A6F5-6CA1368AEBE8")]
    public interface IADSphere : IADSurface
    {
        /// <summary>
        /// Returns the center of the Sphere
        /// </summary>
        [DispId(1)]
        IADPoint Center
        {
            // The center comes back as an IADPoint object, not as separate coordinates.
            [Description("Gets the center point of the Sphere")]
            get;
        }

        /// <summary>
        /// Returns the radius of the Sphere
        /// </summary>
        [DispId(2)]
        Double Radius
        {
            // Every point of the sphere lies this distance from Center; a radius of 2 gives a
            // diameter of 4.
            [Description("Gets the radius of the Sphere")]
            get;
        }
    }
}
