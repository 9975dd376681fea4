/*
 * Exposes a parametric surface to COM automation, mapping (u, v) parameters to points, normals and
 * derivatives, and mapping a point back to its parameters. GetParameterExtents reports the range,
 * Umin to Umax and Vmin to Vmax, over which the parameters passed to PointAtParam, NormalAtParam
 * and the derivative calls are meant to lie. Results come back either as returned objects or
 * through out parameters, which COM passes by reference. IADSphere and IADTorus extend this
 * interface with their own shape data.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
    /// <summary>
    /// The Surface class is the COM automation interface for an Renvonix Surface.
    /// 
    /// </summary>
    [ComVisible(true), Description("IADSurface interface"),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("1B04D655-D0A6-489b-94A4-7D3E532B5417")]
    public interface IADSurface
    {
        /// <summary>
        /// Returns the object type of this object.
        /// 
        /// Returns:
        /// Type:  ObjectTypeSurface
        /// </summary>
        [DispId(1)]
        ADObjectType Type
        {
            // Type identifies the kind of automation object, documented here as ObjectTypeSurface,
            // whereas SurfaceType below says which geometry the surface has.
            [Description("Get object type")]
            get;
        }

        /// <summary>
        /// Returns the type of the surface
        /// </summary>
        [DispId(2)]
        ADGeometryType SurfaceType
        {
            // SurfaceType is the property to compare when surfaces of different geometry must be
            // told apart, since Type only says the object is a surface.
            [Description("Gets the type of the surface")]
            get;
        }

        /// <summary>
        /// Returns the normal at the given parameters
        /// </summary>
        [DispId(3), Description("Gets the normal at the given parameters")]
        IADVector NormalAtParam([In] Double puParam, [In] Double pvParam);

        /// <summary>
        /// Returns the normal at the given point
        /// </summary>
        [DispId(4), Description("Gets the normal at the given parameters")]
        IADVector NormalAtPoint([In] IADPoint pPoint);

        /// <summary>
        /// Returns the point at the given parameter
        /// </summary>
        [DispId(5), Description("Gets the point at the given parameter")]
        IADPoint PointAtParam([In] Double pParamU, [In] Double pParamV);

        /// <summary>
        /// Returns the parameter at the given point
        /// </summary>
        [DispId(6), Description("Gets the parameter at the given point")]
        void GetParamAtPoint([In] IADPoint pPoint, out Double pParamU, out Double pParamV);

        /// <summary>
        /// Gets the parameter extents: Umin, Umax, Vmin, Vmax
        /// </summary>
        [DispId(7), Description("Gets the parameter extents: Umin, Umax, Vmin, Vmax")]
        void GetParameterExtents(out Double pUmin, out Double pUmax, out Double pVmin, out Double pVmax);

        /// <summary>
        /// Gets the first derivative for the given parameter
        /// </summary>
        [DispId(8), Description("Gets the first derivative for the given parameter")]
        void GetFirstDerivative([In] Double paramU, [In] Double paramV, out IADVector ppVectorU, out IADVector ppVectorV);

        /// <summary>
        /// Gets the second derivative for the given parameter
        /// </summary>
        [DispId(9), Description("Gets the second derivative for the given parameter")]
        void GetSecondDerivative([In] Double paramU, [In] Double paramV, out IADVector ppVectorUU, out IADVector ppVectorUV, out IADVector ppVectorVV);
    }
}
