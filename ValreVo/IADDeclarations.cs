/*
 * Declares the interfaces that the other files name as types but whose members none of them
 * calls, so each is declared without members.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
    /// <summary>
    /// The Guid is the interface's COM identity, so changing it breaks clients bound to the old
    /// value. InterfaceIsDual exposes the interface for both vtable and IDispatch binding, though
    /// with no members neither has anything to call.
    /// </summary>
    [Description("IADPoint interface")]
    [ComVisible(true)]
    [Guid("87C63635-E2CD-4696-BB19-4D377854F857")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IADPoint
    {
    }

    [Description("IADBody interface")]
    [ComVisible(true)]
    [Guid("B8B8F09C-369E-43DE-B6A6-F990B456B4B0")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IADBody
    {
    }

    [Description("IADCurve interface")]
    [ComVisible(true)]
    [Guid("D8F60EF9-FECE-4482-A310-09E40A20357D")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IADCurve
    {
    }

    [Description("IADSavedViews interface")]
    [ComVisible(true)]
    [Guid("F503ED17-68E2-4A10-BF9D-57F33D1FD52B")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IADSavedViews
    {
    }

    /// <summary>
    /// PartSession.PhysicalProperties returns this interface but throws NotSupportedException, so
    /// no instance of it is ever created.
    /// </summary>
    [Description("IADPhysicalProperties interface")]
    [ComVisible(true)]
    [Guid("3AD4E6A7-2A11-4CAB-9AA9-8260A3915075")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IADPhysicalProperties
    {
    }

    /// <summary>
    /// PartSession.GeometryFactory declares this type and throws on access. The shown code builds
    /// geometry from plain coordinates instead, through CreatePoint and the sketch-figure methods.
    /// </summary>
    [Description("IADGeometryFactory interface")]
    [ComVisible(true)]
    [Guid("C1195936-49FA-448C-9C45-F7A372C7E2BF")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IADGeometryFactory
    {
    }

    /// <summary>
    /// This plural type is distinct from the singular IADConfiguration, which has the DesignSession
    /// property. PartSession.Configurations returns this type and throws, while ActiveConfiguration
    /// is the readable path.
    /// </summary>
    [Description("IADConfigurations interface")]
    [ComVisible(true)]
    [Guid("AA3CA91E-87D8-4A19-97F0-619D8BBA0FD2")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IADConfigurations
    {
    }

    [Description("IADCompositeFigure interface")]
    [ComVisible(true)]
    [Guid("A99F3856-322B-4AAE-BA4D-90FDAB4EFA0D")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IADCompositeFigure
    {
    }

    [Description("IADComplexSketchFigure interface")]
    [ComVisible(true)]
    [Guid("51A4DED5-3CFF-4262-8FCE-6FABA819CF2E")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IADComplexSketchFigure
    {
    }

    [Description("IADCoedges interface")]
    [ComVisible(true)]
    [Guid("77E6C1D1-C683-4549-88BD-DA93658464CD")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IADCoedges
    {
    }

    [Description("IADCoedge interface")]
    [ComVisible(true)]
    [Guid("78699C6A-976E-49D1-A766-65EB77121E1F")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IADCoedge
    {
    }

    /// <summary>
    /// A class implements an empty interface without adding members, so a cast to it succeeds for
    /// any implementing object but gives access to nothing.
    /// </summary>
    [Description("IADBOMTableSession interface")]
    [ComVisible(true)]
    [Guid("00030E90-6346-45EA-BB39-2529F10F5F8B")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IADBOMTableSession
    {
    }
}
