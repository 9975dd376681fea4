/*
 * Exposes a design session's sketches to COM automation: callers enumerate or index the existing
 * sketches and create new ones with AddSketch. AddSketch takes the sketch plane as an IDispatch
 * object, so a planar face or a design plane can go through the same argument, with the occurrence
 * relevant when a face is given and the name declared as an optional parameter for late-bound
 * callers.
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
    /// IADSketches interface
    /// 
    /// This interface is a collection of sketches.
    /// 
    /// </summary>
    [ComVisible(true), Description("IADSketches interface"),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("CB525560-79AA-498d-851B-495A98D5DD38")]
    public interface IADSketches
    {
        /// <summary>
        /// DispId -4 marks the standard COM new-enumerator member, which is what makes For Each
        /// work over the sketches from scripts.
        /// </summary>
        [DispId(-4), Description("Returns an enumerator for the collection")]
        new System.Collections.IEnumerator GetEnumerator();

        /// <summary>
        /// Given a numerical index into the collection, returns the corresponding design sketch
        /// </summary>
        [DispId(0), Description("Given a numerical index into the collection, returns the corresponding design sketch")]
        new IADSketch Item(object index);

        /// <summary>
        /// Returns the number of design sketches in this collection
        /// </summary>
        [DispId(1)]
        new int Count
        {
            // Count is read-only; AddSketch is the only member of this interface that adds a
            // sketch.
            [Description("Returns the number of design sketches in this collection")]
            get;
        }

        /// <summary>
        /// Returns an enumerator for the collection
        /// </summary>
        [DispId(2)]
        new DIEnum Enum
        {
            // Enum offers the DIEnum type from Renvonix.Automation as an alternative to
            // GetEnumerator for walking the same sketches.
            [Description("Returns an enumerator for the collection")]
            get;
        }

        /// <summary>
        /// Returns the design session for the collection
        /// </summary>
        [DispId(3)]
        new IADDesignSession Session
        {
            // Session leads back to the design session that the sketches belong to.
            [Description("Returns the design session for the collection")]
            get;
        }

        /// <summary>
        /// Adds a new sketch to the design. A planar face or design plane can define a sketch plane; if face, optionally input the Occurrence to which planar face belongs
        /// </summary>
        [Description("Adds a new sketch to the design. A planar face or design plane can define a sketch plane; if face, optionally input the Occurrence to which planar face belongs"),
        DispId(4)]
        IADSketch AddSketch([In]IADOccurrence pOccurrence, [In, MarshalAs(UnmanagedType.IDispatch)]object pSketchPlane, [In, Optional, DefaultParameterValue("")]String name);
    }
}
