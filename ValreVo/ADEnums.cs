/*
 * Declares the constant sets that the other files name as types but whose constants none of them
 * uses, so each is declared without constants.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
    /// <summary>
    /// With no constants declared, the underlying type is int, so a value can only be
    /// default(ADObjectType), which is 0, or an int cast to the type. PartSession.Type, Plane.Type,
    /// Sketch.Type and Sketch3D.Type all throw before producing one.
    /// </summary>
    [ComVisible(true)]
    [Description("ADObjectType enumeration")]
    public enum ADObjectType
    {
    }

    /// <summary>
    /// ComVisible(true) exposes the enum to COM whatever the assembly default is. Description is
    /// only metadata, so neither attribute changes how a value behaves in .NET code.
    /// </summary>
    [ComVisible(true)]
    [Description("ADTopologyType enumeration")]
    public enum ADTopologyType
    {
    }

    [ComVisible(true)]
    [Description("ADGeometryType enumeration")]
    public enum ADGeometryType
    {
    }

    /// <summary>
    /// Plane.PlaneType is declared with this type and throws, so the shown code never produces a
    /// value of it.
    /// </summary>
    [ComVisible(true)]
    [Description("ADDesignGeometryType enumeration")]
    public enum ADDesignGeometryType
    {
    }

    [ComVisible(true)]
    [Description("ADSelectionFilterOption enumeration")]
    public enum ADSelectionFilterOption
    {
    }

    [ComVisible(true)]
    [Description("ADPartFeatureEndCondition enumeration")]
    public enum ADPartFeatureEndCondition
    {
    }

    [ComVisible(true)]
    [Description("ADParameterType enumeration")]
    public enum ADParameterType
    {
    }

    [ComVisible(true)]
    [Description("ADExtendedDesignProperty enumeration")]
    public enum ADExtendedDesignProperty
    {
    }

    [ComVisible(true)]
    [Description("ADBOMTextAlignment enumeration")]
    public enum ADBOMTextAlignment
    {
    }

    [ComVisible(true)]
    [Description("ADTappedThreadType enumeration")]
    public enum ADTappedThreadType
    {
    }

    [ComVisible(true)]
    [Description("ADPartFeatureType enumeration")]
    public enum ADPartFeatureType
    {
    }

    /// <summary>
    /// PartSession.SessionType returns this type and throws, so a session's subtype cannot be read.
    /// </summary>
    [ComVisible(true)]
    [Description("ADObjectSubType enumeration")]
    public enum ADObjectSubType
    {
    }

    [ComVisible(true)]
    [Description("ADLoftGuideType enumeration")]
    public enum ADLoftGuideType
    {
    }

    [ComVisible(true)]
    [Description("ADHoleType enumeration")]
    public enum ADHoleType
    {
    }

    [ComVisible(true)]
    [Description("ADHoleDepthCondition enumeration")]
    public enum ADHoleDepthCondition
    {
    }

    [ComVisible(true)]
    [Description("ADFaceProcessingType enumeration")]
    public enum ADFaceProcessingType
    {
    }

    [ComVisible(true)]
    [Description("ADEntityPointRelation enumeration")]
    public enum ADEntityPointRelation
    {
    }

    [ComVisible(true)]
    [Description("ADDirectionType enumeration")]
    public enum ADDirectionType
    {
    }

    [ComVisible(true)]
    [Description("ADDimensionType enumeration")]
    public enum ADDimensionType
    {
    }

    [ComVisible(true)]
    [Description("ADBOMDataType enumeration")]
    public enum ADBOMDataType
    {
    }

    [ComVisible(true)]
    [Description("ADAssemblyConstraintType enumeration")]
    public enum ADAssemblyConstraintType
    {
    }

    /// <summary>
    /// PartSession.PhysicalProperties takes an ADAccuracySetting but throws NotSupportedException
    /// without reading it, so it accepts any int cast to this type.
    /// </summary>
    [ComVisible(true)]
    [Description("ADAccuracySetting enumeration")]
    public enum ADAccuracySetting
    {
    }
}
