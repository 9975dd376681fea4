/*
 * Represents a chain of occurrences through an assembly tree as a collection. Besides enumeration
 * and indexed access, it offers lookups by nest level and for the first, last and root occurrences
 * of the chain.
 */
using System;
using System.Collections;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
	/// <summary>
	/// Description of IADAssemblyPath.
	/// </summary>
	[
	ComVisible(true),
	InterfaceType(ComInterfaceType.InterfaceIsDual),
	Guid("28EC7410-0B7B-4bb3-A652-6EFECF9CD465"),
	Description("IADAssemblyPath interface")
	]
	public interface IADAssemblyPath
	{
        [
        DispId(-4),
        Description("Returns an enumerator for the collection")
        ]
		IEnumerator GetEnumerator();

		/// <summary>
		/// Given a name or index, returns the corresponding occurrence
		/// </summary>
		[
		DispId(0),
		Description("Given an Occurrence's name or index, returns its Occurrence")
		]
		IADOccurrence Item(object index);

        /// <summary>
        /// Count covers the occurrences in this path only, not in the whole assembly.
        /// </summary>
        [
        DispId(1)
        ]
		int Count { [Description("Gets count of Occurrences in this path collection")] get; }

		[
		DispId(2)
		]
		DIEnum Enum { [Description("Returns an enumerator for this path")] get; }

		/// <summary>
		/// The nest level is an int position in the chain, separate from the object index that Item
		/// takes.
		/// </summary>
		[
		DispId(3),
		Description("Returns item of given Nest level")
		]
		IADOccurrence getItemOfNestLevel([In] int itemNestLevel);

		[
		DispId(4),
		Description("Returns first Occurrence in path")
		]
		IADOccurrence getFirstOccurrence();

		[
		DispId(5),
		Description("Returns last Occurrence in path")
		]
		IADOccurrence getLastOccurrence();

		[
		DispId(6),
		Description("Returns root Occurrence in path")
		]
		IADOccurrence getRootOccurrence();
	}
}
