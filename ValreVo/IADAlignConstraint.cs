/*
 * Extends the assembly constraint with one read-only member, an Offset parameter that may be
 * absent.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
	/// <summary>
	/// Description of IADAlignConstraint.
	/// </summary>
	[
	ComVisible(true),
	InterfaceType(ComInterfaceType.InterfaceIsDual),
	Guid("E533C0A8-2B68-454b-A2D9-14B0DD11712E"),
	Description("IADAlignConstraint interface")
	]
	public interface IADAlignConstraint : IADAssemblyConstraint
    {
        /// <summary>
        /// Callers should test the returned object before using it.
        /// </summary>
        [
        DispId(1)
        ]
        IADParameter Offset { [Description("Gets Offset Parameter if exists")] get; }
    }
}
