/*
 * Holds the 3D sketches of one design session and creates new ones by name. It offers the same
 * three ways to walk its items as the figure collection: the COM enumerator, the indexed default
 * member with Count, and a DIEnum.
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
    Guid("BF71B7D1-28A6-4F10-A94C-85EFDD2D9139"),
    Description("IAD3DSketches interface")
    ]
    public interface IAD3DSketches
    {
        [
        DispId(-4), 
        Description("Returns an enumerator for the collection")
        ]
        IEnumerator GetEnumerator();
    
        /// <summary>
        /// The index is an object rather than an int, so a COM caller passes it as a VARIANT of
        /// whatever kind the implementation accepts.
        /// </summary>
        [
        DispId(0),
        Description("Given a numerical index into the collection, returns the corresponding design sketch")
        ]
        IAD3DSketch Item(object index);

        [
        DispId(1)
        ]
        int Count 
        { 
            [Description("Returns the number of 3D design sketches in this collection")]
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
        IADDesignSession Session 
        { 
            [Description("Returns the design session for the collection")]
            get; 
        }

        [
        DispId(4),
        Description("Creates a new 3D Sketch with the specified name.")
        ]
        IAD3DSketch Add3DSketch(string name); 
    }
}
