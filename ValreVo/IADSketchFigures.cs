/*
 * Exposes a sketch's figures to COM automation, both for reading existing figures and for creating
 * new ones in the parent sketch. Callers walk the collection through an enumerator, fetch a figure
 * by position with Item or by string ID with GetFigureByID, and each Add method takes coordinates
 * in the parent sketch's system and returns what it created. AddRectangle(0, 0, 2, 1), for
 * example, yields four lines cornered at (0,0), (2,0), (2,1) and (0,1), handed back together in an
 * IObjectCollector. Arc angles are radians under the right-hand rule, so sweeping start (1,0)
 * about center (0,0) by pi/2 ends at (0,1).
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using Renvonix.Automation;
using System.ComponentModel;

namespace ValreVo
{
    /// <summary>
    /// 
    /// IADSketchFigures interface
    /// 
    /// This interface is a collection of sketch figures.
    /// 
    /// </summary>
    [ComVisible(true), Description("IADSketchFigures interface"),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("4E8BF3EC-781F-496c-ADE9-65B6B1892361")]
    public interface IADSketchFigures
    {
        /// <summary>
        /// DispId -4 is the standard COM identifier for the new-enumerator member, which is what
        /// lets Visual Basic and script callers use For Each over the figures. The dispatch layer
        /// finds it by that number, not by name, so it must stay -4. Because the interface is dual,
        /// scripts bind by DispId and compiled clients by member order, so renumbering DispIds,
        /// reordering members or changing the Guid breaks existing callers.
        /// </summary>
        [DispId(-4), Description("Returns an enumerator for the collection")]
        new System.Collections.IEnumerator GetEnumerator();

        /// <summary>
        /// Given a numerical index into the collection, returns the corresponding sketch figure
        /// </summary>
        [DispId(0), Description("Given a numerical index into the collection, returns the corresponding sketch figure")]
        new IADSketchFigure Item(object index);

        /// <summary>
        /// Returns the number of figures in this collection
        /// </summary>
        [DispId(1)]
        new int Count
        {
            // Only a getter is declared, so Count cannot be assigned from scripts; within this
            // interface the Add methods are the only members that create figures.
            [Description("Returns the number of figures in this collection")]
            get;
        }

        /// <summary>
        /// Returns an enumerator for the collection
        /// </summary>
        [DispId(2)]
        new DIEnum Enum
        {
            // Enum is a second way to walk the same figures alongside GetEnumerator, returning the
            // DIEnum type from Renvonix.Automation under its own DispId 2 for callers that want an
            // enumerator object as a property.
            [Description("Returns an enumerator for the collection")]
            get;
        }

        /// <summary>
        /// Returns the parent sketch for the collection
        /// </summary>
        [DispId(3)]
        new IADSketch Sketch
        {
            // Sketch leads back from the collection to the sketch that owns it, which is also the
            // sketch whose coordinate system the Add methods' coordinates are measured in.
            [Description("Returns the parent sketch for the collection")]
            get;
        }


        /// <summary>
        /// Adds a sketch point
        /// </summary>
        /// <param name="XCoord">x coordinate of the point in the parent sketch coordinate system</param>
        /// <param name="YCoord">y coordinate of the point in the parent sketch coordinate system</param>
        /// <returns>Added sketch point</returns>
        [DispId(4), Description("Adds a sketch point")]
        IADSketchPoint AddSketchPoint([In]Double XCoord, [In]Double YCoord);

        /// <summary>
        /// Adds a line to sketch
        /// </summary>
        /// <param name="X1">x coordinate of the start of the line</param>
        /// <param name="Y1">y coordinate of the start of the line</param>
        /// <param name="X2">x coordinate of the end of the line</param>
        /// <param name="Y2">y coordinate of the end of the line</param>
        /// <returns>Added sketch line</returns>
        [Description("Adds a line to sketch"),
        DispId(5)]
        IADSketchLine AddLine([In]Double X1, [In]Double Y1, [In]Double X2, [In]Double Y2);

        /// <summary>
        /// Adds a circle to sketch given circle's center point and radius
        /// </summary>
        /// <param name="XCenter">x coordinate of the circle's center in the sketch coordinate system</param>
        /// <param name="YCenter">y coordinate of the circle's center in the sketch coordinate system</param>
        /// <param name="Radius">radius of the circle</param>
        /// <returns>Added sketch circle</returns>
        [Description("Adds a circle to sketch given circle's center point and radius"),
        DispId(6)]
        IADSketchCircle AddCircle([In]Double XCenter, [In]Double YCenter, [In]object Radius);

        /// <summary>
        /// Adds a circular arc to sketch given arc center point, arc start point and an arc angle which follows right hand rule
        /// </summary>
        /// <param name="XCenter">x coordinate of the arc's center in the sketch coordinate system</param>
        /// <param name="YCenter">y coordinate of the arc's center in the sketch coordinate system</param>
        /// <param name="XStartPt">x coordinate of the arc's start point in the sketch coordinate system</param>
        /// <param name="YStartPt">y coordinate of the arc's start point in the sketch coordinate system</param>
        /// <param name="ArcAngle">angle from start point to end point of the arc in radians</param>
        /// <returns>Added sketch circular arc</returns>
        [Description("Adds a circular arc to sketch given arc center point, arc start point and an arc angle which follows right hand rule"),
        DispId(7)]
        IADSketchCircularArc AddCircularArcByCenterStartAngle([In]Double XCenter, [In]Double YCenter, [In]Double XStartPt, [In]Double YStartPt, [In]Double ArcAngle);

        /// <summary>
        /// Adds a circular arc to sketch given arc center point, start point and end point
        /// </summary>
        ///<param name="XCenter">x coordinate of the arc's center in the sketch coordinate system</param>
        /// <param name="YCenter">y coordinate of the arc's center in the sketch coordinate system</param>
        /// <param name="XStartPt">x coordinate of the arc's start point in the sketch coordinate system</param>
        /// <param name="YStartPt">y coordinate of the arc's start point in the sketch coordinate system</param>
        /// <param name="XEndPt">x coordinate of the arc's end point in the sketch coordinate system</param>
        /// <param name="YEndPt">y coordinate of the arc's end point in the sketch coordinate system</param>
        /// <returns>Added sketch circular arc</returns>
        [Description("Adds a circular arc to sketch given arc center point, start point and end point"),
        DispId(8)]
        IADSketchCircularArc AddCircularArcByCenterStartEnd([In]Double XCenter, [In]Double YCenter, [In]Double XStartPt, [In]Double YStartPt, [In]Double XEndPt, [In]Double YEndPt);

        /// <summary>
        /// Adds four sketch lines that form a rectangle with horizontal and vertical sides
        /// </summary>
        /// <param name="Xlow">low x value of rectangle in the sketch coordinate system</param>
        /// <param name="Ylow">low y value of rectangle in the sketch coordinate system</param>
        /// <param name="Xhigh">high x value of rectangle in the sketch coordinate system</param>
        /// <param name="Yhigh">high y value of rectangle in the sketch coordinate system</param>
        /// <returns>Added collection of figures</returns>
        [Description("Adds four sketch lines that form a rectangle with horizontal and vertical sides"),
        DispId(9)]
        IObjectCollector AddRectangle([In]Double Xlow, [In]Double Ylow, [In]Double Xhigh, [In]Double Yhigh);

        /// <summary>
        /// AddBspline alone takes its geometry as arrays: the control points, knot vector and
        /// weights each cross the COM boundary as a SAFEARRAY of VT_R8 doubles passed by reference,
        /// so script callers must supply arrays of Double rather than arrays of Variant. order and
        /// numCtlPoints are plain 32-bit integers passed alongside those arrays. Unlike AddCircle,
        /// whose Radius is declared object and so arrives as a VARIANT, none of these arguments is
        /// a variant.
        /// </summary>
        [Description("Adds a Bspline to sketch given array of control points, knot vector and weights"),
        DispId(10)]
        IADSketchBspline AddBspline([In]Int32 order, [In]Int32 numCtlPoints, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)]ref Array pCtlPoints, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)]ref Array pKnotVector, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)]ref Array pWeights);

        /// <summary>
        /// Adds a circular arc to sketch given arc center point, start point and end point
        /// </summary>
        ///<param name="XCenter">x coordinate of the arc's center in the sketch coordinate system</param>
        /// <param name="YCenter">y coordinate of the arc's center in the sketch coordinate system</param>
        /// <param name="XStartPt">x coordinate of the arc's start point in the sketch coordinate system</param>
        /// <param name="YStartPt">y coordinate of the arc's start point in the sketch coordinate system</param>
        /// <param name="XEndPt">x coordinate of the arc's end point in the sketch coordinate system</param>
        /// <param name="YEndPt">y coordinate of the arc's end point in the sketch coordinate system</param>
        /// <returns>Added sketch circular arc</returns>
        [Description("Adds a circular arc to sketch given arc center point, start point and end point"),
        DispId(11)]
        IADSketchCircularArc AddCircularArcBy3Points([In]Double XCenter, [In]Double YCenter, [In]Double XStartPt, [In]Double YStartPt, [In]Double XEndPt, [In]Double YEndPt);

        /// <summary>
        /// Adds a circular arc to sketch given arc center point, arc start point and an arc angle which follows right hand rule
        /// </summary>
        /// <param name="XCenter">x coordinate of the arc's center in the sketch coordinate system</param>
        /// <param name="YCenter">y coordinate of the arc's center in the sketch coordinate system</param>
        /// <param name="XStartPt">x coordinate of the arc's start point in the sketch coordinate system</param>
        /// <param name="YStartPt">y coordinate of the arc's start point in the sketch coordinate system</param>
        /// <param name="ArcAngle">angle from start point to end point of the arc in radians</param>
        /// <returns>Added sketch circular arc</returns>
        [Description("Adds a circular arc to sketch given arc center point, arc start point and an arc angle which follows right hand rule"),
        DispId(12)]
        IADSketchCircularArc AddCircularArc([In]Double XCenter, [In]Double YCenter, [In]Double XStartPt, [In]Double YStartPt, [In]Double ArcAngle);

        /// <summary>
        /// Returns the sketch figure for the input figure ID.
        /// </summary>
        /// <param name="ID">The ID to compare against the figures in the collection.</param>
        /// <returns>The sketch figure if found or null/nothing if not found.</returns>
        [Description("Returns the sketch figure for the input figure ID."),
        DispId(13)]
        IADSketchFigure GetFigureByID([In]String ID);
    }
}
