/*
 * Exposes a shape pattern as a complex sketch figure whose member figures are reached through a
 * single composite figure.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;
using Renvonix.Automation;

namespace ValreVo
{
    /// <summary>
    /// 
    /// The IADSketchShapePattern interface.
    /// 
    /// </summary>
    [ComVisible(true), Description("IADSketchShapePattern interface"),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("C261D69B-2F6A-42fc-A48A-0625C3041C8A")]
    public interface IADSketchShapePattern : IADComplexSketchFigure
    {
        /// <summary>
        /// Returns the IADCompositeFigure containing the collection of sketch figures in the shape.
        /// </summary>
        [DispId(1)]
        IADCompositeFigure CompositeFigure
        {
            // Returns the grouping object rather than the figures themselves; go through
            // IADCompositeFigure to reach the individual sketch figures of the shape.
            [Description("Returns the IADCompositeFigure containing the collection of sketch figures in the shape.")]
            get;
        }
    }
}
