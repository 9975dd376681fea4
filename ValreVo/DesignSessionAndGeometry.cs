/*
 * Declares the dual COM automation interfaces that scripts and add-ins use to reach a design
 * session's reference geometry, properties, selection filter, exports, surfaces and dimensions. A
 * client starts from IADDesignSession. Its DesignPoints, DesignAxes and DesignPlanes properties
 * return collections, and each collection's Create methods return a new point, axis or plane that
 * exposes its geometry, parameters, source objects and Delete. The collections share one shape: a
 * hidden enumerator, a default Item member, Count, Enum and the owning session. Every object hands
 * back its session and root, so a script can climb back to the top from anything it holds.
 */
using System;
using System.ComponentModel;
using System.Runtime.InteropServices;

namespace ValreVo
{
    /// <summary>
    /// Collection of reference axes for one design session, reached through
    /// IADDesignSession.DesignAxes. The interface is dual, so late-bound clients call through
    /// IDispatch by DispId and early-bound clients call through the vtable in declaration order.
    /// Reordering or renumbering members breaks compiled clients.
    /// </summary>
    [Description("IADDesignAxes interface")]
    [ComVisible(true)]
    [Guid("DFE9F38A-A24E-4194-B23F-146D285F6EE5")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IADDesignAxes
    {
        /// <summary>
        /// DispId -4 is the standard COM enumerator identifier, which is what lets For Each loops
        /// in scripting clients walk the collection.
        /// </summary>
        [DispId(-4)]
        [Description("Returns an enumerator for the collection")]
        System.Collections.IEnumerator GetEnumerator();
        /// <summary>
        /// DispId 0 makes Item the default member, so a late-bound client can write axes(1) instead
        /// of axes.Item(1). The index is a VARIANT, so the caller chooses its type.
        /// </summary>
        [DispId(0)]
        [Description("Given a numerical index into the collection, returns the corresponding design axis")]
        IADDesignAxis Item(object index);
        [DispId(1)]
        [Description("Returns the number of design axes in this collection")]
        int Count { get; }
        /// <summary>
        /// A second route to enumeration through an explicit DIEnum object, alongside the -4
        /// GetEnumerator member.
        /// </summary>
        [DispId(2)]
        [Description("Returns an enumerator for the collection")]
        DIEnum Enum { get; }
        [DispId(3)]
        [Description("Returns the design session for the collection")]
        IADDesignSession Session { get; }
        /// <summary>
        /// Each point is paired with the occurrence it lies in: pOccurrence1 goes with pPoint1 and
        /// pOccurrence2 with pPoint2, so crossing the pairs matches a point with the wrong
        /// occurrence. The points are marshaled as IDispatch, which is how one parameter takes
        /// either a design point or a vertex, and the caller must pass a COM-visible object. The
        /// name is optional and defaults to an empty string when omitted.
        /// </summary>
        [DispId(4)]
        [Description("Creates a design axis given two points/vertices")]
        IADDesignAxis CreateBy2Points([In] IADOccurrence pOccurrence1, [In, MarshalAs(UnmanagedType.IDispatch)] object pPoint1, [In] IADOccurrence pOccurrence2, [In, MarshalAs(UnmanagedType.IDispatch)] object pPoint2, [In, Optional, DefaultParameterValue("")] string name);
        /// <summary>
        /// Takes a typed IADFace rather than an IDispatch object, so only a face fits here; the
        /// occurrence locates that face within the design.
        /// </summary>
        [DispId(5)]
        [Description("Creates a design axis touching a cylindrical face")]
        IADDesignAxis CreateFromCylindricalFace([In] IADOccurrence pOccurrence, [In] IADFace pFace, [In, Optional, DefaultParameterValue("")] string name);
        /// <summary>
        /// Uses the same occurrence-and-object pairing as CreateBy2Points, but the inputs are
        /// planes or planar faces that must intersect, and the axis runs along their line of
        /// intersection.
        /// </summary>
        [DispId(6)]
        [Description("Creates a design axis from two intersecting design planes/faces")]
        IADDesignAxis CreateBy2Planes([In] IADOccurrence pOccurrence1, [In, MarshalAs(UnmanagedType.IDispatch)] object pPlane1, [In] IADOccurrence pOccurrence2, [In, MarshalAs(UnmanagedType.IDispatch)] object pPlane2, [In, Optional, DefaultParameterValue("")] string name);
    }

    /// <summary>
    /// Single reference axis returned by IADDesignAxes. It shares its member pattern with
    /// IADDesignPlane and IADDesignPoint: Type, Name, a creation-kind constant, Root, Session,
    /// geometry, Parameters, SourceObjects and Delete.
    /// </summary>
    [Description("IADDesignAxis interface")]
    [ComVisible(true)]
    [Guid("B4190F49-05D2-413a-BC68-6864B2437798")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IADDesignAxis
    {
        [DispId(1)]
        [Description("Returns a pre-defined constant that identifies the type of this object.")]
        ADObjectType Type { get; }
        [DispId(2)]
        [Description("Gets/sets this design axis's name.")]
        string Name { get; set; }
        /// <summary>
        /// Reports how the axis was constructed. This is separate from Type, which identifies the
        /// class of object.
        /// </summary>
        [DispId(3)]
        [Description("Returns a pre-defined constant that identifies how this design geometry was created.")]
        ADDesignGeometryType AxisType { get; }
        [DispId(4)]
        [Description("Returns the automation root")]
        IADRoot Root { get; }
        [DispId(5)]
        [Description("Returns the design session for the design axis.")]
        IADDesignSession Session { get; }
        /// <summary>
        /// Both results come back through out parameters typed as IADPoint, including the direction
        /// vector. Direction below offers the axis direction typed as IADVector instead.
        /// </summary>
        [DispId(6)]
        [Description("Outputs a point on the axis and a direction vector.")]
        void GetGeometry([Out] out IADPoint ppPoint1, [Out] out IADPoint ppVector);
        /// <summary>
        /// IADParameter objects tied to this axis; SourceObjects below lists proxies for the
        /// entities it was built from.
        /// </summary>
        [DispId(7)]
        [Description("Get a collection object containing IADParameter objects associated with this design geometry.")]
        IObjectCollector Parameters { get; }
        [DispId(8)]
        [Description("Get a collection object containing IADTargetProxy objects.")]
        IObjectCollector SourceObjects { get; }
        [DispId(9)]
        [Description("Deletes the design axis.")]
        void Delete();
        [DispId(10)]
        [Description("Returns the direction of the axis.")]
        IADVector Direction { get; }
    }

    /// <summary>
    /// Single reference plane with the same member pattern as IADDesignAxis, but it carries a
    /// normal instead of a direction and a three-corner outline instead of a point and vector.
    /// </summary>
    [Description("IADDesignPlane interface")]
    [ComVisible(true)]
    [Guid("B2435CEA-AF54-47ac-AE75-4119BBECB4C5")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IADDesignPlane
    {
        [DispId(1)]
        [Description("Returns a pre-defined constant that identifies the type of this object.")]
        ADObjectType Type { get; }
        [DispId(2)]
        [Description("Gets/sets this design plane's name")]
        string Name { get; set; }
        [DispId(3)]
        [Description("Returns a pre-defined constant that identifies how this design geometry was created")]
        ADDesignGeometryType PlaneType { get; }
        [DispId(4)]
        [Description("Returns the automation root")]
        IADRoot Root { get; }
        [DispId(5)]
        [Description("Returns the design session for the design plane")]
        IADDesignSession Session { get; }
        /// <summary>
        /// The three corners arrive through out parameters in the fixed order lower, upper,
        /// top-left, so callers must read them by position.
        /// </summary>
        [DispId(6)]
        [Description("Returns the lower, upper, and top left corner points for the plane")]
        void GetGeometry([Out] out IADPoint ppPoint1, [Out] out IADPoint ppPoint2, [Out] out IADPoint ppPoint3);
        [DispId(7)]
        [Description("Returns the plane normal")]
        IADVector Normal { get; }
        [DispId(8)]
        [Description("Get a collection object containing IADParameter objects associated with this design geometry")]
        IObjectCollector Parameters { get; }
        [DispId(9)]
        [Description("Get a collection object containing IADTargetProxy objects")]
        IObjectCollector SourceObjects { get; }
        [DispId(10)]
        [Description("Deletes the design plane")]
        void Delete();
    }

    /// <summary>
    /// Collection of reference planes for one design session, reached through
    /// IADDesignSession.DesignPlanes. It has the same enumerator, default Item, Count, Enum and
    /// Session members as the axis and point collections.
    /// </summary>
    [Description("IADDesignPlanes interface.")]
    [ComVisible(true)]
    [Guid("0357E5EB-7E85-4a90-B52F-99948809806E")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IADDesignPlanes
    {
        [DispId(-4)]
        [Description("Returns an enumerator for the collection.")]
        System.Collections.IEnumerator GetEnumerator();
        [DispId(0)]
        [Description("Given a numerical index into the collection, returns the corresponding design plane.")]
        IADDesignPlane Item(object index);
        [DispId(1)]
        [Description("Returns the number of design planes in this collection.")]
        int Count { get; }
        [DispId(2)]
        [Description("Returns an enumerator for the collection.")]
        DIEnum Enum { get; }
        [DispId(3)]
        [Description("Returns the design session for the collection.")]
        IADDesignSession Session { get; }
        /// <summary>
        /// Takes three occurrence-and-object pairs, matched by position. The objects are marshaled
        /// as IDispatch so points and vertices both fit. Three points determine a plane only when
        /// they are not collinear.
        /// </summary>
        [DispId(4)]
        [Description("Create design plane by three points/vertices.")]
        IADDesignPlane CreateBy3Points([In] IADOccurrence pOccurrence1, [In, MarshalAs(UnmanagedType.IDispatch)] object pPnt1, [In] IADOccurrence pOccurrence2, [In, MarshalAs(UnmanagedType.IDispatch)] object pPnt2, [In] IADOccurrence pOccurrence3, [In, MarshalAs(UnmanagedType.IDispatch)] object pPnt3, [In, Optional, DefaultParameterValue("")] string name);
        /// <summary>
        /// The offset is a VARIANT rather than a double, so the caller picks its type. Offsets of 5
        /// and -5 place planes the same distance from the source plane but on opposite sides of it.
        /// </summary>
        [DispId(5)]
        [Description("Create design plane by offsetting existing plane or planar face; offset can be negative.")]
        IADDesignPlane CreateAtOffsetToPlane([In] IADOccurrence pOcc, [In, MarshalAs(UnmanagedType.IDispatch)] object pPlaneObject, [In] object Offset, [In, Optional, DefaultParameterValue("")] string name);
        /// <summary>
        /// Needs two occurrence-and-object pairs: the plane or face the angle is measured from, and
        /// the axis or edge the new plane passes through. Angle is a VARIANT, like Offset above.
        /// </summary>
        [DispId(6)]
        [Description("Create design plane at an angle to existing plane/face and passing through an axis/edge.")]
        IADDesignPlane CreateAtAngleToPlane([In] IADOccurrence pPlaneOcc, [In, MarshalAs(UnmanagedType.IDispatch)] object pPlane, [In] IADOccurrence pAxisOcc, [In, MarshalAs(UnmanagedType.IDispatch)] object pAxis, [In] object Angle, [In, Optional, DefaultParameterValue("")] string name);
    }

    /// <summary>
    /// Single reference point. Unlike axes and planes, its geometry is a read-only Geometry
    /// property rather than a GetGeometry method with out parameters, because one IADPoint
    /// describes it fully.
    /// </summary>
    [Description("IADDesignPoint interface")]
    [ComVisible(true)]
    [Guid("4930ED59-E3ED-4c13-B5D5-38DDB76A5763")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IADDesignPoint
    {
        [DispId(1)]
        [Description("Returns a pre-defined constant that identifies the type of this object")]
        ADObjectType Type { get; }
        [DispId(2)]
        [Description("Gets/sets this design point's name")]
        string Name { get; set; }
        [DispId(3)]
        [Description("Returns a pre-defined constant that identifies how this design geometry was created")]
        ADDesignGeometryType PointType { get; }
        [DispId(4)]
        [Description("Returns the automation root")]
        IADRoot Root { get; }
        [DispId(5)]
        [Description("Returns the design session for the design point")]
        IADDesignSession Session { get; }
        [DispId(6)]
        [Description("Returns the point definition")]
        IADPoint Geometry { get; }
        [DispId(7)]
        [Description("Get a collection object containing IADParameter objects associated with this design geometry")]
        IObjectCollector Parameters { get; }
        [DispId(8)]
        [Description("Get a collection object containing IADTargetProxy objects")]
        IObjectCollector SourceObjects { get; }
        [DispId(9)]
        [Description("Deletes current design point")]
        void Delete();
    }

    /// <summary>
    /// Collection of reference points for one design session, reached through
    /// IADDesignSession.DesignPoints.
    /// </summary>
    [Description("IADDesignPoints interface")]
    [ComVisible(true)]
    [Guid("52DAABB5-628C-4fbf-A18A-36F3773FA935")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IADDesignPoints
    {
        [DispId(-4)]
        [Description("Returns an enumerator for the collection")]
        System.Collections.IEnumerator GetEnumerator();
        [DispId(0)]
        [Description("Given a numerical index into the collection, returns the corresponding design point")]
        IADDesignPoint Item(object index);
        [DispId(1)]
        [Description("Returns the number of design points in this collection")]
        int Count { get; }
        [DispId(2)]
        [Description("Returns an enumerator for the collection")]
        DIEnum Enum { get; }
        [DispId(3)]
        [Description("Returns the design session for the collection")]
        IADDesignSession Session { get; }
        /// <summary>
        /// Works from raw coordinates and is the only Create method in these collections that takes
        /// no occurrence. For example, (10, 0, 5) places the point directly at those values.
        /// </summary>
        [DispId(4)]
        [Description("Creates a design point given X, Y and Z coordinates")]
        IADDesignPoint CreatePoint([In] double XCoord, [In] double YCoord, [In] double ZCoord, [In, Optional, DefaultParameterValue("")] string name);
        /// <summary>
        /// Takes a typed IADEdge, so only an edge fits here, and the point lands at that edge's
        /// center; the rim of a round hole, for instance, yields the hole's center.
        /// </summary>
        [DispId(5)]
        [Description("Creates a design point at the center of a circular edge")]
        IADDesignPoint CreatePointFromCircularEdge([In] IADOccurrence pOccurrence, [In] IADEdge pEdge, [In, Optional, DefaultParameterValue("")] string name);
    }

    /// <summary>
    /// Reached from IADDesignSession.DesignProperties. The unit properties are read-only, while
    /// Density, Number and Description can be written. Further properties go through
    /// ExtendedDesignProperty, keyed by an ADExtendedDesignProperty identifier.
    /// </summary>
    [Description("IADDesignProperties interface")]
    [ComVisible(true)]
    [Guid("0098B123-ABE9-45b3-B9A7-A94838579F9D")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IADDesignProperties
    {
        [DispId(1)]
        [Description("Returns the model units of design")]
        ADUnits ModelUnits { get; }
        [DispId(2)]
        [Description("Returns the mass units of the design")]
        ADUnits MassUnits { get; }
        /// <summary>
        /// A bare double with no units of its own, so read it alongside MassUnits and ModelUnits
        /// before interpreting or writing it.
        /// </summary>
        [DispId(3)]
        [Description("Sets/Returns the Density of the design")]
        double Density { get; set; }
        [DispId(4)]
        [Description("Sets/Returns Part/Assembly Number")]
        string Number { get; set; }
        [DispId(5)]
        [Description("Sets/Returns Part/Assembly Description")]
        string Description { get; set; }
        [DispId(6)]
        [Description("Returns the Length units of design")]
        ADUnits LengthDisplayUnits { get; }
        [DispId(7)]
        [Description("Returns the Angle units of design")]
        ADUnits AngleDisplayUnits { get; }
        /// <summary>
        /// Reading and writing are two overloads of one name rather than a property, told apart by
        /// the extra value argument. Values travel as VARIANTs, so the caller must supply a type
        /// that suits the chosen identifier.
        /// </summary>
        [DispId(8)]
        [Description("Returns the design property for the input property identifier")]
        object ExtendedDesignProperty([In] ADExtendedDesignProperty propertyID);
        [Description("Sets the design property for the input property identifier")]
        void ExtendedDesignProperty([In] ADExtendedDesignProperty propertyID, [In] object propertyValue);
    }

    /// <summary>
    /// Reached from IADDesignSession.SelectionFilter. Solids and surfaces take an
    /// ADSelectionFilterOption, which allows more than on or off. Every other category is a plain
    /// flag, where true makes that kind of entity selectable.
    /// </summary>
    [Description("IADDesignSelectionFilter interface")]
    [ComVisible(true)]
    [Guid("9190EF5B-4110-46ab-9F52-9FC1BB350C5C")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IADDesignSelectionFilter
    {
        [DispId(1)]
        [Description("Gets/sets the current selection filter setting for Solids.")]
        ADSelectionFilterOption Solid { get; set; }
        [DispId(2)]
        [Description("Gets/sets the current selection filter setting for Surfaces.")]
        ADSelectionFilterOption Surface { get; set; }
        [DispId(3)]
        [Description("If true, reference planes are selectable.")]
        bool Planes { get; set; }
        [DispId(4)]
        [Description("If true, reference axes are selectable.")]
        bool Axes { get; set; }
        [DispId(5)]
        [Description("If true, reference points are selectable.")]
        bool Points { get; set; }
        [DispId(6)]
        [Description("If true, 2D sketches are selectable.")]
        bool Sketches2D { get; set; }
        [DispId(7)]
        [Description("If true, 3D sketches are selectable.")]
        bool Sketches3D { get; set; }
        [DispId(8)]
        [Description("If true, dimensions are selectable.")]
        bool Dimensions { get; set; }
        [DispId(9)]
        [Description("If true, annotations are selectable.")]
        bool Annotations { get; set; }
        [DispId(10)]
        [Description("If true, redlines are selectable.")]
        bool Redlines { get; set; }
    }

    /// <summary>
    /// Extends IADSession with export, regeneration, the reference-geometry collections, design
    /// properties, view state and the selection filter. Each export method takes a target file
    /// path, and the three STEP exports are separate methods, one per schema variant.
    /// </summary>
    [Description("IADDesignSession interface")]
    [ComVisible(true)]
    [Guid("591B330B-4AF7-4dc5-B7CA-E68E6CBE12E8")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IADDesignSession : IADSession
    {
        [DispId(1)]
        [Description("Exports the design session as an Renvonix STEP file at the specified filepath")]
        void ExportSTEP([In] string fileName);
        [DispId(2)]
        [Description("Exports the design session as ISO AP203 STEP file at the specified filepath")]
        void ExportAP203([In] string fileName);
        [DispId(3)]
        [Description("Exports the design session as ISO AP214 STEP file at the specified filepath")]
        void ExportAP214([In] string fileName);
        [DispId(4)]
        [Description("Exports the design session as an IGES file at the specified filepath")]
        void ExportIGES([In] string fileName);
        /// <summary>
        /// The int version selects which SAT format version is written. ExportSAT2 adds a flag for
        /// saving color attributes.
        /// </summary>
        [DispId(5)]
        [Description("Exports the design session as an ACIS SAT file at the specified filepath")]
        void ExportSAT([In] string fileName, [In] int version);
        /// <summary>
        /// Takes explicit tessellation limits: maximum cell size, normal deviation and surface
        /// deviation. Smaller limits give finer meshes and larger files. ExportSTL2 instead takes
        /// these limits from the user's STL preferences.
        /// </summary>
        [DispId(6)]
        [Description("Exports the design session as an STL file at the specified filepath")]
        void ExportSTL([In] string fileName, [In] double maxCellSize, [In] double normalDeviation, [In] double surfaceDeviation);
        [DispId(7)]
        [Description("Export the bill of materials as a .csv file at the specified path. This is an obsolete method.")]
        void ExportBOM([In] string fileName);
        /// <summary>
        /// The flag chooses a deep or a normal regeneration; read HasErrors afterwards to learn
        /// whether the design ended in an error state.
        /// </summary>
        [DispId(8)]
        [Description("Regenerate all the features of the design in this session")]
        void RegenerateDesign([In] bool deepRegenerate);
        [DispId(9)]
        [Description("Returns the design properties of the design")]
        IADDesignProperties DesignProperties { get; }
        [DispId(10)]
        [Description("Returns true if the design has errors")]
        bool HasErrors { get; }
        [DispId(11)]
        [Description("Exports the design session as an STL file at the specified filepath using the user's STL preferences")]
        void ExportSTL2([In] string fileName);
        [DispId(12)]
        [Description("Exports the design as an ACIS SAT file at the specified filepath")]
        void ExportSAT2([In] string fileName, [In] int version, [In] bool saveColorAttribute);
        [DispId(13)]
        [Description("Returns a collection of design points for this session")]
        IADDesignPoints DesignPoints { get; }
        [DispId(14)]
        [Description("Returns a collection of design axes for this session")]
        IADDesignAxes DesignAxes { get; }
        [DispId(15)]
        [Description("Returns a collection of design planes for this session")]
        IADDesignPlanes DesignPlanes { get; }
        /// <summary>
        /// A method rather than a property because it needs an ADAccuracySetting, which sets the
        /// accuracy of the returned values.
        /// </summary>
        [DispId(16)]
        [Description("Returns the physical properties of this design")]
        IADPhysicalProperties PhysicalProperties([In] ADAccuracySetting accuracy);
        [DispId(17)]
        [Description("Returns view transformation of this design session")]
        IADTransformation ViewTransform { get; }
        [DispId(18)]
        [Description("Returns Model tolerance")]
        double ModelTolerance { get; }
        /// <summary>
        /// Settable: assigning one of the entries from Configurations makes it the session's active
        /// configuration.
        /// </summary>
        [DispId(19)]
        [Description("Gets/sets the Active Configuration for this design session")]
        IADConfiguration ActiveConfiguration { get; set; }
        [DispId(20)]
        [Description("Returns collection of configurations present in this design session")]
        IADConfigurations Configurations { get; }
        [DispId(21)]
        [Description("Gets all the saved views for this session")]
        IADSavedViews SavedViews { get; }
        /// <summary>
        /// Both points are passed by reference as In and Out. The caller supplies two variables and
        /// reads the upper-left and bottom-right screen corners from them after the call, and the
        /// callee may replace the objects they refer to.
        /// </summary>
        [DispId(22)]
        [Description("Returns view extents of this design session, in screen co-ordinates")]
        void ViewExtents([In, Out] ref IAD2DPoint pUpperLeft, [In, Out] ref IAD2DPoint pBottomRight);
        [DispId(23)]
        [Description("Returns true if design has a current active section view.")]
        bool IsSectioning { get; }
        [DispId(24)]
        [Description("Returns IADIGESOptions containing the currently selected IGES options.")]
        IADIGESOptions IGESOptions { get; }
        [DispId(25)]
        [Description("Returns an IADPoint with the current location of the camera in this design session")]
        IADPoint CameraPosition { get; }
        /// <summary>
        /// A read-only int: the facet setting can be inspected here but not changed through this
        /// interface.
        /// </summary>
        [DispId(26)]
        [Description("Gets the current display setting for the minimal circular facets option of the design.")]
        int CircularFacets { get; }
        [DispId(27)]
        [Description("Returns true if the design is in perspective view mode, rather than orthogonal.")]
        bool IsPerspective { get; }
        [DispId(28)]
        [Description("Gets the interface to this design session's selection filter.")]
        IADDesignSelectionFilter SelectionFilter { get; }
    }

    /// <summary>
    /// A surface body. Unlike the reference geometry above, its Session is an IADPartSession. It
    /// exposes its topology through Faces, Edges and Vertices, plus a settable local Transform.
    /// </summary>
    [Description("IADDesignSurface interface")]
    [ComVisible(true)]
    [Guid("709B53A8-BAA4-4f0d-8213-8FD1FF85DD92")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IADDesignSurface
    {
        [DispId(1)]
        [Description("Returns a pre-defined constant that identifies the type of this object")]
        ADObjectType Type { get; }
        [DispId(2)]
        [Description("Gets/sets the name of this design surface")]
        string Name { get; set; }
        [DispId(3)]
        [Description("Returns the automation root")]
        IADRoot Root { get; }
        [DispId(4)]
        [Description("Returns the part session for the design surface")]
        IADPartSession Session { get; }
        [DispId(5)]
        [Description("Deletes the design surface")]
        void Delete();
        [DispId(6)]
        [Description("Get all faces in this surface")]
        IADFaces Faces { get; }
        [DispId(7)]
        [Description("Get all edges in this surface")]
        IADEdges Edges { get; }
        [DispId(8)]
        [Description("Get all vertices in this surface")]
        IADVertices Vertices { get; }
        /// <summary>
        /// The setter takes a whole IADTransformation, so a script replaces the surface's local
        /// transformation in one assignment rather than editing its components.
        /// </summary>
        [DispId(9)]
        [Description("Sets/Returns the local transformation of this Surface")]
        IADTransformation Transform { get; set; }
    }

    /// <summary>
    /// Collection of design surfaces in a part session, with the usual enumerator, default Item,
    /// Count and Enum members, plus import from a file.
    /// </summary>
    [Description("IADDesignSurfaces interface")]
    [ComVisible(true)]
    [Guid("0B7191E7-2B8F-4f34-8B9E-4F483DB8A8FC")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IADDesignSurfaces
    {
        [DispId(-4)]
        [Description("Returns an enumerator for the collection")]
        System.Collections.IEnumerator GetEnumerator();
        [DispId(0)]
        [Description("Given a numerical index into the collection, returns the corresponding design surface")]
        IADDesignSurface Item(object index);
        [DispId(1)]
        [Description("Returns the number of design surfaces in this collection")]
        int Count { get; }
        [DispId(2)]
        [Description("Returns an enumerator for the collection")]
        DIEnum Enum { get; }
        [DispId(3)]
        [Description("Returns the part session for the collection")]
        IADPartSession Session { get; }
        /// <summary>
        /// One call can add several surfaces, so the result is an IObjectCollector rather than a
        /// single surface. When overridingUnit is omitted, it defaults to ADUnits.AD_UNITLESS.
        /// </summary>
        [DispId(4)]
        [Description("Insert Surface(s) from the given file")]
        IObjectCollector InsertFromFile([In] string fileName, [In] ADFaceProcessingType faceProcessingType, [In] bool healOption, [In] bool makeTolerantOption, [In, Optional, DefaultParameterValue(ADUnits.AD_UNITLESS)] ADUnits overridingUnit);
    }

    /// <summary>
    /// A dimension in a part session. Its value is reached through Parameter, and DimensionType
    /// tells its kind apart.
    /// </summary>
    [Description("IADDimension interface")]
    [ComVisible(true)]
    [Guid("FE5C1BBB-3725-422e-9F10-DFBB03D72334")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IADDimension
    {
        [DispId(1)]
        [Description("Returns parameter associated with this dimension")]
        IADParameter Parameter { get; }
        [DispId(2)]
        [Description("Get the object type")]
        ADObjectType Type { get; }
        [DispId(3)]
        [Description("Returns the dimension type (Radial/Linear/Diametric)")]
        ADDimensionType DimensionType { get; }
        [DispId(4)]
        [Description("Returns the automation root")]
        IADRoot Root { get; }
        [DispId(5)]
        [Description("Returns the part session for the collection")]
        IADPartSession Session { get; }
    }
}
