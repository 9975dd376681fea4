/*
 * Exposes an elliptical arc in a 3D sketch through read-only sketch points for its center, major
 * radius, minor radius, start and end, plus a flag for the arc's direction from start to end.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
    [
    ComVisible(true),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("164C2F64-8B15-4a9b-BBB4-35E4B8AE61EF"),
    Description("IAD3DSketchEllipticArc interface")
    ]
    public interface IAD3DSketchEllipticArc : IAD3DSketchFigure
    {
        /// <summary>
        /// The first three members carry the same DispIds as the matching members of the ellipse
        /// interface.
        /// </summary>
        [
        DispId(1)
        ]
        IAD3DSketchPoint Center 
        { 
            [Description("The center point of the elliptical arc.")]
            get; 
        }

        [
        DispId(2)
        ]
        IAD3DSketchPoint MajorRadiusPoint 
        { 
            [Description("The major radius point of the elliptical arc.")]
            get; 
        }

        [
        DispId(3)
        ]
        IAD3DSketchPoint MinorRadiusPoint 
        { 
            [Description("The minor radius point of the elliptical arc.")]
            get; 
        }

        /// <summary>
        /// Unlike the circular arc, this interface declares no included angle or radius value, so
        /// the sweep has to be worked out from these points and IsRightHandRule.
        /// </summary>
        [
        DispId(4)]
        IAD3DSketchPoint Start 
        { 
            [Description("The start point of the elliptical arc.")]
            get; 
        }

        [
        DispId(5)
        ]
        IAD3DSketchPoint End 
        { 
            [Description("The end point of the elliptical arc.")]
            get; 
        }

        [
        DispId(6)
        ]
        bool IsRightHandRule 
        { 
            [Description("Indicates whether the arc is drawn from the start point to end point using right-hand rule or not.")]
            get; 
        }
    }
}
