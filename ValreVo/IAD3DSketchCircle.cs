/*
 * Exposes a full circle in a 3D sketch as a center sketch point, a normal vector fixing its plane,
 * and a radius, all read-only.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
    [
    ComVisible(true),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("7447DFEB-DE86-4467-8178-49CC3C4F705F"),
    Description("IAD3DSketchCircle interface")
    ]
    public interface IAD3DSketchCircle : IAD3DSketchFigure
    {
        /// <summary>
        /// Center is itself a sketch figure, so it also carries the figure members such as ID and
        /// Sketch.
        /// </summary>
        [
        DispId(1)
        ]
        IAD3DSketchPoint Center
        { 
            [Description("The center point of the circle.")]
            get; 
        }

        [
        DispId(2)
        ]
        IADVector Normal 
        { 
            [Description("The normal vector of the circle.")]
            get; 
        }

        [
        DispId(3)
        ]
        double Radius 
        { 
            [Description("The radius of the circle.")]
            get; 
        }
    }
}
