/*
 * Exposes a single sketch point as an IADSketchFigure, with read-only X and Y coordinates and a
 * node flag.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;


namespace ValreVo
{
    /// <summary>
    /// 
    /// The sketch point class.
    /// 
    /// </summary>
    [ComVisible(true), Description("IADSketchPoint interface"),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("90BAFDFC-23D7-471b-A5A9-4781D11709E4")]
    public interface IADSketchPoint : IADSketchFigure
    {
        /// <summary>
        /// Returns X coordinate of the point.
        /// </summary>
        [DispId(1)]
        Double X
        {
            // X and Y are separate read-only doubles; no member of this interface returns both at
            // once or moves the point.
            [Description("Returns X coordinate of the point.")]
            get;
        }

        /// <summary>
        /// Returns Y coordinate of the point.
        /// </summary>
        [DispId(2)]
        Double Y
        {
            [Description("Returns Y coordinate of the point.")]
            get;
        }

        /// <summary>
        /// Returns True if this figure is a sketch node
        /// </summary>
        [DispId(3)]
        bool IsSketchNode
        {
            // IsSketchNode is read-only; this interface offers no way to change whether the point
            // is a sketch node.
            [Description("Returns True if this figure is a sketch node")]
            get;
        }
    }
}
