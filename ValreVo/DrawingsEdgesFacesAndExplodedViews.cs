/*
 * Declares the COM contracts through which the CAD host exposes its model to add-ins; no
 * implementations appear here, so every call crosses into the host. Add-in code starts from a
 * session or feature and navigates by property. Topology runs from edges and faces up to body and
 * part session and across to vertices, curves and surfaces. Features expose IADParameter objects
 * rather than raw numbers, and exploded views lead to steps and then to per-occurrence transforms.
 * The collections share one pattern: an enumerator, a default Item, Count and a parent reference.
 * Binding depends on each interface's Guid, its DispIds and, for vtable callers, the order in
 * which members are declared.
 */
namespace ValreVo
{
    using System;
    using System.Collections;
    using System.ComponentModel;
    using System.Collections.Generic;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Declared dual, so script clients bind by DispId through IDispatch while compiled clients
    /// call through the vtable, whose slots follow the member order below. Reordering or inserting
    /// members, or changing the Guid, breaks clients built against the existing layout. The edge,
    /// face and exploded-view collections repeat this same enumerator, Item and Count shape.
    /// </summary>
    [Guid("035F84BC-46B0-42de-84E7-713B9CD01F24")]
    [ComVisible(true)]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [Description("IADDimensions interface")]
    public interface IADDimensions
    {
        
        /// <summary>
        /// DispId -4 is COM's DISPID_NEWENUM, which is what lets automation clients iterate the
        /// collection with For Each; .NET callers get the same walk through GetEnumerator.
        /// </summary>
        [DispId(-4)]
        [Description("Returns an enumerator for the collection")]
        IEnumerator GetEnumerator();
        
        /// <summary>
        /// DispId 0 is DISPID_VALUE, which makes Item the default member, so automation clients can
        /// write dims(i) without naming Item.
        /// </summary>
        [DispId(0)]
        [Description("Given a numerical index into the collection, returns the corresponding Dimension")]
        IADDimension Item(int index);
        
        [DispId(1)]
        int Count
        {
            [Description("Returns the number of Dimensions this collection")]
            get;
        }
        
        [DispId(2)]
        DIEnum Enum
        {
            [Description("Returns an enumerator for the collection")]
            get;
        }
        
        /// <summary>
        /// Back-reference from the collection to its owner, so code holding only the collection can
        /// still reach the sketch's other members.
        /// </summary>
        [DispId(3)]
        IADSketch Sketch
        {
            [Description("Returns the parent sketch for the collection")]
            get;
        }
        
        /// <summary>
        /// The dimension argument is an optional object and crosses COM as a VARIANT; what value
        /// the placed dimension gets when it is left out is decided on the implementing side.
        /// </summary>
        [DispId(4)]
        [Description("Places a linear dimension between the end points of the line")]
        IADDimension PlaceLinearDimension([In()] IADSketchLine pSketchLine, [In(), Optional()] object dimension);
        
        /// <summary>
        /// The parameter is typed as the general IADSketchFigure, so any figure type-checks at
        /// compile time; the figure kinds it is meant for are named only in the description.
        /// </summary>
        [DispId(5)]
        [Description("Places a radial dimension for Circle/CiruclarArc type figures")]
        IADDimension PlaceRadialDimension([In()] IADSketchFigure pSketchFigure, [In(), Optional()] object dimension);
        
        /// <summary>
        /// Unlike the radial variant, the parameter type itself restricts input to IADSketchCircle.
        /// </summary>
        [DispId(6)]
        [Description("Places a diametric dimension")]
        IADDimension PlaceDiametricDimension([In()] IADSketchCircle pSketchCircle, [In(), Optional()] object dimension);
    }
    
    /// <summary>
    /// DispIds restart at 1 because dispatch identifiers are scoped per interface, even though this
    /// interface extends IADPartFeature.
    /// </summary>
    [Guid("E1032973-2D79-4ff9-8865-802671F47FB8")]
    [ComVisible(true)]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [Description("IADDraftFeature interface")]
    public interface IADDraftFeature : IADPartFeature
    {
        
        /// <summary>
        /// Comes back as an IADParameter rather than a double, so the angle's value is read through
        /// that object and not directly from the feature.
        /// </summary>
        [DispId(1)]
        IADParameter DraftAngleParameter
        {
            [Description("Returns the angle parameter of how much a given face or faces must be drafted")]
            get;
        }

        /// <summary>
        /// Read-only on this feature, whereas IADExtrusionFeature declares a settable property with
        /// the same name.
        /// </summary>
        [DispId(2)]
        bool IsOutwardDraft
        {
            [Description("Returns True if the draft is to be outward")]
            get;
        }

        /// <summary>
        /// Returned as an IADTargetProxy rather than a plane object, the same proxy type the
        /// extrusion feature uses for its end condition and direction.
        /// </summary>
        [DispId(3)]
        IADTargetProxy DraftNeutralPlane
        {
            [Description("Returns the draft neutral plane")]
            get;
        }

        /// <summary>
        /// Returned as an IObjectCollector rather than an IADFaces collection, so it lacks that
        /// collection's Session back-reference.
        /// </summary>
        [DispId(4)]
        IObjectCollector DraftFaces
        {
            [Description("Returns the faces used for drafting")]
            get;
        }
    }
    
    /// <summary>
    /// Every flag has both a getter and a setter, so selection rules are changed one category at a
    /// time on the instance returned by IADDrawingSession.SelectionFilter.
    /// </summary>
    [Guid("905490D0-DD47-444c-B503-64764B8ECA2F")]
    [ComVisible(true)]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [Description("IADDrawingSelectionFilter interface")]
    public interface IADDrawingSelectionFilter
    {
        
        [DispId(1)]
        bool Views
        {
            [Description("If true, 2D sketches are selectable.")]
            get;
            set;
        }
        
        [DispId(2)]
        bool Parts
        {
            [Description("If true, 2D sketches are selectable.")]
            get;
            set;
        }
        
        [DispId(3)]
        bool Segments
        {
            [Description("If true, 2D sketches are selectable.")]
            get;
            set;
        }
        
        [DispId(4)]
        bool Sketches2D
        {
            [Description("If true, 2D sketches are selectable.")]
            get;
            set;
        }
        
        [DispId(5)]
        bool Vertices
        {
            [Description("If true, vertices are selectable.")]
            get;
            set;
        }
        
        [DispId(6)]
        bool Dimensions
        {
            [Description("If true, dimensions are selectable.")]
            get;
            set;
        }
        
        [DispId(7)]
        bool Annotations
        {
            [Description("If true, annotations are selectable.")]
            get;
            set;
        }
        
        [DispId(8)]
        bool Redlines
        {
            [Description("If true, redlines are selectable.")]
            get;
            set;
        }
    }
    
    /// <summary>
    /// Adds file export and access to the selection filter on top of IADSession, so a drawing
    /// session can also be passed wherever an IADSession is expected, such as the event callbacks.
    /// </summary>
    [Guid("134EA0F1-F368-4c02-AD49-CD4592D53AE4")]
    [ComVisible(true)]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [Description("IADDrawingSession interface")]
    public interface IADDrawingSession : IADSession
    {
        /// <summary>
        /// All four export methods share the same single-string signature and differ only in the
        /// format they write; the argument is the full target path.
        /// </summary>
        [DispId(1)]
        [Description("Exports the drawing session as an Renvonix STEP file at the specified filepath")]
        void ExportSTEP([In()] string fileName);

        [DispId(2)]
        [Description("Exports the drawing session as a AUTOCAD DWG file at the specified filepath")]
        void ExportDWG([In()] string fileName);

        [DispId(3)]
        [Description("Exports the drawing session as a AUTOCAD DXF file at the specified filepath")]
        void ExportDXF([In()] string fileName);

        [DispId(4)]
        [Description("Export the bill of materials as a .csv file at the specified path. This is an obsolete method.")]
        void ExportBOM([In()] string fileName);

        /// <summary>
        /// Only a getter is declared, so callers cannot swap in a new filter object; they change
        /// selection by setting flags on the one returned here.
        /// </summary>
        [DispId(5)]
        IADDrawingSelectionFilter SelectionFilter
        {
            [Description("Gets the interface to this drawing session's selection filter.")]
            get;
        }
    }
    
    /// <summary>
    /// A topological edge that links upward to its body and part session, sideways to the faces
    /// that share it, and down to its vertices and curve geometry.
    /// </summary>
    [Guid("3CBB1377-A7BB-4f01-8948-59CB0D02046A")]
    [ComVisible(true)]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [Description("IADEdge interface")]
    public interface IADEdge
    {
        /// <summary>
        /// Two separate classifications: Type identifies the kind of automation object, and
        /// TopologyType its place in the topology.
        /// </summary>
        [DispId(1)]
        ADObjectType Type
        {
            [Description("Returns a pre-defined constant that identifies the type of this object")]
            get;
        }

        [DispId(2)]
        ADTopologyType TopologyType
        {
            [Description("Returns a pre-defined constant that identifies the topology type of this object")]
            get;
        }

        [DispId(4)]
        IADPartSession Part
        {
            [Description("Get the part session owning the body")]
            get;
        }

        [DispId(5)]
        IADBody Body
        {
            [Description("Get the owning body")]
            get;
        }

        [DispId(6)]
        IADFaces Faces
        {
            [Description("Get all faces sharing this edge")]
            get;
        }

        /// <summary>
        /// Takes a face because an edge can be shared by several faces, as the Faces property
        /// shows, and the coedge returned belongs to the face passed in.
        /// </summary>
        [DispId(7)]
        [Description("Get one Coedge of the Edge on the given face")]
        IADCoedge Coedge([In()] IADFace face);

        /// <summary>
        /// The start and end vertices follow the edge's own direction; IsSenseReversed below says
        /// whether the curve from Geometry runs the other way.
        /// </summary>
        [DispId(8)]
        IADVertex StartVertex
        {
            [Description("Gets the start vertex of the edge")]
            get;
        }

        [DispId(9)]
        IADVertex EndVertex
        {
            [Description("Gets the end vertex of the edge")]
            get;
        }

        /// <summary>
        /// Marshalled as a SAFEARRAY of VT_UI1, so managed callers receive a System.Array of bytes.
        /// Two keys must be compared element by element, because array reference equality says
        /// nothing about whether the keys match.
        /// </summary>
        [DispId(10)]
        Array Key
        {
            [Description("Gets the Persistent Key property of this Edge")]
            [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_UI1)]
            get;
        }

        /// <summary>
        /// IADEllipse and IADEllipticalArc in this namespace extend IADCurve, so a .NET cast of the
        /// returned object to one of them queries for that more specific interface.
        /// </summary>
        [DispId(11)]
        IADCurve Geometry
        {
            [Description("Get the curve geometry associated with this edge")]
            get;
        }

        /// <summary>
        /// The two corners of the box come back through out parameters rather than a return value,
        /// so the caller supplies two variables for each call.
        /// </summary>
        [DispId(12)]
        [Description("Returns Range Box that denotes the max/min of a 3D box for this edge")]
        void GetExtents(out IADPoint ppLower, out IADPoint ppUpper);

        /// <summary>
        /// When true, a caller walking the curve from Geometry in the edge's direction must
        /// traverse it in reverse.
        /// </summary>
        [DispId(13)]
        bool IsSenseReversed
        {
            [Description("Returns true if the direction Geometry is not in the direction of the Edge")]
            get;
        }
  
        /// <summary>
        /// A caller can store this value and compare it later to tell whether the edge was modified
        /// in between.
        /// </summary>
        [DispId(14)]
        int TimeStamp
        {
            [Description("Returns time stamp of this edge; the time stamp changes when the edge is modified")]
            get;
        }
    }
    
    /// <summary>
    /// The same collection pattern as IADDimensions, with the owning part session in place of a
    /// parent sketch.
    /// </summary>
    [Guid("5993B2B1-7555-4bd5-951C-9E9D5977717B")]
    [ComVisible(true)]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [Description("IADEdges interface")]
    public interface IADEdges
    {
        
        [DispId(-4)]
        [Description("Returns an enumerator for the collection")]
        IEnumerator GetEnumerator();
        
        [DispId(0)]
        [Description("Given a numerical index into the collection, returns the corresponding Edge")]
        IADEdge Item(int index);
        
        [DispId(1)]
        int Count
        {
            [Description("Returns the number of Edges in this collection")]
            get;
        }
        
        [DispId(2)]
        DIEnum Enum
        {
            [Description("Returns an enumerator for the collection")]
            get;
        }

        [DispId(3)]
        [Description("Returns the part session for the collection")]
        IADPartSession Session
        {
            get;
        }
    }
    
    /// <summary>
    /// A full ellipse defined by its center, a plane normal, the major axis length and a ratio; the
    /// minor axis is derived, not stored.
    /// </summary>
    [Guid("A4D47C2E-5E16-403f-BA59-2F8245D6B151")]
    [ComVisible(true)]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [Description("IADEllipse interface")]
    public interface IADEllipse : IADCurve
    {
        [DispId(1)]
        IADPoint Center
        {
            [Description("Gets center point of ellipse")]
            get;
        }

        [DispId(2)]
        IADVector Axis
        {
            [Description("Outputs the unit vector perpendicular to the plane of the ellipse")]
            get;
        }

        [DispId(3)]
        double MajorAxis
        {
            [Description("Gets length of major axis")]
            get;
        }

        /// <summary>
        /// The minor axis length is MajorAxis times this ratio; for example, MajorAxis 10 and ratio
        /// 0.4 give a minor axis of 4.
        /// </summary>
        [DispId(4)]
        double MinorMajorRatio
        {
            [Description("Gets the ratio of minor axis ot the major axis")]
            get;
        }
    }
    
    /// <summary>
    /// Repeats the ellipse's four members under the same DispIds and adds start and end points
    /// marking the portion of that ellipse the arc covers.
    /// </summary>
    [Guid("01EE5FAC-C570-4563-9C50-22A0EA76B96D")]
    [ComVisible(true)]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [Description("IADEllipticalArc interface")]
    public interface IADEllipticalArc : IADCurve
    {
        [DispId(1)]
        IADPoint Center
        {
            [Description("Gets the center point of the Elliptical Arc")]
            get;
        }

        [DispId(2)]
        IADVector Axis
        {
            [Description("Outputs the unit vector perpendicular to the plane of the Elliptical Arc")]
            get;
        }

        [DispId(3)]
        double MajorAxis
        {
            [Description("Gets length of major axis")]
            get;
        }

        [DispId(4)]
        double MinorMajorRatio
        {
            [Description("Gets the ratio of the minor axis to the major axis")]
            get;
        }

        /// <summary>
        /// Start and End lie on the ellipse defined by Center, Axis, MajorAxis and MinorMajorRatio.
        /// </summary>
        [DispId(5)]
        IADPoint Start
        {
            [Description("Returns start point")]
            get;
        }

        [DispId(6)]
        IADPoint End
        {
            [Description("Returns end point")]
            get;
        }
    }
    
    /// <summary>
    /// Declared IUnknown-only, so calls arrive through the vtable in declaration order and the
    /// DispIds play no part in dispatching them. Reordering members would send each notification to
    /// the wrong method.
    /// </summary>
    [Guid("67215708-25CF-484a-B462-8CB7FD341D82")]
    [ComVisible(true)]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [Description("Automation event callback interface for Renvonix Design")]
    public interface IADEventsCallback
    {
        
        [DispId(1)]
        [Description("Event notifying that Renvonix Design has been initialized")]
        void OnInitialize();
        
        [DispId(2)]
        [Description("Event notifying that Renvonix Design has been terminated")]
        void OnTerminate();
        
        [DispId(3)]
        [Description("Event notifying that a new top level session has been opened")]
        void OnSessionOpen([In()] IADSession pSession);
        
        [DispId(4)]
        [Description("Event notifying that a session has been closed")]
        void OnSessionClose([In()] IADSession pSession);
        
        /// <summary>
        /// Both arrays are passed by ref but marked [In], so the marshaller does not copy changes
        /// back to the caller. One array holds dispatch objects and the other 32-bit integers.
        /// </summary>
        [DispId(5)]
        [Description("Event notifying that a session has been modified")]
        void OnSessionChange([In()] IADSession pSession, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_DISPATCH)] ref Array pModifiedItems, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_INT)] ref Array changeType);
        
        /// <summary>
        /// This is a separate notification from OnSessionOpen, so code that needs the whole model
        /// loaded can act here instead.
        /// </summary>
        [DispId(6)]
        [Description("Event notifying that model is loaded completely")]
        void OnModelLoadComplete([In()] IADSession pSession);
    }
    
    /// <summary>
    /// One named explode configuration of an assembly session; its steps hold the moves, and
    /// GetTransformForOccurrence gives an occurrence's resulting placement.
    /// </summary>
    [Guid("9485DE5F-6F27-4db0-BCAC-22CE8B9F70C7")]
    [ComVisible(true)]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [Description("IADExplodedView interface")]
    public interface IADExplodedView
    {
        [DispId(1)]
        ADObjectType Type
        {
            [Description("Gets the type of this object")]
            get;
        }

        [DispId(2)]
        string Name
        {
            [Description("Gets the name of this exploded view")]
            get;
        }

        [DispId(3)]
        IADAssemblySession Session
        {
            [Description("Returns the assembly session for this set of exploded views")]
            get;
        }

        [DispId(4)]
        IADRoot Root
        {
            [Description("Returns the automation root")]
            get;
        }

        /// <summary>
        /// Agrees with IADExplodedViews.CurrentExplodedView, which returns the view for which this
        /// flag holds.
        /// </summary>
        [DispId(5)]
        bool IsCurrent
        {
            [Description("Return whether the view is a current view")]
            get;
        }

        [DispId(6)]
        IADExplodedViewSteps ExplodedViewSteps
        {
            [Description("Gets the steps created in the exploded view")]
            get;
        }

        /// <summary>
        /// IADExplodedViews.Item accepts this identifier or an index, but not Name, so code that
        /// locates views by key should keep the identifier.
        /// </summary>
        [DispId(7)]
        string Identifier
        {
            [Description("Gets the unique identifier for this exploded view")]
            get;
        }

        /// <summary>
        /// Gives the occurrence's world placement with the view exploded, as opposed to the
        /// per-step transforms exposed by IADExplodedViewStep.
        /// </summary>
        [DispId(8)]
        [Description("Gets the world transform for the occurrence in exploded state")]
        IADTransformation GetTransformForOccurrence([In()] IADOccurrence pOccurrence);
    }
    
    /// <summary>
    /// A single step within an exploded view; each occurrence moved in it has a series of segment
    /// transforms and an initial transform.
    /// </summary>
    [Guid("93B4CAC6-7CEA-40d6-837C-E434926F28C5")]
    [ComVisible(true)]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [Description("IADExplodedViewStep interface")]
    public interface IADExplodedViewStep
    {
        [DispId(1)]
        ADObjectType Type
        {
            [Description("Gets the type of this object")]
            get;
        }

        [DispId(2)]
        string Name
        {
            [Description("Gets the name of this exploded view step")]
            get;
        }

        [DispId(3)]
        IADExplodedView ExplodedView
        {
            [Description("Gets the exploded view for this step")]
            get;
        }

        /// <summary>
        /// The step's position in its view's sequence of steps, which is how steps are ordered
        /// relative to one another.
        /// </summary>
        [DispId(4)]
        int SerialNumber
        {
            [Description("Gets the serial number of the step in the sequence of steps")]
            get;
        }

        [DispId(5)]
        IADOccurrences Occurrences
        {
            [Description("Gets the occurrences transformed in this step")]
            get;
        }

        /// <summary>
        /// The collector holds one IADTransformation per segment, so its size matches SegmentCount
        /// for the same occurrence.
        /// </summary>
        [DispId(6)]
        [Description("Gets an IObjectCollector of IADTransformation objects, corresponding to each segment for this occurrence")]
        IObjectCollector SegmentTransformations([In()] IADOccurrence occurrence);

        [DispId(7)]
        [Description("Gets count of the segments for this occurrence")]
        int SegmentCount([In()] IADOccurrence occurrence);

        [DispId(8)]
        string Description
        {
            [Description("Gets the description associated with this step")]
            get;
        }

        /// <summary>
        /// Read together with SegmentTransformations to get both the occurrence's initial transform
        /// and its per-segment transforms within this step.
        /// </summary>
        [DispId(9)]
        [Description("Gets initial transformaion of the occurrence")]
        IADTransformation InitialTransform([In()] IADOccurrence pOccurrence);
    }
    
    [Guid("0896C891-8A11-443f-B4C9-7527C0148942")]
    [ComVisible(true)]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [Description("IADExplodedViewSteps interface")]
    public interface IADExplodedViewSteps
    {
        [DispId(-4)]
        [Description("Returns an enumerator for the collection")]
        IEnumerator GetEnumerator();

        /// <summary>
        /// The object parameter crosses COM as a VARIANT, so either a step name string or an
        /// integer index can be passed.
        /// </summary>
        [DispId(0)]
        [Description("Given an exploded view step's name or index, returns the exploded view step")]
        IADExplodedViewStep Item(object index);

        [DispId(1)]
        int Count
        {
            [Description("Gets count of exploded view steps in this collection")]
            get;
        }

        [DispId(2)]
        DIEnum Enum
        {
            [Description("Returns an enumerator for the collection")]
            get;
        }
    }
    
    [Guid("F9713E78-2365-4644-95C4-7DD2193B8E0A")]
    [ComVisible(true)]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [Description("IADExplodedViews interface")]
    public interface IADExplodedViews
    {
        [DispId(-4)]
        [Description("Returns an enumerator for the collection")]
        IEnumerator GetEnumerator();

        /// <summary>
        /// Unlike the steps collection, this looks up by Identifier rather than by Name when a
        /// string is given.
        /// </summary>
        [DispId(0)]
        [Description("Given an exploded view's unique identifier or index, returns the exploded view")]
        IADExplodedView Item(object index);

        [DispId(1)]
        int Count
        {
            [Description("Gets count of exploded views in this collection")]
            get;
        }

        [DispId(2)]
        DIEnum Enum
        {
            [Description("Returns an enumerator for the collection")]
            get;
        }

        [DispId(3)]
        IADExplodedView CurrentExplodedView
        {
            [Description("Returns current exploded view in this assembly session.")]
            get;
        }
    }
    
    /// <summary>
    /// A cosmetic-style thread description on a feature; only the minor diameter and length are
    /// exposed as driving parameters.
    /// </summary>
    [Guid("4293C34F-8D37-4dfe-B410-6BDE754211B4")]
    [ComVisible(true)]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [Description("IADExternalThreadFeature interface")]
    public interface IADExternalThreadFeature : IADPartFeature
    {
        /// <summary>
        /// A plain double, unlike MinorDiameter and ThreadLength, so no IADParameter is exposed
        /// here for the major diameter.
        /// </summary>
        [DispId(1)]
        double MajorDiameter
        {
            [Description("Returns the major diameter of the external thread feature.")]
            get;
        }

        [DispId(2)]
        IADParameter MinorDiameter
        {
            [Description("Returns the IADParameter which defines the minor diameter of this external thread feature.")]
            get;
        }

        [DispId(3)]
        IADParameter ThreadLength
        {
            [Description("Returns the IADParameter which defines the thread length of this external thread feature.")]
            get;
        }

        [DispId(4)]
        bool HasEdgeChamfer
        {
            [Description("Returns true if the external thread feature is creating a chamfer on the circular edge.")]
            get;
        }

        [DispId(5)]
        string Callout
        {
            [Description("Returns a plain text string containing the callout for the external thread feature.  If the callout contained one of the special Symbols it will be changed to a regular character.  Use the CalloutRTF property to get the rich text string if needed.")]
            get;
        }

        [DispId(6)]
        string CalloutRTF
        {
            [Description("Returns a rich text format string containing the callout for the external thread feature.")]
            get;
        }
    }
    
    /// <summary>
    /// Ties an extrusion to its source sketch and exposes its depth, draft, end condition and
    /// direction as separate properties.
    /// </summary>
    [Guid("2DB974D2-B951-425e-9210-85DA8789A49A")]
    [ComVisible(true)]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [Description("IADExtrusionFeature interface")]
    public interface IADExtrusionFeature : IADPartFeature
    {
        
        [DispId(1)]
        bool IsCutout
        {
            [Description("Returns True if extrusion is a cutout")]
            get;
        }

        [DispId(2)]
        IADSketch Sketch
        {
            [Description("Returns the sketch used to create extrusion")]
            get;
        }

        /// <summary>
        /// Read EndConditionType first, because this parameter applies only to the blind and
        /// mid-plane end conditions.
        /// </summary>
        [DispId(3)]
        IADParameter DepthParameter
        {
            [Description("Returns the parameter driving the extrusion depth (valid only for blind and mid-plane end conditions)")]
            get;
        }

        [DispId(4)]
        IADParameter DraftParameter
        {
            [Description("Returns the parameter driving the draft angle if it exists")]
            get;
        }

        /// <summary>
        /// Settable here, unlike IADDraftFeature.IsOutwardDraft, which has only a getter.
        /// </summary>
        [DispId(5)]
        bool IsOutwardDraft
        {
            [Description("Gets/sets if draft is outward or not")]
            get;
            set;
        }

        [DispId(6)]
        IADTargetProxy EndCondition
        {
            [Description("Gets the end condition information")]
            get;
        }

        [DispId(7)]
        ADPartFeatureEndCondition EndConditionType
        {
            [Description("Gets the end conditon type")]
            get;
        }

        /// <summary>
        /// The direction is available three ways: this proxy to the referenced edge or axis, the
        /// resolved DirectionVector, and DirectionType for how it was specified.
        /// </summary>
        [DispId(8)]
        IADTargetProxy Direction
        {
            [Description("Gets the direction proxy with Occurrence and direction object(edge/Axis)")]
            get;
        }

        [DispId(9)]
        IADVector DirectionVector
        {
            [Description("Gets the direction vector")]
            get;
        }

        [DispId(10)]
        bool IsDirectionReversed
        {
            [Description("Gets if direction is reverse")]
            get;
        }

        [DispId(11)]
        ADDirectionType DirectionType
        {
            [Description("Gets the direction type used for creating this extrusion")]
            get;
        }

        [DispId(12)]
        double ToGeometryOffset
        {
            [Description("Returns the distance of the To Geometry Offset if it exists")]
            get;
        }
    }
    
    /// <summary>
    /// A topological face that links up to its shell, body and part session, down to loops, edges
    /// and vertices, and to its surface geometry; it also offers point classification and
    /// tessellation.
    /// </summary>
    [Guid("9E8E4DF7-4D59-49a5-8A26-4C4B86689176")]
    [ComVisible(true)]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [Description("IADFace interface")]
    public interface IADFace
    {
        [DispId(1)]
        ADObjectType Type
        {
            [Description("Returns a pre-defined constant that identifies the type of this object.")]
            get;
        }

        [DispId(2)]
        ADTopologyType TopologyType
        {
            [Description("Returns a pre-defined constant that identifies the topology type of this object.")]
            get;
        }

        [DispId(4)]
        IADPartSession Part
        {
            [Description("Get the part session owning the body.")]
            get;
        }

        [DispId(5)]
        IADBody Body
        {
            [Description("Get owning body.")]
            get;
        }

        [DispId(6)]
        IADShell Shell
        {
            [Description("Get owning shell.")]
            get;
        }

        [DispId(7)]
        IADLoops Loops
        {
            [Description("Get all Loops in a Face.")]
            get;
        }

        [DispId(8)]
        IADEdges Edges
        {
            [Description("Get all Edges in a Face.")]
            get;
        }

        [DispId(9)]
        IADVertices Vertices
        {
            [Description("Get all Vertices in a Face.")]
            get;
        }

        /// <summary>
        /// Marshalled the same way as IADEdge.Key, as a SAFEARRAY of bytes returned in a
        /// System.Array.
        /// </summary>
        [DispId(10)]
        Array Key
        {
            [Description("Gets the Persistent Key property of this face.")]
            [return: MarshalAsAttribute(UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_UI1)]
            get;
        }

        /// <summary>
        /// The surface counterpart of IADEdge.Geometry; IsSenseReversed below relates this
        /// surface's normal to the face's normal.
        /// </summary>
        [DispId(11)]
        IADSurface Geometry
        {
            [Description("Get the surface geometry associated with this face.")]
            get;
        }

        /// <summary>
        /// The same out-parameter shape as IADEdge.GetExtents, with the box computed for the face.
        /// </summary>
        [DispId(18)]
        [Description("Returns Range Box that denotes the max/min of a 3D box for this face.")]
        void GetExtents(out IADPoint ppLower, out IADPoint ppUpper);

        [DispId(19)]
        bool IsSenseReversed
        {
            [Description("Returns true if the normal of the Surface is not in the direction of the Face normal.")]
            get;
        }
  
        /// <summary>
        /// The result is an ADEntityPointRelation value, so callers compare it against that enum's
        /// members.
        /// </summary>
        [DispId(20)]
        [Description("Returns true of the input point lies on the face.")]
        ADEntityPointRelation PointOnFace([In()] IADPoint pPoint);

        /// <summary>
        /// The return is a SAFEARRAY of VT_R8, so managed code receives a System.Array of doubles.
        /// A smaller dSurfaceTol requires facets to lie closer to the surface.
        /// </summary>
        [DispId(21)]
        [return: MarshalAsAttribute(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_R8)]
        [Description("Returns triangular mesh data for face given the maximum deviation of a facet from the surface")]
        Array FacetData([In()] double dSurfaceTol);

        /// <summary>
        /// The explicit I4 marshalling matches the default for int, so the value is a 32-bit
        /// integer, the same as IADEdge.TimeStamp.
        /// </summary>
        [DispId(22)]
        int TimeStamp
        {
            [Description("Returns time stamp of this face; the time stamp changes when the face is modified")]
            [return: MarshalAsAttribute(UnmanagedType.I4)]
            get;
        }
    }
    
    /// <summary>
    /// The same collection pattern as IADEdges, returned for example by IADEdge.Faces.
    /// </summary>
    [Guid("71012787-A91F-4d00-BE8D-F8C0B9958A8C")]
    [ComVisible(true)]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [Description("IADFaces interface")]
    public interface IADFaces
    {
        [DispId(-4)]
        [Description("Returns an enumerator for the collection")]
        IEnumerator GetEnumerator();

        [DispId(0)]
        [Description("Given a numerical index into the collection, returns the corresponding face")]
        IADFace Item(int index);

        [DispId(1)]
        int Count
        {
            [Description("Returns the number of faces in this collection")]
            get;
        }

        [DispId(2)]
        DIEnum Enum
        {
            [Description("Returns an enumerator for the collection")]
            get;
        }

        [DispId(3)]
        IADPartSession Session
        {
            [Description("Returns the part session for the collection")]
            get;
        }
    }
}
