/*
 * Exposes the Tangent Inside assembly constraint, adding only an offset parameter to
 * IADAssemblyConstraint.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;


namespace ValreVo
{
    /// <summary>
    /// 
    /// IADTangentInsideConstraint interface
    /// 
    /// The Tangent Inside constraint
    /// 
    /// </summary>
    [ComVisible(true), Description("IADTangentInsideConstraint interface"),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("82E2103C-06F9-4d4b-A040-5656C111CFC4")]
    public interface IADTangentInsideConstraint : IADAssemblyConstraint
    {
        /// <summary>
        /// Returns the Offset Parameter, if it exists.
        /// </summary>
        [DispId(1)]
        IADParameter Offset
        {
            // Returns the parameter object for the offset, not the offset distance itself.
            [Description("Gets the Offset Parameter if it exists")]
            get;
        }
    }
}
