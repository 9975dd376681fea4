/*
 * Holds the figures of one 3D sketch and creates new ones. Callers can walk it three ways: with
 * the standard COM enumerator, through the indexed default member with Count, or with the DIEnum
 * from Enum. GetFigureByID finds a single figure by its string ID. Point, line and circular-arc
 * creation each come as an overload pair, one taking IADPoint objects and one taking raw
 * coordinates, and return the typed figure.
 */
using System;
using System.Collections;
using System.ComponentModel;
using System.Runtime.InteropServices;

namespace ValreVo
{
    [
    ComVisible(true),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("315A9C4D-0A6A-408f-BCE4-231B968B9AF5"),
    Description("IAD3DSketchFigures interface")
    ]
    public interface IAD3DSketchFigures
    {
        /// <summary>
        /// DispId -4 is the COM new-enum slot, which lets foreach and For Each walk the collection.
        /// </summary>
        [
        DispId(-4), 
        Description("Returns an enumerator for the collection")
        ]
        IEnumerator GetEnumerator();

        /// <summary>
        /// Given a numerical index into the collection, returns the corresponding sketch figure
        /// </summary>
        [
        DispId(0),
        Description("Given a numerical index into the collection, returns the corresponding sketch figure")
        ]
        IAD3DSketchFigure Item(int index);

        [
        DispId(1)
        ]
        int Count 
        { 
            [Description("Returns the number of figures in this collection")]
            get; 
        }

        [
        DispId(2)
        ]
        DIEnum Enum 
        { 
            [Description("Returns an enumerator for the collection")]
            get; 
        }

        [
        DispId(3)
        ]
        IAD3DSketch Sketch 
        { 
            [Description("Returns the parent sketch for the collection")]
            get;
        }

        [
        DispId(4),
        Description("Creates a point figure in the 3D sketch.")
        ]
        IAD3DSketchPoint AddPoint(IADPoint point);
    
        /// <summary>
        /// The overloads get distinct DispIds because IDispatch resolves members by id, not by
        /// parameter types.
        /// </summary>
        [
        DispId(5),
        Description("Creates a point figure in the 3D sketch.")
        ]
        IAD3DSketchPoint AddPoint(double x, double y, double z);

        [
        DispId(6),
        Description("Creates a line figure in the 3D sketch.")
        ]
        IAD3DSketchLine AddLine(double x1, double y1, double z1, double x2, double y2, double z2);
    
        [
        DispId(7),
        Description("Creates a line figure in the 3D sketch.")
        ]
        IAD3DSketchLine AddLine(IADPoint start, IADPoint end);

        /// <summary>
        /// Takes nine doubles in three groups: center, then start, then end, each given as x, y, z.
        /// </summary>
        [
        DispId(8),
        Description("Adds a circular arc to the sketch given the arc center point, start point and end point.")
        ]
        IAD3DSketchCircularArc AddCircularArcByCenterStartEnd(double XCenter, 
            double YCenter, 
            double ZCenter, 
            double XStartPt ,
            double YStartPt, 
            double ZStartPt,
            double XEndPt, 
            double YEndPt, 
            double ZEndPt);

        [
        DispId(9),
        Description("Adds a circular arc to the sketch given the arc center point, start point and end point.")
        ]
        IAD3DSketchCircularArc AddCircularArcByCenterStartEnd(IADPoint center, IADPoint start, IADPoint end);
    
        /// <summary>
        /// The array is marked In only, so changes the callee makes are not marshaled back to the
        /// caller, even though the parameter is passed by ref.
        /// </summary>
        [
        DispId(10),
        Description("Creates a 3D Bspline defined by an array of interpolation points.")
        ]
        IAD3DSketchBspline AddBsplineByInterpolation(
            [
            In,
            MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)
            ]
            ref Array pInterpolationPoints);

        /// <summary>
        /// ID takes the string read from IAD3DSketchFigure.ID.
        /// </summary>
        [DispId(11),
        Description("Returns the 3D sketch figure for the input figure ID.")
        ]
        IAD3DSketchFigure GetFigureByID(
            [In]
            string ID);

        /// <summary>
        /// Unlike the other Add methods, this returns an IObjectCollector rather than a single
        /// typed figure.
        /// </summary>
        [
        DispId(12),
        Description("Creates a 3D polyline defined by an array of points.")
        ]
        IObjectCollector AddPolyline(
            [
            In,
            MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)
            ]
            ref Array pPoints);
    }
}
