/*
 * Describes one 3D sketch in a design over a dual COM interface. It links back to the automation
 * root and the design session, hands out its figure collection, and reports whether a part feature
 * has consumed it. Edits are bracketed by BeginChange and EndChange. Whether Delete removes the
 * sketch depends on that consumed state.
 */
using System;
using System.ComponentModel;
using System.Runtime.InteropServices;

namespace ValreVo
{
    [
    ComVisible(true),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("AEA88A0F-A6F2-4D6E-9F1C-B2D55005B19A"),
    Description("IAD3DSketch interface")
    ]
    public interface IAD3DSketch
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
        /// Name is the only writable property here; every other member is either a getter or a
        /// method.
        /// </summary>
        [
        DispId(2)
        ]
        string Name
        {
            [Description("Gets/sets the name of this 3D design sketch")]
            get;
            set;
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
        IADDesignSession Session
        {
            [Description("Returns the design session for the 3D sketch")]
            get;
        }
    
        [
        DispId(5)
        ]
        bool IsConsumed
        {
            [Description("Returns true if sketch has been consumed by a part feature")]
            get;
        }
    
        /// <summary>
        /// ConsumingFeature pairs with IsConsumed, so callers can test IsConsumed first rather than
        /// rely on what this getter returns for an unconsumed sketch.
        /// </summary>
        [
        DispId(6)
        ]
        IADPartFeature ConsumingFeature
        {
            [Description("Returns part feature consuming this sketch")]
            get;
        }
    
        [
        DispId(7),
        Description("Removes sketch from design if it is not consumed by a feature")
        ]
        void Delete();

        [
        DispId(8)
        ]
        IAD3DSketchFigures Figures
        {
            [Description("Returns the collection of primitive figures in this 3D sketch")]
            get;
        }

        /// <summary>
        /// Key comes back as a SafeArray of unsigned bytes (VT_UI1), so a managed caller receives a
        /// byte array typed as System.Array and can cast it to byte[].
        /// </summary>
        [
        DispId(9)
        ]
        Array Key
        {
            [Description("Gets the Persistent Key property of this 3D sketch.")]
            [return: MarshalAs(UnmanagedType.SafeArray,SafeArraySubType = VarEnum.VT_UI1)]
            get;
        }

        /// <summary>
        /// Call this before EndChange; the two calls bracket a set of edits to the sketch.
        /// </summary>
        [
        DispId(10),
        Description("Method to signal that the sketch is to enter 'edit' mode.")
        ]
        void BeginChange();

        [
        DispId(11),
        Description("Method to signal that changes to sketch are to be committed and the sketch is to exit 'edit' mode.")
        ]        
        void EndChange();

        [
        DispId(12)
        ]
        bool IsSuppressed
        {
            [Description("Gets the suppression state of this 3D sketch.")]
            get;
        }

        [
        DispId(13)
        ]
        bool IsActive
        {
            [Description("Gets whether the 3D sketch is active.")]
            get;
        }
    }
}
