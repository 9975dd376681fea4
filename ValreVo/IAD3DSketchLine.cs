/*
 * Exposes a straight segment in a 3D sketch through its start and end sketch points and its
 * length, all read-only.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
    [
    ComVisible(true),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("A6C72BC8-8B4E-4209-81AB-3904A74C2EF2"),
    Description("IAD3DSketchLine interface")
    ]
    public interface IAD3DSketchLine : IAD3DSketchFigure
    {
        [
        DispId(1)
        ]
        IAD3DSketchPoint Start
        {
            [Description("Returns Start point")]
            get;
        }
    
        [
        DispId(2)
        ]
        IAD3DSketchPoint End
        {
            [Description("Returns End point")]
            get;
        }
    
        /// <summary>
        /// Length is served directly, so callers need not compute it from the Start and End
        /// coordinates.
        /// </summary>
        [
        DispId(3)
        ]
        double Length
        {
            [Description("Returns the Length of the line")]
            get;
        }
    }
}
