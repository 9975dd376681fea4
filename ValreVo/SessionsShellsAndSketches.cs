/*
 * Declares dual COM interfaces through which a client program drives a 3D design application:
 * sessions and their collection, solid shells and a shell feature, and 2D sketches with their
 * figure kinds. Each interface is reachable both through a vtable and through IDispatch, so every
 * member keeps two contracts: its declaration order sets its vtable slot, and its DispId sets its
 * late-bound identity. Objects lead to one another through properties: a figure reaches its
 * sketch, a sketch its design session and root, and a shell its body, lump and part session.
 * Sketch edits open with BeginChange or BeginChangeEx and end with EndChange. Persistent keys
 * travel as byte safearrays, the form that BindKeyToItem on a session accepts.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Runtime.InteropServices;

namespace ValreVo
{
    /// <summary>
    /// IADSession interface
    /// </summary>

    [ComVisible(true), 
        InterfaceType(ComInterfaceType.InterfaceIsDual), 
        Guid("6AFF3B68-FA68-458a-BF05-FD5A5101F6EC")]
    [Description("IADSession interface")]
    public interface IADSession 
    {
        /// <summary>
        /// Returns a pre-defined constant that identifies the type of this object
        /// </summary>
        [DispId(1)]
        ADObjectType Type
        {
            // Late-bound callers read this through IDispatch with DispId 1; the same id appears on
            // other interfaces in this namespace because DispIds only need to be unique within one
            // interface.
            [Description("Returns a pre-defined constant that identifies the type of this object")]
            get;
        }

        /// <summary>
        /// Returns this session's name
        /// </summary>
        [DispId(2)]
        string Name
        {
            // Read-only here, since no setter is declared; the only member of this interface that
            // takes a new name is SaveAs, which saves a new item under that name.
            [Description("Returns this session's name")]
            get;
        }

        /// <summary>
        /// Returns a pre-defined constant that identifies whether this session is a part or assembly or drawing session
        /// </summary>
        [DispId(3)]
        ADObjectSubType SessionType
        {
            // SessionType returns an ADObjectSubType while Type returns an ADObjectType, so
            // telling part, assembly and drawing sessions apart needs this property rather than
            // Type.
            [Description("Returns a pre-defined constant that identifies whether this session is a part or assembly or drawing session")]
            get;
        }

        /// <summary>
        /// Returns the automation root
        /// </summary>
        [DispId(4)]
        IADRoot Root
        {
            // The same Root property appears on IADSketch and IADSketchFigure, so any of these
            // objects can reach the top of the object model without a separate reference.
            [Description("Returns the automation root")]
            get;
        }

        /// <summary>
        /// Saves the session creating a new item with the given name; the destination can be a windows folder-path string or a dispatch interface to a repository folder
        /// </summary>
        [DispId(5)]
        [Description("Saves the session creating a new item with the given name; the destination can be a windows folder-path string or a dispatch interface to a repository folder")]
        void SaveAs([In] ref object pDestination,[In] string itemName);

        /// <summary>
        /// Saves modified session and sub-sessions, if any, to their original folder locations. Any sub-sessions that are being saved for the first time will get saved to this session’s folder location. Use SaveNew if this session is being saved for the first time
        /// </summary>
        [DispId(6)]
        [Description("Saves modified session and sub-sessions, if any, to their original folder locations. Any sub-sessions that are being saved for the first time will get saved to this session’s folder location. Use SaveNew if this session is being saved for the first time")]
        void Save();

        /// <summary>
        /// Closes the session and saves the modified session and sub-sessions, if any, to their original folder locations, if the saveSession flag is set to true. Use SaveNew or SaveAs if this session is being saved for the first time
        /// </summary>
        [DispId(7)]
        [Description("Closes the session and saves the modified session and sub-sessions, if any, to their original folder locations, if the saveSession flag is set to true. Use SaveNew or SaveAs if this session is being saved for the first time")]
        void Close([In] bool saveSession = false);

        /// <summary>
        /// Returns the session's unique identifier
        /// </summary>
        [DispId(8)]
        string Identifier
        {
            // Returned as a string, unlike persistent keys, which this session and IADSketch
            // exchange as byte safearrays; BindKeyToItem accepts only the byte form, so this
            // identifier cannot be passed to it.
            [Description("Returns the session's unique identifier")]
            get;
        }

        /// <summary>
        /// Returns a collection of parameters for this session
        /// </summary>
        [DispId(9)]
        IADParameters Parameters
        {
            // Returns the session's whole parameter collection, whereas IADShellFeature hands out
            // single IADParameter values such as StandardThickness.
            [Description("Returns a collection of parameters for this session")]
            get;
        }

        /// <summary>
        /// Returns the Geometry Factory.
        /// </summary>
        [DispId(10)]
        IADGeometryFactory GeometryFactory
        {
            // Exposed only as a get accessor; each read is a COM call on the session, so code that
            // uses the factory repeatedly can keep the returned reference.
            [Description("Returns the Geometry Factory.")]
            get;
        }

        /// <summary>
        /// Given a Persistent Key, returns the corresponding Occurrence/Topology element
        /// </summary>
        [DispId(11)]
        [Description("Given a Persistent Key, returns the corresponding Occurrence/Topology element")]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object BindKeyToItem([In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] ref Array pKey,[In] ADObjectType objectType);

        /// <summary>
        /// Returns all selected entities in the session's browser as a collection of target proxies; applies only when session is being edited in GUI
        /// </summary>
        [DispId(12)]
        IObjectCollector SelectedObjects
        {
            // SelectedObjectsEx returns the same kind of collection and also writes the last
            // selected point into its ref IADPoint argument, so it is the member to call when the
            // pick location matters.
            [Description("Returns all selected entities in the session's browser as a collection of target proxies; applies only when session is being edited in GUI")]
            get;
        }

        /// <summary>
        /// Returns True if the GUI for this session is visible
        /// </summary>
        [DispId(13)]
        bool IsGUIVisible
        {
            // Useful as a guard before SelectedObjects and SelectedObjectsEx, whose descriptions
            // limit them to a session being edited in the GUI.
            [Description("Returns True if the GUI for this session is visible")]
            get;
        }

        /// <summary>
        /// Saves modified session and any sub-sessions, if any, to their original folder locations. The input pDestination (IADFolder or windows folder path string) is used if session and/or any of its sub-sessions are being saved for the first time
        /// </summary>
        [DispId(14)]
        [Description("Saves modified session and any sub-sessions, if any, to their original folder locations. The input pDestination (IADFolder or windows folder path string) is used if session and/or any of its sub-sessions are being saved for the first time")]
        void SaveNew([In] ref object pDestination);

        /// <summary>
        /// Returns a OLE picture object containing the preview snapshot bitmap for the session
        /// </summary>
        [DispId(15)]
        object PreviewSnapshot
        {
            // Marshaled as IUnknown, so the runtime wraps the returned COM object without asking
            // for IDispatch; the caller gets a plain object and must cast it to the picture
            // interface it needs, and a cast the object does not support throws
            // InvalidCastException.
            [Description("Returns a OLE picture object containing the preview snapshot bitmap for the session")]
            [return: MarshalAs(UnmanagedType.IUnknown)]
            get;
        }

        /// <summary>
        /// Selects all objects passed in pEntities. Supported object types are IADOccurrence, IADTargetProxy, IADAssemblyConstraint, IADSketch, IAD3DSketch and all topological and design geometry objects. To deselect pass an empty IObjectCollector or NULL.
        /// </summary>
        [DispId(16)]
        [Description("Selects all objects passed in pEntities. Supported object types are IADOccurrence, IADTargetProxy, IADAssemblyConstraint, IADSketch, IAD3DSketch and all topological and design geometry objects. To deselect pass an empty IObjectCollector or NULL.")]
        void Select([In] IObjectCollector pEntities);

        /// <summary>
        /// Creates a new TargetProxy for the given target and the occurrence
        /// </summary>
        [DispId(17)]
        [Description("Creates a new TargetProxy for the given target and the occurrence")]
        IADTargetProxy NewTargetProxy([In] IADOccurrence poccurrence,[In] [MarshalAs(UnmanagedType.IDispatch)] object ptarget);

        /// <summary>
        /// Highlights the object in the canvas. Supported object types are IADOccurrence, IADTargetProxy, IADAssemblyConstraint, IADSketch, IAD3DSketch and all topological objects and design geometry objects. To deselect pass a null value for pTarget.
        /// </summary>
        [DispId(18)]
        [Description("Highlights the object in the canvas. Supported object types are IADOccurrence, IADTargetProxy, IADAssemblyConstraint, IADSketch, IAD3DSketch and all topological objects and design geometry objects. To deselect pass a null value for pTarget.")]
        void Highlight([In] [MarshalAs(UnmanagedType.IDispatch)] object pTarget);

        /// <summary>
        /// Saves the snapshot of the graphic canvas for current view in the session, at the given location and of the given size.
        /// </summary>
        [DispId(19)]
        [Description("Saves the snapshot of the graphic canvas for current view in the session, at the given location and of the given size.")]
        void SaveCurrentViewSnapshot([In] string fullImagePath,[In] int width,[In] int height,[In] bool bUseCanvasAspectRatio = true,[In] bool bUseCanvasWidthAndHeight = false);
        /// <summary>
        /// Returns all selected entities in the session's browser as a collection of target proxies and last selected point; applies only when session is being edited in GUI
        /// </summary>
        [DispId(20)]
        [Description("Returns all selected entities in the session's browser as a collection of target proxies and last selected point; applies only when session is being edited in GUI")]
        IObjectCollector SelectedObjectsEx([In] [Out] ref IADPoint lastSelectedPoint);

        /// <summary>
        /// Saves a copy of the session and all sub-sessions to the directory indicated by the destination parameter.
        /// </summary>
        [DispId(21)]
        [Description("Saves a copy of the session and all sub-sessions to the directory indicated by the destination parameter.")]
        void SaveAll([In] string destination);
    }

    /// <summary>
    /// IADSessions Interface
    /// </summary>

    [ComVisible(true), 
        InterfaceType(ComInterfaceType.InterfaceIsDual), 
        Guid("A48FDDED-77AB-433f-9764-16EAF0B88FEE")]
    [Description("IADSessions Interface")]
    public interface IADSessions 
    {
        /// <summary>
        /// Returns an enumerator for the collection
        /// </summary>
        [DispId(-4)]
        [Description("Returns an enumerator for the collection")]
        IEnumerator GetEnumerator();

        /// <summary>
        /// Given a numerical name or index, into the collection, returns the corresponding session
        /// </summary>
        [DispId(0)]
        [Description("Given a numerical name or index, into the collection, returns the corresponding session")]
        IADSession Item(object index);

        /// <summary>
        /// Returns the number of sessions in this collection
        /// </summary>
        [DispId(1)]
        int Count
        {
            // Item at DispId 0 is the default member for late-bound callers, and GetEnumerator at
            // DispId -4 is the standard new-enum id that lets foreach and For Each walk the
            // collection. Item takes an object, so it can be handed a name or a number, and Count
            // bounds access by number.
            [Description("Returns the number of sessions in this collection")]
            get;
        }

        /// <summary>
        /// Returns an enumerator for the collection
        /// </summary>
        [DispId(2)]
        DIEnum Enum
        {
            // A second route to iteration besides GetEnumerator, returned as DIEnum rather than
            // the non-generic IEnumerator.
            [Description("Returns an enumerator for the collection")]
            get;
        }
    }

    /// <summary>
    /// IADShell interface
    /// </summary>

    [ComVisible(true), 
        InterfaceType(ComInterfaceType.InterfaceIsDual), 
        Guid("F2708AF0-50D4-4c90-B25F-E7B5AB65C2F3")]
    [Description("IADShell interface")]
    public interface IADShell 
    {
        /// <summary>
        /// Returns a pre-defined constant that identifies the type of this object
        /// </summary>
        [DispId(1)]
        ADObjectType Type
        {
            // Type places the object among all ADObjectType kinds, while TopologyType, read
            // separately, places it among topology kinds.
            [Description("Returns a pre-defined constant that identifies the type of this object")]
            get;
        }

        /// <summary>
        /// Returns a pre-defined constant that identifies the topology type of this object
        /// </summary>
        [DispId(2)]
        ADTopologyType TopologyType
        {
            // DispId 3 is not used on this interface and Part continues at 4; renumbering Part or
            // the members after it would break late-bound callers that use the current ids.
            [Description("Returns a pre-defined constant that identifies the topology type of this object")]
            get;
        }

        /// <summary>
        /// Get the part session owning the body
        /// </summary>
        [DispId(4)]
        IADPartSession Part
        {
            // Returns IADPartSession, the same type IADShells.Session returns, so a shell and its
            // collection lead to the same kind of session.
            [Description("Get the part session owning the body")]
            get;
        }

        /// <summary>
        /// Get owning body
        /// </summary>
        [DispId(5)]
        IADBody Body
        {
            // Body and Lump both lead upward to owners, while Faces and Edges lead downward to the
            // shell's boundary elements.
            [Description("Get owning body")]
            get;
        }

        /// <summary>
        /// Get all Faces in a Shell
        /// </summary>
        [DispId(6)]
        IADFaces Faces
        {
            // Faces come back in an IADFaces collection, whereas IADShellFeature.RemovedFaces and
            // MultiThicknessFaces return a plain IObjectCollector, so faces reached the two ways
            // arrive in different collection types.
            [Description("Get all Faces in a Shell")]
            get;
        }

        /// <summary>
        /// Get all Edges in a Shell
        /// </summary>
        [DispId(7)]
        IADEdges Edges
        {
            // Edges arrive in their own IADEdges collection, separate from Faces; no member of
            // this interface relates an edge to a face.
            [Description("Get all Edges in a Shell")]
            get;
        }

        /// <summary>
        /// Get owning Lump
        /// </summary>
        [DispId(8)]
        IADLump Lump
        {
            // Last member and last vtable slot of this interface; members appended after it leave
            // existing slots in place, while inserting one before it would shift them for
            // early-bound callers.
            [Description("Get owning Lump")]
            get;
        }
    }

    /// <summary>
    /// IADShellFeature interface
    /// </summary>

    [ComVisible(true), 
        InterfaceType(ComInterfaceType.InterfaceIsDual), 
        Guid("0E02476D-4E21-44d1-BB2C-3487AB2FF4EE")]
    [Description("IADShellFeature interface")]
    public interface IADShellFeature : IADPartFeature
    {
        /// <summary>
        /// Returns the faces selected for removal if available
        /// </summary>
        [DispId(1)]
        IObjectCollector RemovedFaces
        {
            // The interface derives from IADPartFeature, so general feature members come through
            // the base interface and the shell-specific ones from here. Because of the "if
            // available" wording, a caller should expect a collection that may hold no faces.
            [Description("Returns the faces selected for removal if available")]
            get;
        }

        /// <summary>
        /// Returns the faces with multiple thickness values
        /// </summary>
        [DispId(2)]
        IObjectCollector MultiThicknessFaces
        {
            // Faces come back here as an object collection, and their thickness values come back
            // separately as a double array from MultiThicknesses.
            [Description("Returns the faces with multiple thickness values")]
            get;
        }

        /// <summary>
        /// Returns the Standard thickness of this shell feature
        /// </summary>
        [DispId(3)]
        IADParameter StandardThickness
        {
            // Returned as an IADParameter rather than a number, so the value lives in the
            // parameter object, while the per-face thicknesses in MultiThicknesses are plain
            // doubles.
            [Description("Returns the Standard thickness of this shell feature")]
            get;
        }

        /// <summary>
        /// Returns the thicknesses of Multi-Thickness faces
        /// </summary>
        [DispId(4)]
        Array MultiThicknesses
        {
            // Marshaled as a safearray of VT_R8, so a one-dimensional zero-based array arrives as
            // double[] and can be cast to it; otherwise read elements through Array.GetValue.
            [Description("Returns the thicknesses of Multi-Thickness faces")]
            [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)]
            get;
        }

        /// <summary>
        /// Returns true if shell is outward
        /// </summary>
        [DispId(5)]
        bool IsShellOutward
        {
            // The bool crosses COM as a VARIANT_BOOL, where true is -1, and the runtime converts
            // it to a .NET bool.
            [Description("Returns true if shell is outward")]
            get;
        }
    }

    /// <summary>
    /// IADShells interface
    /// </summary>

    [ComVisible(true), 
        InterfaceType(ComInterfaceType.InterfaceIsDual), 
        Guid("1BD659D3-B286-48a3-9563-FD5476415345")]
    [Description("IADShells interface")]
    public interface IADShells 
    {
        /// <summary>
        /// Returns an enumerator for the collection
        /// </summary>
        [DispId(-4)]
        [Description("Returns an enumerator for the collection")]
        IEnumerator GetEnumerator();

        /// <summary>
        /// Given a numerical index into the collection, returns the corresponding Shell
        /// </summary>
        [DispId(0)]
        [Description("Given a numerical index into the collection, returns the corresponding Shell")]
        IADShell Item(int index);

        /// <summary>
        /// Returns the number of Shells in this collection
        /// </summary>
        [DispId(1)]
        int Count
        {
            // Unlike IADSessions.Item, Item here takes an int, so shells are reached only by
            // position, never by name; Count gives how many positions exist.
            [Description("Returns the number of Shells in this collection")]
            get;
        }

        /// <summary>
        /// Returns an enumerator for the collection
        /// </summary>
        [DispId(2)]
        DIEnum Enum
        {
            // Same pattern as the sessions collection: an alternative to GetEnumerator at DispId
            // -4, typed as DIEnum.
            [Description("Returns an enumerator for the collection")]
            get;
        }

        /// <summary>
        /// Returns the part session for the collection
        /// </summary>
        [DispId(3)]
        IADPartSession Session
        {
            // Lets a caller holding only the collection reach the owning part session without
            // fetching a shell first; with zero shells, this is the only route to the session
            // within this interface.
            [Description("Returns the part session for the collection")]
            get;
        }
    }

    /// <summary>
    /// IADSketch interface
    /// </summary>

    [ComVisible(true), 
        InterfaceType(ComInterfaceType.InterfaceIsDual), 
        Guid("498750AD-6DF1-4b08-88DC-091D2DDCD06E")]
    [Description("IADSketch interface")]
    public interface IADSketch 
    {
        /// <summary>
        /// Returns a pre-defined constant that identifies the type of this object
        /// </summary>
        [DispId(1)]
        ADObjectType Type
        {
            // Sketches and figures both expose Type; a figure also has FigureType for its geometry
            // kind, while a sketch has only Type.
            [Description("Returns a pre-defined constant that identifies the type of this object")]
            get;
        }

        /// <summary>
        /// Gets/sets the name of this design sketch
        /// </summary>
        [DispId(2)]
        string Name
        {
            // Unlike IADSession.Name, this property has a setter, so a sketch can be renamed in
            // place.
            [Description("Gets/sets the name of this design sketch")]
            get;
            // The setter is its own vtable slot, right after the getter; late-bound callers reach
            // it with a property-put call on DispId 2.
            set;
        }

        /// <summary>
        /// Returns the automation root
        /// </summary>
        [DispId(3)]
        IADRoot Root
        {
            // Same automation root that sessions and sketch figures return.
            [Description("Returns the automation root")]
            get;
        }

        /// <summary>
        /// Returns the design session containing this sketch
        /// </summary>
        [DispId(4)]
        IADDesignSession Session
        {
            // Returns IADDesignSession, a different interface from the IADSession declared in this
            // file, so the save and selection members of IADSession are not reachable through this
            // type as declared.
            [Description("Returns the design session containing this sketch")]
            get;
        }

        /// <summary>
        /// Returns the collection of primitive figures in this sketch
        /// </summary>
        [DispId(5)]
        IADSketchFigures Figures
        {
            // The collection holds figures of mixed kinds typed as IADSketchFigure, so entries
            // need narrowing to a derived interface such as IADSketchCircle or
            // IADSketchEllipticArc.
            [Description("Returns the collection of primitive figures in this sketch")]
            get;
        }

        /// <summary>
        /// Returns True if the sketch is geometrically closed
        /// </summary>
        [DispId(6)]
        bool IsClosed
        {
            // Gives a single yes-or-no answer, while Analyze can report disjoint ends, open loops,
            // overlaps and other conditions through its flags.
            [Description("Returns True if the sketch is geometrically closed")]
            get;
        }

        /// <summary>
        /// Gets the sketch plane normal
        /// </summary>
        [DispId(7)]
        IADVector SketchPlaneNormal
        {
            // Returned as an IADVector; SketchPlane tells which object defines the plane this
            // normal belongs to.
            [Description("Gets the sketch plane normal")]
            get;
        }

        /// <summary>
        /// Gets the target proxy containing the object used to define sketch plane which can be a design plane or a planar face and Occurrence if any
        /// </summary>
        [DispId(8)]
        IADTargetProxy SketchPlane
        {
            // Wrapped in a target proxy so that a planar face can be reported together with its
            // occurrence; IADSession.NewTargetProxy builds proxies of the same type from an
            // occurrence and a target.
            [Description("Gets the target proxy containing the object used to define sketch plane which can be a design plane or a planar face and Occurrence if any")]
            get;
        }

        /// <summary>
        /// Returns true if sketch has been consumed by a part feature
        /// </summary>
        [DispId(9)]
        bool IsConsumed
        {
            // Check this before Delete, which by its description removes only a sketch that no
            // feature consumes; ConsumingFeature returns that feature when this is true.
            [Description("Returns true if sketch has been consumed by a part feature")]
            get;
        }

        /// <summary>
        /// Returns part feature consuming this sketch
        /// </summary>
        [DispId(10)]
        IADPartFeature ConsumingFeature
        {
            // Returns the IADPartFeature base interface; casting the result to a derived interface
            // such as IADShellFeature works only when the feature is of that kind, and otherwise
            // the COM cast throws InvalidCastException.
            [Description("Returns part feature consuming this sketch")]
            get;
        }

        /// <summary>
        /// Removes sketch from design if it is not consumed by a feature
        /// </summary>
        [DispId(11)]
        [Description("Removes sketch from design if it is not consumed by a feature")]
        void Delete();

        /// <summary>
        /// Method to signal that the sketch is to enter 'edit' mode.
        /// </summary>
        [DispId(12)]
        [Description("Method to signal that the sketch is to enter 'edit' mode.")]
        void BeginChange();

        /// <summary>
        /// Method to signal that the sketch is entering 'edit' mode; a local 2D sketch coordinate system to be used for duration of the edit is also passed in.
        /// </summary>
        [DispId(13)]
        [Description("Method to signal that the sketch is entering 'edit' mode; a local 2D sketch coordinate system to be used for duration of the edit is also passed in.")]
        void BeginChangeEx([In] IADPoint pOrigin,[In] IADVector pXAxis,[In] IADVector pYDirection);

        /// <summary>
        /// Method to signal that changes to sketch are to be committed and the sketch is to exit 'edit' mode.
        /// </summary>
        [DispId(14)]
        [Description("Method to signal that changes to sketch are to be committed and the sketch is to exit 'edit' mode.")]
        void EndChange();

        /// <summary>
        /// Method to transform a point defined in 3D world coordinate system into the sketch's 2D local coordinate system.
        /// </summary>
        [DispId(15)]
        [Description("Method to transform a point defined in 3D world coordinate system into the sketch's 2D local coordinate system.")]
        void MapFromWorldToSketch([In] IADPoint xyzPoint, out double uCoord, out double vCoord);

        /// <summary>
        /// Returns the collection of dimensions associated with this sketch
        /// </summary>
        [DispId(16)]
        IADDimensions Dimensions
        {
            // Dimensions belong to the sketch as a whole; IADSketchFigure has no member that
            // returns them for a single figure.
            [Description("Returns the collection of dimensions associated with this sketch")]
            get;
        }

        /// <summary>
        /// Returns Range Box that denotes the max/min of a 2D box for this sketch
        /// </summary>
        [DispId(17)]
        [Description("Returns Range Box that denotes the max/min of a 2D box for this sketch")]
        void GetExtents(out IAD2DPoint ppLower, out IAD2DPoint ppUpper);

        /// <summary>
        /// Returns Analyzed Sketch Data for this sketch.
        /// </summary>
        [DispId(18)]
        [Description("Returns Analyzed Sketch Data for this sketch.")]
        IAnalyzedSketchData Analyze([In] bool bDisjointEnds,[In] bool bOpenLoops,[In] bool bOverLaps,[In] bool bSelfIntersections,[In] bool bDegenerateFigures,[In] bool bHealSketch,[In] double dblHealingTolerance);

        /// <summary>
        /// Method to transform a point defined in the sketch's 2D local coordinate system into 3D world coordinate system.
        /// </summary>
        [DispId(19)]
        [Description("Method to transform a point defined in the sketch's 2D local coordinate system into 3D world coordinate system.")]
        void MapFromSketchToWorld([In] double uCoord,[In] double vCoord, out IADPoint xyzPoint);

        /// <summary>
        /// Gets the Persistent Key property of this sketch.
        /// </summary>
        [DispId(20)]
        Array Key
        {
            // Marshaled as a safearray of VT_UI1, so a one-dimensional zero-based key arrives as
            // byte[]. IADSession.BindKeyToItem takes the same safearray form by ref, together with
            // an ADObjectType, so the bytes should be passed on unchanged.
            [Description("Gets the Persistent Key property of this sketch.")]
            [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)]
            get;
        }

        /// <summary>
        /// Gets the suppression state of this sketch.
        /// </summary>
        [DispId(21)]
        bool IsSuppressed
        {
            // Read-only here; no member of this interface changes the suppression state.
            [Description("Gets the suppression state of this sketch.")]
            get;
        }

        /// <summary>
        /// Gets whether the sketch is active.
        /// </summary>
        [DispId(22)]
        bool IsActive
        {
            // Last member and last vtable slot; new members go after it so the earlier slots keep
            // their positions for early-bound callers.
            [Description("Gets whether the sketch is active.")]
            get;
        }
    }

    /// <summary>
    /// IADSketchBspline interface
    /// </summary>

    [ComVisible(true), 
        InterfaceType(ComInterfaceType.InterfaceIsDual), 
        Guid("7D12D336-7092-43b2-AD7E-61D8E9ED7DE8")]
    [Description("IADSketchBspline interface")]
    public interface IADSketchBspline : IADSketchFigure
    {
        /// <summary>
        /// Get Bspline Definition
        /// </summary>
        [DispId(1)]
        [Description("Get Bspline Definition")]
        void GetDefinition(out int pOrder, out int pNumCtlPoints, out int pNumKnots, out bool pIsRational, out bool pIsClosed, out bool pIsPeriodic);

        /// <summary>
        /// Get Bspline Data
        /// </summary>
        [DispId(2)]
        [Description("Get Bspline Data")]
        void GetBsplineData([In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] ref Array pCtlPoints,[In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] ref Array pKnotVector,[In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] ref Array pWeights);

        /// <summary>
        /// Returns the start point of the BSpline sketch
        /// </summary>
        [DispId(3)]
        IAD2DPoint StartPoint
        {
            // Returns IAD2DPoint, while circle and arc figures return IADSketchPoint for their
            // points, so code that handles several figure kinds must treat the two point types
            // separately. GetDefinition returns the order, counts and rational, closed and
            // periodic flags as out values, and GetBsplineData exchanges three double safearrays
            // by ref in both directions.
            [Description("Returns the start point of the BSpline sketch")]
            get;
        }

        /// <summary>
        /// Returns the end point of the BSpline sketch
        /// </summary>
        [DispId(4)]
        IAD2DPoint EndPoint
        {
            // In the usual clamped B-spline form, the knot count equals the number of control
            // points plus the order, so 4 control points at order 4 give 8 knots; a periodic
            // spline can differ, so read pNumKnots from GetDefinition rather than computing it.
            [Description("Returns the end point of the BSpline sketch")]
            get;
        }
    }

    /// <summary>
    /// IADSketchCircle interface
    /// </summary>

    [ComVisible(true), 
        InterfaceType(ComInterfaceType.InterfaceIsDual), 
        Guid("9F2D35E0-7ACF-4027-89F2-FAF884AB0B39")]
    [Description("IADSketchCircle interface")]
    public interface IADSketchCircle : IADSketchFigure
    {
        /// <summary>
        /// Returns the Center of the circle
        /// </summary>
        [DispId(1)]
        IADSketchPoint Center
        {
            // Center is an IADSketchPoint, the same type the arc and ellipse figures use for their
            // centers.
            [Description("Returns the Center of the circle")]
            get;
        }

        /// <summary>
        /// Returns the Radius of the circle
        /// </summary>
        [DispId(2)]
        double Radius
        {
            // Diameter and circumference follow from this value: a radius of 2 gives a diameter of
            // 4 and a circumference of 2π·2, about 12.566.
            [Description("Returns the Radius of the circle")]
            get;
        }
    }

    /// <summary>
    /// IADSketchCircularArc interface
    /// </summary>

    [ComVisible(true), 
        InterfaceType(ComInterfaceType.InterfaceIsDual), 
        Guid("105281A4-8C1D-454a-80B7-31E1457ACBB6")]
    [Description("IADSketchCircularArc interface")]
    public interface IADSketchCircularArc : IADSketchFigure
    {
        /// <summary>
        /// Returns the Center of the arc
        /// </summary>
        [DispId(1)]
        IADSketchPoint Center
        {
            // The arc uses DispIds 1 and 2 for Center and Radius, as IADSketchCircle does, but the
            // two interfaces are separate, so code written against circles needs its own cast to
            // handle arcs.
            [Description("Returns the Center of the arc")]
            get;
        }

        /// <summary>
        /// Returns the Radius of the arc
        /// </summary>
        [DispId(2)]
        double Radius
        {
            // Together with IncludedAngle this gives the arc length as Radius times the angle: a
            // radius of 2 and an angle of π/2 give about 3.1416.
            [Description("Returns the Radius of the arc")]
            get;
        }

        /// <summary>
        /// Returns the Start point of the arc
        /// </summary>
        [DispId(5)]
        IADSketchPoint Start
        {
            // DispIds 3 and 4 are not used on this interface, so late-bound callers must use 5 and
            // 6 for Start and End, as declared.
            [Description("Returns the Start point of the arc")]
            get;
        }

        /// <summary>
        /// Returns the End point of the arc
        /// </summary>
        [DispId(6)]
        IADSketchPoint End
        {
            // Start and End alone do not determine which way the arc runs between them;
            // IsRightHandRule supplies that direction.
            [Description("Returns the End point of the arc")]
            get;
        }

        /// <summary>
        /// Returns the included angle in radians
        /// </summary>
        [DispId(7)]
        double IncludedAngle
        {
            // The value is in radians, so multiply by 180/π for degrees: π/2, about 1.5708,
            // becomes 90.
            [Description("Returns the included angle in radians")]
            get;
        }

        /// <summary>
        /// Indicates whether the arc is drawn from the start point to end point using right-hand rule or not.
        /// </summary>
        [DispId(8)]
        bool IsRightHandRule
        {
            // The right-hand rule needs an axis, and for a planar figure that axis is the plane
            // normal, so the meaning of true is tied to the owning sketch's SketchPlaneNormal.
            [Description("Indicates whether the arc is drawn from the start point to end point using right-hand rule or not.")]
            get;
        }
    }

    /// <summary>
    /// IADSketchEllipse interface
    /// </summary>

    [ComVisible(true), 
        InterfaceType(ComInterfaceType.InterfaceIsDual), 
        Guid("8000FD15-E7A5-4f81-A086-2D04F47F3DC0")]
    [Description("IADSketchEllipse interface")]
    public interface IADSketchEllipse : IADSketchFigure
    {
        /// <summary>
        /// Returns the Center of the ellipse
        /// </summary>
        [DispId(1)]
        IADSketchPoint Center
        {
            // The ellipse is described by its center, major axis length, axis ratio and angle,
            // rather than by two radii.
            [Description("Returns the Center of the ellipse")]
            get;
        }

        /// <summary>
        /// Gets length of major axis
        /// </summary>
        [DispId(2)]
        double MajorAxis
        {
            // The minor axis length is derived as MajorAxis times MinorMajorRatio: a major axis of
            // 10 with a ratio of 0.4 gives a minor axis of 4.
            [Description("Gets length of major axis")]
            get;
        }

        /// <summary>
        /// Gets the ratio of minor axis to the major axis
        /// </summary>
        [DispId(3)]
        double MinorMajorRatio
        {
            // Because the minor axis is never longer than the major axis, the ratio of a real
            // ellipse lies above 0 and at most 1, and a ratio of 1 describes a circle.
            [Description("Gets the ratio of minor axis to the major axis")]
            get;
        }

        /// <summary>
        /// Gets the angle in radians, made by major axis with x-axis
        /// </summary>
        [DispId(4)]
        double MajorAxisAngle
        {
            // The angle is in radians from the x-axis, so the major axis direction is (cos a, sin
            // a); a = π/6 gives about (0.866, 0.5).
            [Description("Gets the angle in radians, made by major axis with x-axis")]
            get;
        }
    }

    /// <summary>
    /// IADSketchEllipticArc interface
    /// </summary>

    [ComVisible(true), 
        InterfaceType(ComInterfaceType.InterfaceIsDual), 
        Guid("CC1FD288-BDBD-41dc-A552-066A3E38B046")]
    [Description("IADSketchEllipticArc interface")]
    public interface IADSketchEllipticArc : IADSketchFigure
    {
        /// <summary>
        /// Gets center point of Elliptical Arc
        /// </summary>
        [DispId(1)]
        IADSketchPoint Center
        {
            // The elliptic arc repeats the ellipse members at different DispIds: Start and End
            // take 4 and 5, which moves MajorAxisAngle to 6, whereas IADSketchEllipse puts the
            // angle at 4.
            [Description("Gets center point of Elliptical Arc")]
            get;
        }

        /// <summary>
        /// Gets length of major axis
        /// </summary>
        [DispId(2)]
        double MajorAxis
        {
            // As on IADSketchEllipse, the minor axis length is MajorAxis times MinorMajorRatio.
            [Description("Gets length of major axis")]
            get;
        }

        /// <summary>
        /// Gets the ratio of minor axis ot the major axis
        /// </summary>
        [DispId(3)]
        double MinorMajorRatio
        {
            // A ratio of 0.5 on a major axis of 8 gives a minor axis of 4.
            [Description("Gets the ratio of minor axis ot the major axis")]
            get;
        }

        /// <summary>
        /// Returns start point
        /// </summary>
        [DispId(4)]
        IADSketchPoint Start
        {
            // As with the circular arc, the direction from Start to End comes from IsRightHandRule
            // rather than from the points themselves.
            [Description("Returns start point")]
            get;
        }

        /// <summary>
        /// Returns end point
        /// </summary>
        [DispId(5)]
        IADSketchPoint End
        {
            [Description("Returns end point")]
            get;
        }

        /// <summary>
        /// Gets the angle in radians, made by major axis with x-axis
        /// </summary>
        [DispId(6)]
        double MajorAxisAngle
        {
            // Declared at DispId 6 here but at 4 on IADSketchEllipse, so late-bound code that
            // handles both figure kinds cannot share one DispId table.
            [Description("Gets the angle in radians, made by major axis with x-axis")]
            get;
        }

        /// <summary>
        /// Indicates whether the arc is drawn from the start point to end point using right-hand rule or not.
        /// </summary>
        [DispId(7)]
        bool IsRightHandRule
        {
            // Last vtable slot of this interface; members added later go below it.
            [Description("Indicates whether the arc is drawn from the start point to end point using right-hand rule or not.")]
            get;
        }
    }

    /// <summary>
    /// IADSketchFigure interface
    /// </summary>

    [ComVisible(true), 
        InterfaceType(ComInterfaceType.InterfaceIsDual), 
        Guid("2686DBA4-A49C-4294-ABA5-5EA6F7003383")]
    [Description("IADSketchFigure interface")]
    public interface IADSketchFigure 
    {
        /// <summary>
        /// Returns a pre-defined constant that identifies the type of this object
        /// </summary>
        [DispId(1)]
        ADObjectType Type
        {
            // Base interface for every figure kind in this file; each derived interface restarts
            // its own DispIds at 1, and managed inheritance lets C# callers reach these base
            // members through a derived reference.
            [Description("Returns a pre-defined constant that identifies the type of this object")]
            get;
        }

        /// <summary>
        /// Returns the type of this sketch figure
        /// </summary>
        [DispId(2)]
        ADGeometryType FigureType
        {
            // Check FigureType before casting a figure from IADSketch.Figures to a specific
            // interface, because a cast to an interface the COM object does not implement throws
            // InvalidCastException.
            [Description("Returns the type of this sketch figure")]
            get;
        }

        /// <summary>
        /// Returns the automation root
        /// </summary>
        [DispId(3)]
        IADRoot Root
        {
            // Shared with IADSession and IADSketch, so any figure can reach the automation root
            // directly.
            [Description("Returns the automation root")]
            get;
        }

        /// <summary>
        /// Returns the sketch to which this figure belongs
        /// </summary>
        [DispId(4)]
        IADSketch Sketch
        {
            // Leads back to the owning sketch, and from there to its plane, dimensions and the
            // BeginChange and EndChange calls.
            [Description("Returns the sketch to which this figure belongs")]
            get;
        }

        /// <summary>
        /// Sets/resets flag indicating if this figure is a reference figure
        /// </summary>
        [DispId(5)]
        bool IsReference
        {
            // Read and written through DispId 5; the getter and setter take consecutive vtable
            // slots in this order.
            [Description("Sets/resets flag indicating if this figure is a reference figure")]
            get;
            // This setter and the one on IsAnchored are the only writable members of a figure.
            set;
        }

        /// <summary>
        /// Sets/resets flag indicating if this figure is anchored
        /// </summary>
        [DispId(6)]
        bool IsAnchored
        {
            // Stored as a separate property with its own DispId 6, next to IsReference at 5.
            [Description("Sets/resets flag indicating if this figure is anchored")]
            get;
            // The setter follows the getter in the vtable, just as with IsReference.
            set;
        }

        /// <summary>
        /// Deletes current sketch figure
        /// </summary>
        [DispId(7)]
        [Description("Deletes current sketch figure")]
        void Delete();

        /// <summary>
        /// Returns true if the sketch figure is owned by a shape
        /// </summary>
        [DispId(8)]
        bool IsOwned
        {
            // Read-only, unlike IsReference and IsAnchored above it.
            [Description("Returns true if the sketch figure is owned by a shape")]
            get;
        }

        /// <summary>
        /// Gets the ID property of this sketch figure.
        /// </summary>
        [DispId(9)]
        string ID
        {
            // A string identifier, unlike the byte-array Key on IADSketch; BindKeyToItem takes
            // only byte keys, so this ID cannot be passed to it.
            [Description("Gets the ID property of this sketch figure.")]
            get;
        }
    }
}
