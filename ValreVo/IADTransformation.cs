using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
    /// <summary>
    /// 
    /// The Transformation class represents the transformation transform in Renvonix Automation.
    /// 
    /// </summary>
    [ComVisible(true), Description("IADTransformation interface"),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("C0B68540-C0AA-4568-8430-16638C886548")]
    public interface IADTransformation
    {
        /// <summary>
        /// Returns the elements of the transform as a zero-based array of 16 doubles.
        /// </summary>
        [DispId(1), Description("Returns the elements of the transform as a zero-based array of 16 doubles.")]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_R8)]
        System.Array Array();

        /// <summary>
        /// Apply this transform to the passed transform and returns the resultant transform.
        /// </summary>
        /// <param name="pTransform">
        /// The transform upon which this transform is applied.
        /// </param>
        /// <returns>
        /// The resultant transform.
        /// </returns>
        [DispId(2), Description("Applies this transform on the given transform and returns the resultant transform")]
        IADTransformation Apply([In]IADTransformation pTransform);

        /// <summary>
        /// Returns the inverse transform of this transform.
        /// This transform is untouched. 
        /// </summary>
        /// <returns>
        /// The inverse transform.
        /// </returns>
        [DispId(3), Description("Returns the inverse transform of this transform. This transform remains unchanged")]
        IADTransformation Inverse();

        /// <summary>
        /// Returns whether this transfrom is equal to the given transform
        /// </summary>
        /// <param name="pTransform">
        /// The transform to check against.
        /// </param>
        /// <returns>
        /// True if they are equal, otherwise False.
        /// </returns>
        [DispId(4), Description("Returns whether this transfrom is equal to the given transform")]
        bool IsEqualTo([In]IADTransformation pTransform);

        /// <summary>
        /// Returns the decomposed data for this transform.
        /// </summary>
        /// <returns>
        /// The decomposed transform data.
        /// </returns>
        [DispId(5), Description("Returns the decomposed transform data for this transform")]
        IDecomposedTransformData Decompose();

        /// <summary>
        /// Returns the transform data as String
        /// </summary>
        /// <returns>
        /// The transform data as string.
        /// </returns>
        [DispId(6), Description("Returns the transform data as String")]
        new String ToString();
    }
}
