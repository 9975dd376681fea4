/*
 * Extends the assembly constraint with one read-only member, an Angle parameter that may be
 * absent.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
	/// <summary>
	/// Description of IADAngleConstraint.
	/// </summary>
	[
	ComVisible(true),
	InterfaceType(ComInterfaceType.InterfaceIsDual),
	Guid("382717FE-9DDA-4e12-892C-26521F55C1F8"),
	Description("IADAngleConstraint interface")
	]
	public interface IADAngleConstraint : IADAssemblyConstraint
	{
		/// <summary>
		/// Test the returned parameter before reading it.
		/// </summary>
		[
		DispId(1)
		]
        IADParameter Angle { [Description("Gets Angle Parameter if exists")] get; }
	}
}
