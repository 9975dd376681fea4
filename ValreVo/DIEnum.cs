/*
 * Declares a pull-style COM enumerator. A caller loops on HasMoreElements and calls NextElement
 * for each item, which comes back as an IDispatch pointer.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;
namespace ValreVo
{
	/// <summary>
	/// Description of DIEnum.
	/// </summary>
	[
	ComVisible(true),
	Description("DIEnum interface"),
	Guid("05EFE169-12B2-4D17-A729-A19AEC3BED80"),
	InterfaceType(ComInterfaceType.InterfaceIsDual)
	]
	public interface DIEnum
	{
		/// <summary>
		/// DispId 0 makes NextElement the default member for late-bound callers.
		/// </summary>
		[DispId(0)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object NextElement();

		[DispId(1610743809)]
		bool HasMoreElements();
	}
}
