/*
 * Declares the dual COM interface for one part feature, reachable by vtable or by IDispatch name.
 * Clients read its type, feature type, root and session, rename it, toggle suppression, check its
 * error, sheet-metal and active flags, fetch its faces and bounding box, and delete it.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo {
    /// <summary>
    /// COM clients find this interface by its GUID and call members by their DispIds, so changing
    /// the GUID or renumbering breaks clients already bound to them.
    /// </summary>
    [ComVisible(true), Guid("B345B5A4-98DA-4c15-B9B8-D3BB53854AD7")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [Description("IADPartFeature interface")]
    public interface IADPartFeature {
        #region Properties

        [DispId(1)] ADObjectType Type { [Description("Returns a pre-defined constant that identifies the type of this object")] get; }

        [DispId(2)] string Name { [Description("Sets/Returns the name of this part feature")] get; set; }

        [DispId(3)] IADRoot Root { [Description("Returns the automation root")] get; }

        [DispId(4)] IADSession Session { [Description("Returns the session to which this feature belongs")] get; }


        [DispId(6)] ADPartFeatureType FeatureType { [Description("Returns the feature type (extrusion, revolution etc.)")] get; }

        [DispId(7)] bool IsSuppressed { [Description("Sets/Returns the suppression state of this feature")] get; set; }

        [Description("Removes feature from design")]
        [DispId(8)] void Delete();

        [DispId(9)] bool HasError { [Description("Return True if error was encountered in computing the feature")] get; }

        /// <summary>
        /// Both corners come back as out parameters, marshalled only from server to client, so
        /// callers pass in no points of their own.
        /// </summary>
        [Description("Returns lower left and upper right corners of a 3D box")]
        [DispId(10)] void GetExtents([Out] out IADPoint ppLower, [Out] out IADPoint ppUpper);

        [DispId(11)] bool IsSheetMetalFeature { [Description("Returns whether this feature is a sheet metal feature")] get; }

        [DispId(12)] IADFaces Faces { [Description("Returns all the faces that comprise this feature.")] get; }

        [DispId(13)] bool IsActive { [Description("Gets whether the part feature is active.")] get; }
        #endregion
    }
}
