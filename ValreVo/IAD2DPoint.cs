/*
 * Exposes a read-only two-dimensional point over a dual COM interface, so both early-bound and
 * IDispatch callers can read its coordinates.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
	/// <summary>
	/// Description of IAD2DPoint.
	/// </summary>
    [
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("125BF6DC-6D67-46ad-B388-BDB8E8CB379C"),
    Description("IAD2DPoint interface"),
    ComVisible(true)
    ]
    public interface IAD2DPoint
    {
        /// <summary>
        /// Both coordinates have getters only, so a caller cannot move the point through this
        /// interface.
        /// </summary>
        [
        DispId(1)
        ]
        double X
        {
            [Description("Returns X coordinate of the 2D point.")]
            get;
        }
    
        [
        DispId(2)
        ]
        double Y
        {
            [Description("Returns Y coordinate of the 2D point.")]
            get;
        }

    }
}
