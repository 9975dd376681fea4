/*
 * Exposes an ellipse in a 3D sketch as three read-only sketch points: its center and one point for
 * each of its major and minor radii.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
    [
    ComVisible(true),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("3E2213B0-4872-4c5c-8116-DB87FBD3267A"),
    Description("IAD3DSketchEllipse interface")
    ]
    public interface IAD3DSketchEllipse : IAD3DSketchFigure
    {
        [
        DispId(1)
        ]
        IAD3DSketchPoint Center 
        { 
            [Description("The center point of the ellipse.")]
            get; 
        }

        /// <summary>
        /// The radii come back as points, not lengths; no length getter is declared here.
        /// </summary>
        [
        DispId(2)
        ]
        IAD3DSketchPoint MajorRadiusPoint 
        { 
            [Description("The major radius point of the ellipse.")]
            get; 
        }

        [
        DispId(3)
        ]
        IAD3DSketchPoint MinorRadiusPoint 
        { 
            [Description("The minor radius point of the ellipse.")]
            get; 
        }
    };
}
