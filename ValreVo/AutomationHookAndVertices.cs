/*
 * Declares the COM contracts an outside program uses to drive the design application. One callback
 * interface is IDispatch-only: the application calls it to report startup, shutdown, session and
 * model-load events. Dual interfaces cover vectors, vertices, chamfer features, sketch analysis,
 * decomposed transforms, collections and flag selectors. IAutomationHook starts a client session
 * and hands back the automation root as a plain IDispatch object. The collection interfaces share
 * one shape: an enumerator at DispId -4, an indexer at DispId 0, a Count and a DIEnum. StdError
 * lists the HRESULT values these calls can fail with.
 */
using System;
using System.ComponentModel;
using System.Runtime.InteropServices;

namespace ValreVo
{
    /// <summary>
    /// This is a pure dispinterface, so the application reaches a client sink only through
    /// IDispatch::Invoke by DispId. A sink must keep every DispId exactly as declared: renaming a
    /// method does no harm, but changing a number stops that event from reaching its handler.
    /// </summary>
    [Guid("EF769FEC-39E1-4be2-ABDC-150FF4273A8D"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComVisible(true)]
    [Description("Automation event callback dispinterface for Renvonix Design")]
    public interface _IADEventsCallback
    {
        [DispId(1)]
        [Description("Event notifying that Renvonix Design has been initialized")]
        void OnInitialize();
        [DispId(2)]
        [Description("Event notifying that Renvonix Design has been terminated")]
        void OnTerminate();
        [DispId(3)]
        [Description("Event notifying that a new top level session has been opened")]
        void OnSessionOpen([In] IADSession pSession);
        [DispId(4)]
        [Description("Event notifying that a session has been closed")]
        void OnSessionClose([In] IADSession pSession);
        [DispId(5)]
        [Description("Event notifying that a session has been modified")]
        void OnSessionChange(
            [In] IADSession pSession,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_DISPATCH)] ref Array pModifiedItems,
            [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_INT)] ref Array changeType);
        [DispId(6)]
        [Description("Event notifying that a model is completely loaded")]
        void OnModelLoadComplete([In] IADSession pSession);
    }

    /// <summary>
    /// As a dual interface, early-bound clients call members by vtable slot in declaration order
    /// and script clients call them by DispId. Reordering or inserting members breaks the first
    /// group, and renumbering DispIds breaks the second.
    /// </summary>
    [Guid("8BEE896D-B026-4840-AC65-B98B1405E1C5"), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [ComVisible(true)]
    [Description("IADVector interface")]
    public interface IADVector
    {
        [DispId(1)]
        double X { [Description("Gets the X direction component")] get; }
        [DispId(2)]
        double Y { [Description("Gets the Y direction component")] get; }
        [DispId(3)]
        double Z { [Description("Gets the Z direction component")] get; }
        [DispId(4)]
        [Description("Returns whether this vector is equal to the given vector")]
        bool IsEqualTo(IADVector pVector);
        [DispId(5)]
        [Description("Returns the normalized vector. This vector remains unchanged.")]
        IADVector Normalize();
        [DispId(6)]
        double Length { [Description("Returns the length of the vector")] get; }
    }

    [Guid("19C4A0D3-DA39-476a-A48C-4C0CC5EA9AE4"), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [ComVisible(true)]
    [Description("IADVertex interface")]
    public interface IADVertex
    {
        [DispId(1)]
        ADObjectType Type { [Description("Returns a pre-defined constant that identifies the type of this object")] get; }
        [DispId(2)]
        ADTopologyType TopologyType { [Description("Returns a pre-defined constant that identifies the topology type of this object")] get; }
        /// <summary>
        /// DispId 3 is not used in this interface; dispatch ids need only be unique, not
        /// contiguous.
        /// </summary>
        [DispId(4)]
        IADPartSession Part { [Description("Get the part session owning the vertex")] get; }
        [DispId(5)]
        IADBody Body { [Description("Get owning body")] get; }
        [DispId(6)]
        IADEdges Edges { [Description("Get all Edges incident on this vertex")] get; }
        [DispId(7)]
        IADFaces Faces { [Description("Get all Faces incident on this vertex")] get; }
        [DispId(8)]
        IADPoint Point { [Description("Get the point corresonding to the vertex")] get; }
        [DispId(9)]
        Array Key
        {
            // The key comes back as a SAFEARRAY of unsigned bytes, which the marshaler turns into
            // a System.Array of Byte. Array equality is by reference, so two keys must be compared
            // element by element.
            [Description("Gets the Persistent Key property of this Vertex")]
            [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)]
            get;
        }
    }

    [Guid("289DEC28-BC19-4589-AB45-2E681E8C5EAD"), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [ComVisible(true)]
    [Description("IADVertexChamferFeature interface")]
    public interface IADVertexChamferFeature : IADPartFeature
    {
        /// <summary>
        /// Vertices is typed as the general IObjectCollector rather than IADVertices. Its Item
        /// returns untyped IDispatch objects that the caller casts to IADVertex.
        /// </summary>
        [DispId(1)]
        IObjectCollector Vertices { [Description("Returns the vertices selected for Chamfer. Note that any Vertex consumed by either this feature or any other subsequent feature will not be available.")] get; }
        [DispId(2)]
        IADParameter Distance1 { [Description("Returns the distance from selected vertex to first edge")] get; }
        [DispId(3)]
        IADParameter Distance2 { [Description("Returns the distance from selected vertex to second edge")] get; }
        [DispId(4)]
        IADParameter Distance3 { [Description("Returns the distance from selected vertex to third edge")] get; }
    }

    /// <summary>
    /// Unlike IObjectCollector, this collection offers no Add, Remove or Clear, so callers can only
    /// read it.
    /// </summary>
    [Guid("83FD7BE3-8257-409d-AB3A-F53018AC7009"), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [ComVisible(true)]
    [Description("IADVertices interface")]
    public interface IADVertices
    {
        /// <summary>
        /// DispId -4 is DISPID_NEWENUM, which For Each in script and foreach over the runtime
        /// wrapper use to get an enumerator.
        /// </summary>
        [DispId(-4)]
        [Description("Returns an enumerator for the collection")]
        System.Collections.IEnumerator GetEnumerator();
        /// <summary>
        /// DispId 0 is DISPID_VALUE, the default member, so a script can write vertices(i) instead
        /// of vertices.Item(i).
        /// </summary>
        [DispId(0)]
        [Description("Given a numerical index into the collection, returns the corresponding Vertex")]
        IADVertex Item(int index);
        [DispId(1)]
        int Count { [Description("Returns the number of Vertices in this collection")] get; }
        /// <summary>
        /// DIEnum is a second enumeration route, separate from the IEnumerator above; both walk the
        /// same collection.
        /// </summary>
        [DispId(2)]
        DIEnum Enum { [Description("Returns an enumerator for the collection")] get; }
        [DispId(3)]
        IADPartSession Session { [Description("Returns the part session for the collection")] get; }
    }

    /// <summary>
    /// Every property returns an IObjectCollector, so the element type is not fixed by the
    /// signature. A caller learns it from the collector's ObjectType or by casting each IDispatch
    /// element.
    /// </summary>
    [Guid("0F0DEAE9-4E23-4ac5-9EB4-009B5267BD0C"), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [ComVisible(true)]
    [Description("IAnalyzedSketchData interface")]
    public interface IAnalyzedSketchData
    {
        [DispId(1)]
        IObjectCollector DisjointEnds { [Description("Returns IObjectCollector of ISketchFigureDisjointEnd")] get; }
        [DispId(2)]
        IObjectCollector OpenLoops { [Description("Returns IObjectCollector of ISketchFigureOpenLoops")] get; }
        [DispId(3)]
        IObjectCollector OverLaps { [Description("Returns IObjectCollector of ISketchFigureIntersection")] get; }
        [DispId(4)]
        IObjectCollector Intersections { [Description("Returns IObjectCollector of ISketchFigureOverlap")] get; }
        [DispId(5)]
        IObjectCollector DegenerateFigures { [Description("Returns IObjectCollector of ISketchDegenerateFigure")] get; }
    }

    [Guid("424539A8-7014-4174-B0BF-F5EE5BB71DF5"), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [ComVisible(true)]
    [Description("IAutomationHook interface")]
    public interface IAutomationHook
    {
        /// <summary>
        /// The root is marshaled as bare IDispatch, so .NET callers either use late binding or cast
        /// it to a known interface.
        /// </summary>
        [DispId(1)]
        object Root
        {
            [Description("Returns the automation root")]
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }
        /// <summary>
        /// The strings marshal as BSTR and the bool as VARIANT_BOOL. The last parameter is named
        /// unused, and nothing in the signature gives it a meaning.
        /// </summary>
        [DispId(2)]
        [Description("Initiates a new Renvonix Design Automation client")]
        void Initialize(
            [In] string serverURL, 
            [In] string loginID, 
            [In] string passwd, 
            [In] bool disableSecureMode, 
            [In] int unused);
        /// <summary>
        /// Takes the same five arguments in the same order as Initialize, so callers can switch
        /// between the two without changing their argument list.
        /// </summary>
        [DispId(3)]
        [Description("Initiates a new Debug client")]
        void InitializeDebug(
            [In] string serverURL, 
            [In] string loginID, 
            [In] string passwd, 
            [In] bool disableSecureMode, 
            [In] int unused);
    }

    /// <summary>
    /// Splits one transform into per-axis scale, shear and translation. The rotation is offered two
    /// ways: as three per-axis angles, and as a single axis (RotateVector) with an angle
    /// (RotateAngle). All members are read-only.
    /// </summary>
    [Guid("2ED34425-032B-4708-B5FC-409FAEAFC5A5"), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [ComVisible(true)]
    [Description("IDecomposedTransformData interface")]
    public interface IDecomposedTransformData
    {
        [DispId(1)]
        double ScaleX { [Description("Returns the scale component of the decomposed transform in X direction")] get; }
        [DispId(2)]
        double ScaleY { [Description("Returns the scale component of the decomposed transform in Y direction")] get; }
        [DispId(3)]
        double ScaleZ { [Description("Returns the scale component of the decomposed transform in Z direction")] get; }
        [DispId(4)]
        double ShearXY { [Description("Returns the shearXY component of the decomposed transform")] get; }
        [DispId(5)]
        double ShearYZ { [Description("Returns the shearYZ component of the decomposed transform")] get; }
        [DispId(6)]
        double ShearZX { [Description("Returns the shearZX component of the decomposed transform")] get; }
        [DispId(7)]
        double TranslateX { [Description("Returns the translate component of the decomposed transform in the X direction")] get; }
        [DispId(8)]
        double TranslateY { [Description("Returns the translate component of the decomposed transform in the Y direction")] get; }
        [DispId(9)]
        double TranslateZ { [Description("Returns the translate component of the decomposed transform in the Z direction")] get; }
        /// <summary>
        /// Angles are in radians, so a quarter turn reads as about 1.5708, not 90.
        /// </summary>
        [DispId(10)]
        double RotateX { [Description("Returns the rotation angle component in radians about the X-axis for the decomposed transform")] get; }
        [DispId(11)]
        double RotateY { [Description("Returns the rotation angle component in radians about the Y-axis for the decomposed transform")] get; }
        [DispId(12)]
        double RotateZ { [Description("Returns the rotation angle component in radians about the Z-axis for the decomposed transform")] get; }
        [DispId(13)]
        IADVector RotateVector { [Description("Returns the vector around which the rotation component was decomposed for the transform")] get; }
        [DispId(14)]
        double RotateAngle { [Description("Returns the rotation angle component in radians about the rotation vector for the decomposed transform")] get; }
    }

    /// <summary>
    /// Each flag is independent. A client sets true only for the kinds of change it wants to hear
    /// about and leaves the rest false.
    /// </summary>
    [Guid("47230325-D233-4e28-930A-A54D23DB0673"), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [ComVisible(true)]
    [Description("INotificationSelector interface")]
    public interface INotificationSelector
    {
        /// <summary>
        /// These members carry no DispId, so their dispatch ids are assigned by the interop layer
        /// rather than fixed here. Late-bound callers should resolve them by name.
        /// </summary>
        bool Write { [Description("Sets/resets flag indicating whether to receive notification upon edit")] get; set; }
        bool Delete { [Description("Sets/resets flag indicating whether to receive notification upon delete")] get; set; }
        bool CheckOut { [Description("Sets/resets flag indicating whether to receive notification upon check-out")] get; set; }
        bool CheckIn { [Description("Sets/resets flag indicating whether to receive notification upon check-in")] get; set; }
        bool Administrate { [Description("Sets/resets flag indicating whether to receive notification upon administrative changes")] get; set; }
    }

    /// <summary>
    /// Unlike the typed collections, this one is writable through Add, Remove and Clear, and it
    /// holds any IDispatch object; ObjectType reports what it contains.
    /// </summary>
    [Guid("CE2229D4-8E53-40ee-AD40-6932E966138A"), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [ComVisible(true)]
    [Description("IObjectCollector interface")]
    public interface IObjectCollector
    {
        [DispId(-4)]
        [Description("Returns an enumerator for the collection")]
        System.Collections.IEnumerator GetEnumerator();
        [DispId(0)]
        [Description("Given an index into the collection, returns the corresponding element")]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object Item(object index);
        /// <summary>
        /// Item takes its index as object, which marshals as a VARIANT, so a caller may pass a
        /// number or another value; which kinds are accepted is up to the implementation.
        /// </summary>
        [DispId(1)]
        int Count { [Description("Returns the number of objects in this collection")] get; }
        [DispId(2)]
        DIEnum Enum { [Description("Returns an enumerator for the collection")] get; }
        /// <summary>
        /// ObjectType, Add, Remove and Clear have no explicit DispId, so script callers should bind
        /// them by name, not by a fixed id.
        /// </summary>
        ADObjectType ObjectType { [Description("Returns the type of the objects in the collection")] get; }
        [Description("Adds an object to the collection")]
        void Add([In, MarshalAs(UnmanagedType.IDispatch)] object pObject);
        [Description("Removes an object from the collection")]
        void Remove([In] object index);
        [Description("Removes all objects from the collection")]
        void Clear();
    }

    /// <summary>
    /// These are access-right flags, each read and set on its own. Only Administrate's getter
    /// carries an explicit DispId; the rest get ids from the interop layer.
    /// </summary>
    [Guid("D7C6116A-A81F-439e-B280-CE5DC2835500"), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [ComVisible(true)]
    [Description("IPermissionSelector interface")]
    public interface IPermissionSelector
    {
        bool Read { [Description("Sets/resets flag indicating right to read")] get; set; }
        bool Write { [Description("Sets/resets flag indicating right to edit")] get; set; }
        bool Delete { [Description("Sets/resets flag indicating right to delete")] get; set; }
        bool ViewOnly { [Description("Sets/resets flag indicating right to check-in and check-out. This property is obsolete.")] get; set; }
        bool Administrate { [DispId(10)][Description("Sets/resets flag indicating right to administrate")] get; set; }
    }

    /// <summary>
    /// HRESULT values: the high bit marks failure, so every member is negative as an int. A .NET
    /// caller sees most of them as a COMException whose HResult equals the value. The runtime maps
    /// some to specific exception types instead: E_OUTOFMEMORY to OutOfMemoryException,
    /// E_INVALIDARG to ArgumentException, E_NOTIMPL to NotImplementedException, E_ACCESSDENIED to
    /// UnauthorizedAccessException and E_POINTER to NullReferenceException.
    /// </summary>
    public enum StdError : int
    {
        [Description("Unexpected failure")]
        STD_E_UNEXPECTED = unchecked((int)0x8000FFFF),
        [Description("Not implemented")]
        STD_E_NOTIMPL = unchecked((int)0x80004001),
        [Description("Ran out of memory")]
        STD_E_OUTOFMEMORY = unchecked((int)0x8007000E),
        [Description("One or more arguments are invalid")]
        STD_E_INVALIDARG = unchecked((int)0x80070057),
        [Description("Operation aborted")]
        STD_E_ABORT = unchecked((int)0x80004004),
        [Description("Unspecified error")]
        STD_E_FAIL = unchecked((int)0x80004005),
        [Description("General access denied error")]
        STD_E_ACCESSDENIED = unchecked((int)0x80070005),
        /// <summary>
        /// The STD_DISP_E members match the DISP_E codes that IDispatch::Invoke returns when a
        /// late-bound call has a bad name, argument type, count or index.
        /// </summary>
        [Description("Type mismatch")]
        STD_DISP_E_TYPEMISMATCH = unchecked((int)0x80020005),
        [Description("Unknown name")]
        STD_DISP_E_UNKNOWNNAME = unchecked((int)0x80020006),
        [Description("Exception occurred")]
        STD_DISP_E_EXCEPTION = unchecked((int)0x80020009),
        [Description("Out of present range")]
        STD_DISP_E_OVERFLOW = unchecked((int)0x8002000A),
        [Description("Invalid index")]
        STD_DISP_E_BADINDEX = unchecked((int)0x8002000B),
        [Description("Invalid number of parameters")]
        STD_DISP_E_BADPARAMCOUNT = unchecked((int)0x8002000E),
        [Description("Parameter not optional")]
        STD_DISP_E_PARAMNOTOPTIONAL = unchecked((int)0x8002000F),
        [Description("Invalid Pointer")]
        STD_E_POINTER = unchecked((int)0x80004003)
    }
}
