/*
 * Declares the base that each 3D sketch figure interface here derives from. Points, lines,
 * circles, circular arcs, ellipses, elliptical arcs and B-splines all inherit its object type,
 * figure type, root, owning sketch, reference flag and ID.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
    [
    ComVisible(true),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("F3D516E7-794E-41b7-8CF8-25A7BE4E10F3"),
    Description("IAD3DSketchFigure interface")
    ]
    public interface IAD3DSketchFigure
    {
        [
        DispId(1)
        ]
        ADObjectType Type
        {
            [Description("Returns a pre-defined constant that identifies the type of this object")]
            get;
        }

        /// <summary>
        /// Type and FigureType are separate values. Type names the object kind, and FigureType
        /// names the geometry kind, which a caller can switch on before casting to a derived
        /// interface.
        /// </summary>
        [
        DispId(2)
        ]
        ADGeometryType FigureType
        {
            [Description("Returns the type of this sketch figure")]
            get;
        }
    
        [
        DispId(3)
        ]
        IADRoot Root
        {
            [Description("Returns the automation root")]
            get;
        }
    
        [
        DispId(4)
        ]
        IAD3DSketch Sketch
        {
            [Description("Returns the 3D sketch to which this figure belongs")]
            get;
        }
    
        [
        DispId(5)
        ]
        bool IsReference
        {
            [Description("Gets flag indicating if this figure is a reference figure")]
            get;
        }
    
        /// <summary>
        /// This is the string that IAD3DSketchFigures.GetFigureByID accepts.
        /// </summary>
        [
        DispId(6)
        ]
        string ID
        {
            [Description("Gets the ID property of this 3D sketch figure.")]
            get;
        }    
    }
}
