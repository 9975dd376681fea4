/*
 * Exposes a straight sketch line as an IADSketchFigure with read-only access to its two end points
 * and its length.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
    /// <summary>
    /// 
    /// The sketch line class.
    /// 
    /// </summary>
    [ComVisible(true), Description("IADSketchLine interface"),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("17417E4B-F694-41f6-BDD1-5365A11BBE00")]
    public interface IADSketchLine : IADSketchFigure
    {
        /// <summary>
        /// Returns Start point
        /// </summary>
        [DispId(1)]
        IADSketchPoint Start
        {
            // Start and End come back as IADSketchPoint objects, so their X and Y are read through
            // that interface rather than from the line.
            [Description("Returns Start point")]
            get;
        }

        /// <summary>
        /// Returns End point
        /// </summary>
        [DispId(2)]
        IADSketchPoint End
        {
            [Description("Returns End point")]
            get;
        }

        /// <summary>
        /// Returns the Length of the line
        /// </summary>
        [DispId(3)]
        Double Length
        {
            // Length is the distance between the end points, so a line from (0,0) to (3,4) reports
            // 5.
            [Description("Returns the Length of the line")]
            get;
        }
    }
}
