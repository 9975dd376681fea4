/*
 * Declares the dual COM interface that outside programs use to reach a part's parameter
 * collection: enumerating or indexing parameters, reading the count, creating parameters by name
 * and type, and opening, closing or cancelling parameter transactions.
 */
using System;
using System.Collections;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo {
    [ComVisible(true), Guid("D7D87458-500F-4e0d-AB8C-B496C5DDF5E5"), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [Description("IADParameters Interface")]
    public interface IADParameters {
        #region Member Functions

        /// <summary>
        /// DispId -4 is the standard new-enum id, which lets script clients loop over the
        /// collection with For Each.
        /// </summary>
        [Description("Returns an enumerator for the collection")]
        [DispId(-4)] IEnumerator GetEnumerator();

        /// <summary>
        /// DispId 0 makes this the default member, and the object index carries either a name or a
        /// number as a variant.
        /// </summary>
        [Description("Given a name or numerical index into the collection, returns the corresponding parameter")]
        [DispId(0)] IADParameter Item(object index);

        #endregion


        #region Properties

        [DispId(1)] int Count { [Description("Returns the number of parameters in this collection")] get; }
        [DispId(2)] DIEnum Enum { [Description("Returns an enumerator for the collection")] get; }

        [Description("Creates a new parameter and returns its interface")]
        [DispId(3)] IADParameter NewParameter([In] string name, [In] ADParameterType type);


        [Description("Open a parameter transaction")]
        [DispId(4)] void OpenParameterTransaction();

        [Description("Close a parameter transaction")]
        [DispId(5)] void CloseParameterTransaction();

        [Description("Cancel a parameter transaction")]
        [DispId(6)] void CancelParameterTransaction();

        #endregion
    }
}
