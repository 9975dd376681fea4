/*
 * Declares the COM-visible dual interfaces through which automation clients read part features
 * (holes, lofts, offset faces), curve and topology data (lines, loops, lumps), and assembly data
 * (interferences, mates, occurrences). They also let clients set IGES export flags and edit
 * parameters. Each interface has a fixed Guid and each member a fixed DispId, so script callers
 * bind by dispatch id while compiled callers bind by vtable slot. Collections follow one shape:
 * GetEnumerator at DispId -4, Item at DispId 0, then Count and an Enum property. Objects link to
 * each other: occurrences lead to parents, children, roots and sessions, and loops and lumps lead
 * to their owning body and part session.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;
using System.ComponentModel;
using System.Collections;
using Microsoft.Win32;

namespace ValreVo{

	/// <summary>
	/// Because the interface is dual, a client can reach members through IDispatch by DispId or
	/// through the vtable in declaration order. Changing a Guid, a DispId or the order of members
	/// breaks clients already built against them. Every hole property here is read-only and adds to
	/// what IADPartFeature provides.
	/// </summary>
	[ComVisible(true), Guid("ECB50B1A-AE2D-4b96-AB8D-7A579DC4AD9A"),
	InterfaceType(ComInterfaceType.InterfaceIsDual) ,
	Description("IADHoleFeature interface" )]
	public interface IADHoleFeature : ValreVo.IADPartFeature {

		[DispId(1)]
		ValreVo.ADHoleType HoleType { [Description("Returns the type of hole(s), e.g. \"Counter Bored Hole\".")] get; }

		[DispId(2)]
		ValreVo.ADHoleDepthCondition DepthConditionType { [Description("Returns the type of depth condition for hole(s), e.g. \"Through All\"")] get; }

		/// <summary>
		/// Marshalled as IDispatch, so a .NET caller receives a plain object. It must test that
		/// object against IADFace or IADDesignPlane, for example with the as operator, before using
		/// face or plane members.
		/// </summary>
		[DispId(3)]
		object  StartPlane { [Description("Returns the starting plane for all holes in this feature. This plane could be an IADFace or IADDesignPlane.")] [return: MarshalAs(UnmanagedType.IDispatch)] get; }

		[DispId(4)]
		int NumberOfHoles { [Description("Returns total number of holes in this feature")] get; }

		/// <summary>
		/// The SafeArray is typed VT_DISPATCH, so the .NET side gets a System.Array whose elements
		/// are objects. Each element is cast to IADPoint one at a time, rather than casting the
		/// whole array to IADPoint[].
		/// </summary>
		[DispId(5)]
		System.Array StartPoints { [Description("Returns the collection of IADPoint for starting points for all the holes in this feature. These starting points are on the start plane.")] [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_DISPATCH)] get; }

		/// <summary>
		/// None of the dimension getters from here down take a hole index, so every hole in a
		/// multi-hole feature is described by one shared set of values.
		/// </summary>
		[DispId(7)]
		double  Diameter { [Description("Returns the normal diameter of hole(s)")] get; }

		[DispId(8)]
		double  Depth { [Description("Returns the blind depth of hole(s). Valid only for blind hole(s).")] get; }

		[DispId(9)]
		double  CounterBoreDiameter { [Description("Returns the counter bore diameter of hole(s)")] get; }

		[DispId(10)]
		double  CounterBoreDepth { [Description("Returns the counter bore depth of hole(s)")] get; }

		[DispId(11)]
		double  DrillAngle { [Description("Returns the drill angle of hole(s)")] get; }

		[DispId(12)]
		double  CounterDrillDiameter { [Description("Returns the counter drill diameter of hole(s)")] get; }

		[DispId(13)]
		double  CounterDrillDepth { [Description("Returns the counter drill depth of hole(s)")] get; }

		[DispId(14)]
		double  CounterDrillAngle { [Description("Returns the counter drill angle of hole(s)")] get; }

		[DispId(15)]
		double  CounterSinkDiameter { [Description("Returns the counter sink diameter of hole(s)")] get; }

		[DispId(16)]
		double  CounterSinkAngle { [Description("Returns the counter sink angle of hole(s)")] get; }

		[DispId(17)]
		double  MajorDiameter { [Description("Returns the major diameter of hole(s)")] get; }

		[DispId(18)]
		double  MinorDiameter { [Description("Returns the minor diameter of hole(s)")] get; }

		/// <summary>
		/// Typed as IADFace, unlike StartPlane, so no runtime type test is needed before using the
		/// result.
		/// </summary>
		[DispId(19)]
		ValreVo.IADFace  LimitingGeometry { [Description("Returns the limiting face for the \"To Limit Geometry\" type hole(s)")] get; }

		[DispId(20)]
		double  OffsetFromLimitingGeometry { [Description("Returns the offset distance from limiting face for the \"To Limit Geometry\" type hole(s)" )] get; }

		/// <summary>
		/// Read HasThread before TappedThread, since the thread info is tied to threaded holes.
		/// </summary>
		[DispId(21)]
		bool  HasThread { [Description("Returns true if the hole feature has threads")] get; }

		[DispId(22)]
		ValreVo.IADTappedThreadInfo  TappedThread { [Description("Returns IADTappedThreadInfo containing the hole’s thread information if the hole feature has threads")] get; }

		[DispId(23)]
		ValreVo.IADSketch  Sketch { [Description("Returns the sketch used to create hole(s)")] get; }
	}

	/// <summary>
	/// Every member here has both a getter and a setter, so this interface carries writable export
	/// settings rather than model data. There are eight boolean flags, and Units and EOLLength are
	/// the only non-boolean settings.
	/// </summary>
	[ComVisible(true), Guid("F0F76EB3-4904-4e7a-8E15-B13D7BCB572C"),
	InterfaceType(ComInterfaceType.InterfaceIsDual) ,
	Description("IADIGESOptions interface" )]
	public interface IADIGESOptions
	{
		[DispId(1)]
		bool  IsMSBO { [Description("Gets/sets the flag indicating if the MSBO IGES option is enabled" )] get; set; }

		[DispId(2)]
		bool  IsAutoCAD { [Description("Gets/sets the flag indicating if the AutoCAD IGES option is enabled" )] get; set; }

		[DispId(3)]
		bool  IsJAMA { [Description("Gets/sets the flag indicating if the JAMA IGES option is enabled" )] get; set; }

		[DispId(4)]
		bool  HasWireAsCopiousData { [Description("Gets/sets the flag indicating if the \"Wire as Copious data\" IGES option is enabled" )] get; set; }

		[DispId(5)]
		bool  HasTrimmedCurves { [Description("Gets/sets the flag indicating if the \"Trimmed Curves\" IGES option is enabled" )] get; set; }

		[DispId(6)]
		bool  HasTrimSurfacesAsNURBS { [Description("Gets/sets the flag indicating if the \"Trim Surfaces as NURBS\" IGES option is enabled" )] get; set; }

		[DispId(7)]
		bool  HasEllipsesAsNURBS { [Description("Gets/sets the flag indicating if the \"Ellipses as NURBS\" IGES option is enabled" )] get; set; }

		[DispId(8)]
		bool  HasBoundedSurfaces { [Description("Gets/sets the flag indicating if the \"Bounded Surfaces\" IGES option is enabled" )] get; set; }

		[DispId(9)]
		ValreVo.ADUnits  Units { [Description("Gets/sets the units used when exporting IGES files" )] get; set; }

		/// <summary>
		/// The setter is a plain int, so this declaration does not itself hold a value such as 0 or
		/// 5 outside the stated range. Such a value reaches the implementing object unchanged.
		/// </summary>
		[DispId(10)]
		int  EOLLength { [Description("Gets/sets the EOL length IGES option.  Value must be between 1 through 4" )] get; set; }
	}


	/// <summary>
	/// One clash between two occurrences. Part1 and Part2 are ordinary IADOccurrence objects, so
	/// their names, transforms and extents can be read the same way as for any occurrence.
	/// </summary>
	[ComVisible(true), Guid("CDD15733-D36F-47d2-BF8F-5FD4BF4800EF"),
	InterfaceType(ComInterfaceType.InterfaceIsDual) ,
	Description("IADInterference interface" )]
	public interface IADInterference
	{

		[DispId(1)]
		ValreVo.IADOccurrence  Part1 { [Description("Returns Part 1 in the interference")] get; }

		[DispId(2)]
		ValreVo.IADOccurrence  Part2 { [Description("Returns Part 2 in the interference")] get; }

		/// <summary>
		/// Reported in cubic centimetres. For example, a 10 mm by 10 mm by 10 mm overlap reads 1.0.
		/// </summary>
		[DispId(3)]
		double  InterferenceVolume { [Description("Returns volume of this interference in CM^3")] get; }

		/// <summary>
		/// Both corners are out parameters, so the caller passes unassigned variables and receives
		/// two points. The size along each axis is upper minus lower; for example, lower (0,0,0)
		/// and upper (2,1,1) give a 2 by 1 by 1 box.
		/// </summary>
		[DispId(4), Description("Returns the diagonal points of bounding box for the interference volume")]
		void  GetExtents(out ValreVo.IADPoint ppLower, out ValreVo.IADPoint ppUpper);
	}

	/// <summary>
	/// Read-only list of interference results; it has no members that add or remove entries.
	/// </summary>
	[ComVisible(true), Guid("509E94DA-D4A8-4f41-A444-B210FBE54C31"),
	InterfaceType(ComInterfaceType.InterfaceIsDual) ,
	Description("IADInterferences interface" )]
	public interface IADInterferences
	{
        /// <summary>
        /// DispId -4 is the COM new-enum dispatch id. It is what lets foreach in .NET and For Each
        /// in script languages walk this collection.
        /// </summary>
        [DispId(-4), Description("Returns an enumerator for the collection")]
        System.Collections.IEnumerator  GetEnumerator();

		[DispId(1)]
		int  Count { [Description("Returns the count of Interferences")] get; }

		/// <summary>
		/// DispId 0 makes Item the default member, so script callers can index the collection
		/// directly. The index is a plain int, and its starting value is set by the implementing
		/// object.
		/// </summary>
		[DispId(0), Description("Returns the item of given index")]
		ValreVo.IADInterference  Item(int index);

		/// <summary>
		/// A second way to walk the collection, returning the library's DIEnum type instead of a
		/// .NET IEnumerator.
		/// </summary>
		[DispId(2)]
		ValreVo.DIEnum  Enum { [Description("Returns an enumerator for the collection")] get; }
	}

	/// <summary>
	/// Points on the line are start plus t times direction. For example, start (1,0,0) with
	/// direction (0,2,0) passes through (1,2,0) at t = 1.
	/// </summary>
	[ComVisible(true), Guid("FEDB2DCF-BDDC-4629-9D20-985E8F899BC3"),
	InterfaceType(ComInterfaceType.InterfaceIsDual) ,
	Description("IADLine interface" )]
	public interface IADLine : ValreVo.IADCurve {
		[DispId(1)]
		ValreVo.IADPoint  StartPoint { [Description("Gets starting point of the line")] get; }

		[DispId(2)]
		ValreVo.IADVector  DirectionVector { [Description("Gets the vector representing the line")] get; }
	}

	[ComVisible(true), Guid("D98B366E-BDFE-413a-B8EE-98C3D438E759"),
	InterfaceType(ComInterfaceType.InterfaceIsDual) ,
	Description("IADLoftFeature interface" )]
	public interface IADLoftFeature : ValreVo.IADPartFeature {
        [DispId(1)]
        Boolean IsCutout { [Description("Returns True if sweep feature is a cutout")] get; }

        /// <summary>
        /// CrossSections and GuideCurves come back as IObjectCollector, the same container type
        /// that OffsetFaces uses, rather than as typed collections.
        /// </summary>
        [DispId(2)]
        ValreVo.IObjectCollector CrossSections { [Description("Returns the path sketch used to create sweep feature")] get; }

        [DispId(3)]
        bool IsUsingGuideCurves { [Description("Returns True if sweep feature is a cutout")] get; }

        [DispId(4)]
        ValreVo.ADLoftGuideType GuideCurveType { [Description("Returns True if sweep feature is a cutout")] get; }

        [DispId(5)]
        ValreVo.IObjectCollector GuideCurves { [Description("Returns the path sketch used to create sweep feature")] get; }

        [DispId(6)]
        bool IsMinimizeTwist { [Description("Returns True if sweep feature is a cutout")] get; }

        [DispId(7)]
        bool IsMinimizeCurvature { [Description("Returns True if sweep feature is a cutout")] get; }

        [DispId(8)]
        bool IsSimplifySurface { [Description("Returns True if sweep feature is a cutout")] get; }

        [DispId(9)]
        bool IsConnectEnds { [Description("Returns True if sweep feature is a cutout")] get; }

        /// <summary>
        /// The three per-section methods at DispIds 10 to 12 take the cross-section as object,
        /// which COM marshals as a VARIANT. A caller can test IsTangentSpecified for a section
        /// before reading its tangent magnitude and angle.
        /// </summary>
        [DispId(10)]
        bool IsTangentSpecified(object crossSection);

        [DispId(11)]
        double GetTangentMagnitude(object crossSection);

        [DispId(12)]
        double GetTangentAngle(object crossSection);
	}

	/// <summary>
	/// From a loop a caller can climb to its face, body and part session, or go down to its edges
	/// and coedges.
	/// </summary>
	[ComVisible(true), Guid("6005509B-2EA0-4ae6-BAB2-98B94EE6C69E"),
	InterfaceType(ComInterfaceType.InterfaceIsDual) ,
	Description("IADLoop interface" )]
	public interface IADLoop
	{
		[DispId(1)]
		ValreVo.ADObjectType  Type { [Description("Returns a pre-defined constant that identifies the type of this object")] get; }

		[DispId(2)]
		ValreVo.ADTopologyType  TopologyType { [Description("Returns a pre-defined constant that identifies the topology type of this object")] get; }

		[DispId(4)]
		ValreVo.IADPartSession  Part { [Description("Get the part session owning the loop")] get; }

		[DispId(5)]
		ValreVo.IADBody  Body { [Description("Get owning body")] get; }

		[DispId(6)]
		ValreVo.IADFace  Face { [Description("Get owning Face")] get; }

		[DispId(7)]
		ValreVo.IADEdges  Edges { [Description("Get all Edges in a Loop")] get; }

		[DispId(8)]
		ValreVo.IADCoedges  Coedges { [Description("Get all Co-edges in a Loop")] get; }

		/// <summary>
		/// Separates the face's outer loop from any other loops on the same face.
		/// </summary>
		[DispId(9)]
		bool IsOuter { [Description("Returns true if this loop is an outer loop")] get; }
	}

	/// <summary>
	/// Same collection shape as IADInterferences, plus Session, which ties the list back to its
	/// part session.
	/// </summary>
	[ComVisible(true), Guid("0668C416-5187-45d0-A59A-16635BFA280E"),
	InterfaceType(ComInterfaceType.InterfaceIsDual) ,
	Description("IADLoops interface" )]
	public interface IADLoops
	{
        [DispId(-4), Description("Returns an enumerator for the collection")]
        System.Collections.IEnumerator  GetEnumerator();

		[DispId(0), Description("Given a numerical index into the collection, returns the corresponding Loop")]
		ValreVo.IADLoop  Item( int index);

		[DispId(1)]
		int  Count { [Description("Returns the number of Loops in this collection")] get; }

		[DispId(2)]
		ValreVo.DIEnum  Enum { [Description("Returns an enumerator for the collection")] get; }

		[DispId(3)]
		ValreVo.IADPartSession  Session { [Description("Returns the part session for the collection")] get; }
	}


	/// <summary>
	/// Besides going down through Shells, a lump exposes Faces and Edges directly, so a caller can
	/// gather them without walking each shell.
	/// </summary>
	[ComVisible(true), Guid("52D91049-1BA5-4243-96DF-C13AC01DCBE5"),
	InterfaceType(ComInterfaceType.InterfaceIsDual) ,
	Description("IADLump interface" )]
	public interface IADLump
	{

		[DispId(1)]
		ValreVo.ADObjectType  Type { [Description("Returns a pre-defined constant that identifies the type of this object")] get; }

		[DispId(2)]
		ValreVo.ADTopologyType  TopologyType { [Description("Returns a pre-defined constant that identifies the topology type of this object")] get; }

		[DispId(4)]
		ValreVo.IADPartSession  Part { [Description("Get the part session owning the lump")] get; }

		[DispId(5)]
		ValreVo.IADBody  Body { [Description("Get owning body")] get; }

		[DispId(6)]
		ValreVo.IADShells  Shells { [Description("Get all Shells in a Lump")] get; }

		[DispId(7)]
		ValreVo.IADFaces  Faces { [Description("Get all Faces in a Lump")] get; }

		[DispId(8)]
		ValreVo.IADEdges  Edges { [Description("Get all Edges in a Lump")] get; }
	}


	/// <summary>
	/// Same collection shape as IADLoops, returning IADLump items.
	/// </summary>
	[ComVisible(true), Guid("5BA35EB8-63B6-4529-979C-483921B3D006"),
	InterfaceType(ComInterfaceType.InterfaceIsDual) ,
	Description("IADLumps interface" )]
	public interface IADLumps
	{

        [DispId(-4), Description("Returns an enumerator for the collection")]
        System.Collections.IEnumerator  GetEnumerator();

		[DispId(0), Description("Given a numerical index into the collection, returns the corresponding Lump")]
		ValreVo.IADLump  Item(int index);

		[DispId(1)]
		int  Count { [Description("Returns the number of Lumps in this collection")] get; }

		[DispId(2)]
		ValreVo.DIEnum  Enum { [Description("Returns an enumerator for the collection")] get; }

		[DispId(3)]
		ValreVo.IADPartSession  Session { [Description("Returns the part session for the collection")] get; }
	}

	/// <summary>
	/// The mate offset is an IADParameter rather than a plain double. It is therefore read and
	/// changed through that interface's Value, Equation and Units.
	/// </summary>
	[ComVisible(true), Guid("038F4CB1-F2D1-4e0f-B986-7EDA437B138C"),
	InterfaceType(ComInterfaceType.InterfaceIsDual) ,
	Description("IADMateConstraint interface" )]
	public interface IADMateConstraint : ValreVo.IADAssemblyConstraint {
		[DispId(1)]
		ValreVo.IADParameter  Offset { [Description("Returns the Offset upto which the two selected items are mated")] get; }
	}

	/// <summary>
	/// One node of the assembly tree. Parent, Root and child Occurrences move through the tree, and
	/// the two transforms place the node relative to its parent or to the root.
	/// </summary>
	[ComVisible(true), Guid("D4D44F26-50E3-4d92-895C-859F09D20D84"),
	InterfaceType(ComInterfaceType.InterfaceIsDual) ,
	Description("IADOccurrence interface" )]
	public interface IADOccurrence
	{
		[DispId(1)]
		ValreVo.ADObjectType  Type { [Description("Returns a pre-defined constant that identifies the type of this object")] get; }

		/// <summary>
		/// Read-only here; this interface has no setter for the name.
		/// </summary>
		[DispId(2)]
		string Name { [Description("Returns the Renvonix Occurrence's name")] get; }

        /// <summary>
        /// Color, Transparency and Reflectivity are plain ints with getters and setters. Their
        /// encoding and valid ranges are decided by the implementing object.
        /// </summary>
        [DispId(3)]
        int Color { [Description("Gets/Sets the Occurrence's Color")] get; set; }

        [DispId(4)]
        int Transparency { [Description("Gets/Sets the Occurrence's Transparency")] get; set; }

        [DispId(5)]
        int Reflectivity { [Description("Gets/Sets the Occurrence's Reflectivity")] get; set; }


		[DispId(6)]
		ValreVo.IADAssemblyPath  Path { [Description("Gets Path of Occurrence")] get; }

		[DispId(7)]
		ValreVo.IADOccurrences  Occurrences { [Description("Returns child Occurrences")] get; }

		[DispId(8)]
		ValreVo.IADOccurrence  ParentOccurrence { [Description("Returns Parent Occurrence")] get; }

		[DispId(9)]
		int  NestLevel { [Description("Gets NestLevel of this Occurrence")] get; }

		[DispId(10)]
		int  TotalLeafNodes { [Description("Gets total number of leaf nodes under this Occurrence")] get; }

		[DispId(11)]
		ValreVo.IADTransformation  WorldTransform { [Description("Returns world transformation of this Occurrence that is relative to the root assembly")] get; }

		[DispId(12)]
		ValreVo.IADTransformation  LocalTransform { [Description("Returns local transformation of this Occurrence that is relative to its immediate parent")] get; }

		/// <summary>
		/// The transform is marked [In], so it is only passed into the call.
		/// </summary>
		[DispId(13), Description("Applies input transformation on this Occurrence")]
		void  ApplyTransform([In] ValreVo.IADTransformation pTransform);

		[DispId(14)]
		ValreVo.IADOccurrence  RootOccurrence { [Description("Returns Root Occurrence")] get; }

		[DispId(15)]
		ValreVo.IADDesignSession  DesignSession { [Description("Returns session of Occurrence")] get; }

		[DispId(16)]
		bool  IsAnchored { [Description("Gets/Sets the Anchored property of this Occurrence")] get; set; }

		[DispId(17)]
		bool  IsHidden { [Description("Gets/Sets the hidden property of this Occurrence")] get; set; }

		/// <summary>
		/// Same out-parameter corner pattern as IADInterference.GetExtents, here covering the whole
		/// occurrence.
		/// </summary>
		[DispId(18), Description("Returns Range Box that denotes the max/min of a 3D box for this Occurrence")]
		void  GetExtents(out ValreVo.IADPoint ppLower, out ValreVo.IADPoint ppUpper);

		/// <summary>
		/// A VT_UI1 SafeArray arrives as a System.Array of bytes and can be cast to byte[]. To
		/// compare two keys, check them element by element, since == on arrays compares references.
		/// </summary>
		[DispId(19)]
		System.Array  Key { [Description("Gets the Persistent Key property of this Occurrence")] [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] get; }

		[DispId(20)]
		ValreVo.IADAssemblySession  ParentAssemblySession { [Description("Returns Assembly session of Parent Occurrence")] get; }

		[DispId(21)]
		ValreVo.IADAssemblySession  RootAssemblySession { [Description("Returns Assembly session of Root Occurrence")] get; }

		[DispId(22)]
		bool  IsFlexible { [Description("Gets/sets the flexible property of this Occurrence")] get; set; }

		[DispId(23)]
		bool  IsSuppressed { [Description("Gets/sets the suppression state of occurrence")] get; set; }

		[DispId(24)]
		ValreVo.IADConfiguration  Configuration { [Description("Returns the configuration of the occurrence")] get; }

		/// <summary>
		/// Both counts are ref parameters, so C# requires the caller to assign them before the
		/// call. The sizes filled in here describe the arrays that GetMeshDataForSectionView
		/// returns.
		/// </summary>
		[DispId(25), Description("Returns definition of index-based triangular mesh data of a sectioned body. faceDataSize returns size of index array containing indices of triangles in mesh and vertexDataSize returns size of an array containing co-ordinates of vertices in the mesh.")]
		void  GetMeshDefinitionForSectionView([In, Out] ref int faceDataSize, [In,Out] ref int vertexDataSize);

		/// <summary>
		/// faceData holds zero-based vertex indices and vertexData holds three doubles per vertex.
		/// So a faceData entry of 2 puts that vertex's x, y and z at vertexData[6], [7] and [8],
		/// and three consecutive faceData entries form one triangle.
		/// </summary>
		[DispId(26), Description("Returns index-based triangular mesh data of a sectioned body. The faceData contains zero-based indices for facets in mesh. vertexData contains (x,y,z) co-ordinates for triplets of points. The x co-ordinate of point i is at [3*faceData[i]] in vertex array.")]
		void  GetMeshDataForSectionView([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_INT)] ref System.Array faceData, [In,Out,MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] ref System.Array vertexData);

	}

	/// <summary>
	/// Unlike the other collections here, this one can grow. The three Add methods each return the
	/// new occurrence and take a transform that places it.
	/// </summary>
	[ComVisible(true), Guid("E1F4DA56-3383-4827-BE0A-8469395BA577"),
	InterfaceType(ComInterfaceType.InterfaceIsDual) ,
	Description("IADOccurrences interface" )]
	public interface IADOccurrences
	{
        [DispId(-4), Description("Returns an enumerator for the collection")]
        System.Collections.IEnumerator  GetEnumerator();

		/// <summary>
		/// The index is typed object and marshalled as a VARIANT, so the same call accepts either a
		/// name string or a numeric index.
		/// </summary>
		[DispId(0), Description("Given an Occurrence's name or index, returns its Occurrence")]
		ValreVo.IADOccurrence  Item(object index);

		[DispId(1)]
		int  Count { [Description("Gets count of Occurrences in this collection")] get; }

		[DispId(2)]
		ValreVo.DIEnum  Enum { [Description("Returns an enumerator for the collection")] get; }

		[DispId(3), Description("Adds an empty part Occurrence")]
		ValreVo.IADOccurrence  AddEmptyPart([In] string name, [In] bool isSheetMetal, [In] ValreVo.IADTransformation pTransform);

		[DispId(4), Description("Adds an empty Assembly Occurrence")]
		ValreVo.IADOccurrence  AddEmptyAssembly([In] string name, [In] ValreVo.IADTransformation pTransform);

		/// <summary>
		/// designObject is a ref VARIANT, so a C# caller first stores the session, folder item or
		/// path in an object variable and passes it with ref.
		/// </summary>
		[DispId(5), Description("Adds an Occurrence of a part or subassembly which can be input as IADDesignSession, IADFolderItem or a Windows file-path string")]
		ValreVo.IADOccurrence  Add([In] ref object designObject, [In] ValreVo.IADTransformation pTransform);
	}

	/// <summary>
	/// Both results are wrappers: the faces come as an IObjectCollector and the distance as an
	/// IADParameter, not as a plain double.
	/// </summary>
	[ComVisible(true), Guid("C85B34EC-E715-4fd9-9E8D-0B4905E698CB"),
	InterfaceType(ComInterfaceType.InterfaceIsDual) ,
	Description("IADOffsetFaceFeature interface" )]
	public interface IADOffsetFaceFeature : ValreVo.IADPartFeature {
		[DispId(1)]
		ValreVo.IObjectCollector  OffsetFaces { [Description("Returns the faces selected to offset if available")] get; }

		[DispId(2)]
		ValreVo.IADParameter  OffsetParameter { [Description("Returns the offset parameter")] get; }
	}

	/// <summary>
	/// Every member except Type, ParameterType, Root and Remove can be both read and set, so a
	/// parameter can be renamed, revalued or re-sourced in place.
	/// </summary>
	[ComVisible(true), Guid("C6427A08-343F-4a13-AE23-B11D97E0A4D3"),
	InterfaceType(ComInterfaceType.InterfaceIsDual) ,
	Description("IADParameter interface" )]
	public interface IADParameter
	{
		[DispId(1)]
		ValreVo.ADObjectType  Type { [Description("Returns a pre-defined constant that identifies the type of this object")] get; }

		[DispId(2)]
		ValreVo.ADParameterType  ParameterType { [Description("Returns the type of the parameter")] get; }

		[DispId(3)]
		ValreVo.IADRoot  Root { [Description("Returns the automation root")] get; }

		[DispId(4)]
		string Name { [Description("Sets/Returns the name of the parameter")] get; set; }

		[DispId(5)]
        double Value { [Description("Sets/Returns the value of the parameter")] get; set; }

		[DispId(6)]
		string Equation { [Description("Sets/Returns current equation of the parameter")] get; set; }

		/// <summary>
		/// ExternallyDriven works together with SourceDocumentID and SourceItemID, the two strings
		/// that name where an externally driven parameter comes from.
		/// </summary>
		[DispId(7)]
		bool  ExternallyDriven { [Description("Sets/Returns the 'externally driven' property for the parameter")] get; set; }

		[DispId(8)]
		ValreVo.ADUnits  Units { [Description("Sets/Returns the units for the parameter's value")] get; set; }

		/// <summary>
		/// The name is lowercase, unlike every other member. Late-bound COM lookup ignores case,
		/// but C# callers must write it exactly as comment.
		/// </summary>
		[DispId(9)]
		string  comment { [Description("Sets/Returns the comment for the parameter")] get; set; }

		[DispId(10)]
		string  SourceDocumentID { [Description("Sets/Returns the source Document ID for an externally driven parameter")] get; set; }

		[DispId(11)]
		string  SourceItemID { [Description("Sets/Returns the source Item ID for an externally driven parameter")] get; set; }

		/// <summary>
		/// Takes no arguments: the parameter deletes itself rather than being removed through a
		/// collection.
		/// </summary>
		[DispId(12), Description("Removes the parameter")]
		void  Remove();
	}

}
