/*
 * Exposes a point figure in a 3D sketch: read-only x, y and z coordinates plus a flag for whether
 * it is a sketch node. It is also the type returned for centers and endpoints by the line, circle,
 * circular arc, ellipse and elliptical arc interfaces.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
    [
    ComVisible(true),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("92B1A723-C999-425e-B55B-21D750AA79DD"),
    Description("IAD3DSketchPoint interface")
    ]
    public interface IAD3DSketchPoint : IAD3DSketchFigure
    {
        [
        DispId(1)
        ]
        double X
        {
            [Description("Returns X coordinate of the point.")]
            get;
        }
    
        [
        DispId(2)
        ]
        double Y
        {
            [Description("Returns Y coordinate of the point.")]
            get;
        }
    
        [
        DispId(3)
        ]
        double Z
        {
            [Description("Returns Z coordinate of the point.")]
            get;
        }
    
        [
        DispId(4)
        ]
        bool IsSketchNode
        {
            [Description("Returns True if this figure is a sketch node")]
            get;
        }
    }
}
