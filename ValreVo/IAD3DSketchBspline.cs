/*
 * Reads a B-spline figure in a 3D sketch in two steps. GetDefinition reports order, control-point
 * and knot counts plus rational, closed and planar flags, and GetData fills double arrays for
 * control points, knots and weights.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
	/// <summary>
	/// Description of IAD3DSketchBspline.
	/// </summary>
	[
	ComVisible(true),
	InterfaceType(ComInterfaceType.InterfaceIsDual),
	Guid("BADA48FA-05BE-4387-A97D-02D571EAC1E6"),
	Description("IAD3DSketchBspline interface")
	]
    public interface IAD3DSketchBspline : IAD3DSketchFigure
    {
        /// <summary>
        /// Its out parameters carry no arrays, so it can be called first to learn the sizes before
        /// calling GetData.
        /// </summary>
        [
        DispId(1),
        Description("Get Bspline Definition")
        ]
        void GetDefinition(
            out int pOrder,
            out int pNumCtlPoints,
            out int pNumKnots,
            out bool pIsRational,
            out bool pIsClosed,
            out bool pIsPlanar);

        /// <summary>
        /// Each array is marshaled In and Out as a SafeArray of doubles (VT_R8) passed by ref. The
        /// callee can fill or replace the array the caller passes, and the caller reads the results
        /// from the same variables after the call.
        /// </summary>
        [
        DispId(2),
        Description("Get Bspline Data")
        ]
        void GetData(
            [
            In, Out,
            MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)
            ]
            ref Array pCtlPoints,
            [
            In, Out,
            MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)
            ]
            ref Array pKnotVector,
            [
            In, Out,
            MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)
            ]
            ref Array pWeights);

        [
        DispId(3)
        ]
        IADPoint StartPoint
        {
            [Description("Returns the start point of the BSpline sketch figure.")]
            get;
        }

        [
        DispId(4)
        ]
        IADPoint EndPoint
        {
            [Description("Returns the end point of the BSpline sketch figure.")]
            get;
        }
    }
}
