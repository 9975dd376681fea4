/*
 * Exposes the Tangent Outside assembly constraint, adding only an offset parameter to
 * IADAssemblyConstraint.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;


namespace ValreVo
{
    /// <summary>
    /// 
    /// IADTangentOutsideConstraint interface
    /// 
    /// The Tangent Outside constraint
    /// 
    /// </summary>
    [ComVisible(true), Description("IADTangentOutsideConstraint interface"),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("8C43DC51-7F39-49f3-A62D-1EECAAEEEBD2")]
    public interface IADTangentOutsideConstraint : IADAssemblyConstraint
    {
        /// <summary>
        /// Returns the Offset Parameter, if it exists.
        /// </summary>
        [DispId(1)]
        IADParameter Offset
        {
            // Mirrors IADTangentInsideConstraint.Offset under the same DispId 1, but on a separate
            // interface with its own Guid.
            [Description("Gets the Offset Parameter if it exists")]
            get;
        }
    }
}
