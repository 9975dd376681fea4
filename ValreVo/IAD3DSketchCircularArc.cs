/*
 * Exposes a circular arc in a 3D sketch through read-only members: center, radius, start and end
 * sketch points, the included angle in radians, and a flag for which way the arc turns from start
 * to end.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
    [
    ComVisible(true),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("677BB101-6DC2-43ea-9375-816DFE7955A8"),
    Description("IAD3DSketchCircularArc interface")
    ]
    public interface IAD3DSketchCircularArc : IAD3DSketchFigure
    {
        [
        DispId(1)
        ]
        IAD3DSketchPoint Center
        {
            [Description("Returns the Center of the arc")]
            get;
        }

        [
        DispId(2)
        ]
        double Radius
        {
            [Description("Returns the Radius of the arc")]
            get;
        }
    
        /// <summary>
        /// DispIds jump from 2 to 5 here. Late-bound callers bind by these exact numbers, so
        /// renumbering them would break existing clients.
        /// </summary>
        [
        DispId(5)
        ]
        IAD3DSketchPoint Start
        {
            [Description("Returns the Start point of the arc")]
            get;
        }
    
        [
        DispId(6)
        ]
        IAD3DSketchPoint End
        {
            [Description("Returns the End point of the arc")]
            get;
        }
    
        [
        DispId(7)
        ]
        double IncludedAngle
        {
            [Description("Returns the included angle in radians")]
            get;
        }
    
        [
        DispId(8)
        ]
        bool IsRightHandRule
        {
            [Description("Indicates whether the arc is drawn from the start point to end point using right-hand rule or not.")]
            get;
        }
    }
}
