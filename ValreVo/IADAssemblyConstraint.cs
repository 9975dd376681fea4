/*
 * Declares the base for assembly constraints, which the align and angle constraint interfaces
 * extend. It reports the constraint's kind, its name, the participating proxies as an object
 * collector, whether evaluating it failed, and its suppression state.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
	/// <summary>
	/// Description of IADAssemblyConstraint.
	/// </summary>
	[
	ComVisible(true),
	InterfaceType(ComInterfaceType.InterfaceIsDual),
	Guid("118EBC42-7D5C-491f-B98C-ED9F95D1F5F9"),
	Description("IADAssemblyConstraint interface")
	]
	public interface IADAssemblyConstraint
	{
        [
        DispId(1)
        ]
        ADAssemblyConstraintType ConstraintType { [Description("Gets Type of the Constraint")] get; }

        [
        DispId(2)
        ]
        string Name { [Description("Gets Name of the Constraint")] get; }

        [
        DispId(3)
        ]
        IObjectCollector Participants { [Description("Returns list of Target Proxies participating in this constraint")] get; }

        /// <summary>
        /// Suppression is read here; IADAssemblySession offers SuppressConstraints and
        /// UnsuppressConstraints to change it for a set of constraints.
        /// </summary>
        [
        DispId(4)
        ]
        bool IsSuppressed { [Description("Gets/sets the suppression state of this constraint")] get; set; }

        [
        DispId(5)
        ]
        ADObjectType Type { [Description("Returns a pre-defined constant that identifies the type of this object")] get; }

        [
        DispId(6)
        ]
        bool HasError { [Description("Returns True if an error was encountered in evaluating the constraint")] get; }
	}
}
