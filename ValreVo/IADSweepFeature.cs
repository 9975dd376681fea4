/*
 * Exposes a sweep feature, in which a profile sketch is swept along a path, as an IADPartFeature.
 * Most of its properties are read-only views of how the feature is built: profile, path, draft,
 * end condition and offset. IsOutwardDraft and IsRigid are the only two that also declare setters,
 * so they are the only settings a script can change through this interface.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
    /// <summary>
    /// 
    /// The sweep feature class.
    /// 
    /// </summary>
    [ComVisible(true), Description("IADSweepFeature interface"),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("A81EE12D-B836-4710-A8E3-91FD7FDBF448")]
    public interface IADSweepFeature : IADPartFeature
    {
        /// <summary>
        /// Returns True if sweep feature is a cutout
        /// </summary>
        [DispId(1)]
        Boolean IsCutout
        {
            // IsCutout tells whether the sweep removes material from the part instead of adding
            // it.
            [Description("Returns True if sweep feature is a cutout")]
            get;
        }

        /// <summary>
        /// Returns the profile sketch that is swept along a path.
        /// </summary>
        [DispId(2)]
        IADSketch Sketch
        {
            // Sketch here is the profile that gets swept; the path it follows comes from Path
            // below.
            [Description("Returns the profile sketch that is swept along a path")]
            get;
        }

        /// <summary>
        /// Returns the path sketch used to create sweep feature.
        /// </summary>
        [DispId(3)]
        IObjectCollector Path
        {
            // Path is an IObjectCollector rather than a single sketch, so callers walk its
            // contents instead of reading one object.
            [Description("Returns the path sketch used to create sweep feature")]
            get;
        }

        /// <summary>
        /// Returns the parameter driving the draft angle, if it exists.
        /// </summary>
        [DispId(4)]
        IADParameter DraftParameter
        {
            // DraftParameter returns the parameter object that drives the draft angle, not the
            // angle value itself.
            [Description("Returns the parameter driving the draft angle if it exists")]
            get;
        }

        /// <summary>
        /// Gets/sets if draft is outward or not
        /// </summary>
        [DispId(5)]
        Boolean IsOutwardDraft
        {
            [Description("Gets/sets if draft is outward or not")]
            get;
            // Writable from scripts, unlike most members of this interface.
            set;
        }

        /// <summary>
        /// Gets/sets if rigid mode is used
        /// </summary>
        [DispId(6)]
        Boolean IsRigid
        {
            [Description("Gets/sets if rigid mode is used")]
            get;
            // Like IsOutwardDraft, this setter sits in a dual interface, so late-bound scripts
            // assign it through the property-put form of DispId 6.
            set;
        }

        /// <summary>
        /// Gets the end condition information
        /// </summary>
        [DispId(7)]
        IADTargetProxy EndCondition
        {
            // EndCondition wraps the end target in an IADTargetProxy, which pairs the target
            // object with its occurrence.
            [Description("Gets the end condition information")]
            get;
        }

        /// <summary>
        /// Gets the end conditon type
        /// </summary>
        [DispId(8)]
        ADPartFeatureEndCondition EndConditionType
        {
            // EndConditionType reports which kind of end condition applies, while EndCondition
            // above gives the target it refers to.
            [Description("Gets the end conditon type")]
            get;
        }

        /// <summary>
        /// Returns the distance of the To Geometry Offset, if it exists.
        /// </summary>
        [DispId(9)]
        Double ToGeometryOffset
        {
            // ToGeometryOffset is a plain distance, not a parameter object like DraftParameter.
            [Description("Returns the distance of the To Geometry Offset if it exists")]
            get;
        }
    }
}
