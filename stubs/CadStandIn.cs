/*
 * Stand-in for the Renvonix Design CAD application, which these machines lack. It is not the CAD
 * system: it serves the ValreVo automation interfaces that Renvonix Points calls, so the program
 * can run. Its open sessions come from the text file that the environment variable
 * RENVONIX_SESSIONS names, one session a line as "name;unit" with unit mm, cm, m or unitless;
 * each session has the three standard planes. With no such file set the application counts as not
 * running.
 * Every point, line, B-spline and polyline it receives is printed to standard output as one line.
 * Members that the program does not call throw NotSupportedException.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using ValreVo;

namespace RenvonixDesign.StandIn
{
    [ComVisible(true)]
    [ProgId("ValreVo.AutomationHook")]
    public class AutomationHook : IAutomationHook
    {
        public const string SessionsSetting = "RENVONIX_SESSIONS";

        public AutomationHook()
        {
            SessionsFile();
        }

        // The file is read again at every call, so sessions added to or removed from it count as
        // opened or closed.
        public object Root => new AutomationRoot(File.ReadAllLines(SessionsFile())
            .Where(line => line.Trim() != "")
            .Select(line => new PartSession(line)).ToList());

        static string SessionsFile()
        {
            string path = Environment.GetEnvironmentVariable(SessionsSetting);
            if (string.IsNullOrEmpty(path))
                throw new InvalidOperationException("Renvonix Design is not running: " + SessionsSetting + " names no sessions file.");
            return path;
        }

        public void Initialize(string serverURL, string loginID, string passwd, bool disableSecureMode, int unused) => throw new NotSupportedException();
        public void InitializeDebug(string serverURL, string loginID, string passwd, bool disableSecureMode, int unused) => throw new NotSupportedException();
    }

    static class Output
    {
        public static string Numbers(IEnumerable values) =>
            string.Join(" ", values.Cast<object>().Select(v => Convert.ToDouble(v).ToString("R", CultureInfo.InvariantCulture)));

        // Flat coordinates grouped into points of the given dimension: (x y) or (x y z).
        public static string Points(Array values, int dimension) =>
            string.Join(" ", values.Cast<object>().Select((v, i) => new { v, i }).GroupBy(p => p.i / dimension)
                .Select(g => "(" + Numbers(g.Select(p => p.v).ToList()) + ")"));

        public static void Print(string line) => Console.WriteLine(line);
    }

    class AutomationRoot : IADRoot
    {
        readonly SessionCollection sessions;
        public AutomationRoot(List<PartSession> sessions) { this.sessions = new SessionCollection(sessions); }
        public IADSessions Sessions => sessions;
    }

    // Finds an item by its 0-based index or by its name.
    static class Lookup
    {
        public static T Find<T>(IList<T> items, object index, Func<T, string> name)
        {
            if (index is string key)
                return items.FirstOrDefault(item => name(item) == key) ?? throw new ArgumentException("No item named " + key);
            return items[Convert.ToInt32(index)];
        }
    }

    class SessionCollection : IADSessions
    {
        readonly List<PartSession> items;
        public SessionCollection(List<PartSession> items) { this.items = items; }
        public int Count => items.Count;
        public IADSession Item(object index) => Lookup.Find(items, index, s => s.Name);
        public IEnumerator GetEnumerator() => throw new NotSupportedException();
        public DIEnum Enum => throw new NotSupportedException();
    }

    class PartSession : IADPartSession
    {
        public string Name { get; }
        readonly ADUnits units;
        readonly PlaneCollection planes;

        public PartSession(string line)
        {
            string[] fields = line.Split(';');
            Name = fields[0].Trim();
            switch (fields[1].Trim())
            {
                case "mm": units = ADUnits.AD_MILLIMETER; break;
                case "cm": units = ADUnits.AD_CENTIMETER; break;
                case "m": units = ADUnits.AD_METER; break;
                case "unitless": units = ADUnits.AD_UNITLESS; break;
                default: throw new FormatException("Unknown unit in sessions file: " + line);
            }
            planes = new PlaneCollection(new[] { "XY Plane", "YZ Plane", "ZX Plane" });
        }

        public IADConfiguration ActiveConfiguration
        {
            get => new Configuration(this);
            set => throw new NotSupportedException();
        }
        public IADDesignProperties DesignProperties => new UnitProperties(units);
        public IADDesignPoints DesignPoints => new PointCollection(this);
        public IADDesignPlanes DesignPlanes => planes;
        public IADSketches Sketches => new SketchCollection(this);
        public IAD3DSketches Sketches3D => new Sketch3DCollection(this);

        public ADObjectType Type => throw new NotSupportedException();
        public ADObjectSubType SessionType => throw new NotSupportedException();
        public IADRoot Root => throw new NotSupportedException();
        public void SaveAs(ref object pDestination, string itemName) => throw new NotSupportedException();
        public void Save() => throw new NotSupportedException();
        public void Close(bool saveSession) => throw new NotSupportedException();
        public string Identifier => throw new NotSupportedException();
        public IADParameters Parameters => throw new NotSupportedException();
        public IADGeometryFactory GeometryFactory => throw new NotSupportedException();
        public object BindKeyToItem(ref Array pKey, ADObjectType objectType) => throw new NotSupportedException();
        public IObjectCollector SelectedObjects => throw new NotSupportedException();
        public bool IsGUIVisible => throw new NotSupportedException();
        public void SaveNew(ref object pDestination) => throw new NotSupportedException();
        public object PreviewSnapshot => throw new NotSupportedException();
        public void Select(IObjectCollector pEntities) => throw new NotSupportedException();
        public IADTargetProxy NewTargetProxy(IADOccurrence poccurrence, object ptarget) => throw new NotSupportedException();
        public void Highlight(object pTarget) => throw new NotSupportedException();
        public void SaveCurrentViewSnapshot(string fullImagePath, int width, int height, bool bUseCanvasAspectRatio, bool bUseCanvasWidthAndHeight) => throw new NotSupportedException();
        public IObjectCollector SelectedObjectsEx(ref IADPoint lastSelectedPoint) => throw new NotSupportedException();
        public void SaveAll(string destination) => throw new NotSupportedException();
        public void ExportSTEP(string fileName) => throw new NotSupportedException();
        public void ExportAP203(string fileName) => throw new NotSupportedException();
        public void ExportAP214(string fileName) => throw new NotSupportedException();
        public void ExportIGES(string fileName) => throw new NotSupportedException();
        public void ExportSAT(string fileName, int version) => throw new NotSupportedException();
        public void ExportSTL(string fileName, double maxCellSize, double normalDeviation, double surfaceDeviation) => throw new NotSupportedException();
        public void ExportBOM(string fileName) => throw new NotSupportedException();
        public void RegenerateDesign(bool deepRegenerate) => throw new NotSupportedException();
        public bool HasErrors => throw new NotSupportedException();
        public void ExportSTL2(string fileName) => throw new NotSupportedException();
        public void ExportSAT2(string fileName, int version, bool saveColorAttribute) => throw new NotSupportedException();
        public IADDesignAxes DesignAxes => throw new NotSupportedException();
        public IADPhysicalProperties PhysicalProperties(ADAccuracySetting accuracy) => throw new NotSupportedException();
        public IADTransformation ViewTransform => throw new NotSupportedException();
        public double ModelTolerance => throw new NotSupportedException();
        public IADConfigurations Configurations => throw new NotSupportedException();
        public IADSavedViews SavedViews => throw new NotSupportedException();
        public void ViewExtents(ref IAD2DPoint pUpperLeft, ref IAD2DPoint pBottomRight) => throw new NotSupportedException();
        public bool IsSectioning => throw new NotSupportedException();
        public IADIGESOptions IGESOptions => throw new NotSupportedException();
        public IADPoint CameraPosition => throw new NotSupportedException();
        public int CircularFacets => throw new NotSupportedException();
        public bool IsPerspective => throw new NotSupportedException();
        public IADDesignSelectionFilter SelectionFilter => throw new NotSupportedException();
    }

    class Configuration : IADConfiguration
    {
        public Configuration(IADDesignSession session) { DesignSession = session; }
        public IADDesignSession DesignSession { get; }
    }

    class UnitProperties : IADDesignProperties
    {
        public UnitProperties(ADUnits units) { ModelUnits = units; }
        public ADUnits ModelUnits { get; }
        public ADUnits MassUnits => throw new NotSupportedException();
        public double Density { get => throw new NotSupportedException(); set => throw new NotSupportedException(); }
        public string Number { get => throw new NotSupportedException(); set => throw new NotSupportedException(); }
        public string Description { get => throw new NotSupportedException(); set => throw new NotSupportedException(); }
        public ADUnits LengthDisplayUnits => throw new NotSupportedException();
        public ADUnits AngleDisplayUnits => throw new NotSupportedException();
        public object ExtendedDesignProperty(ADExtendedDesignProperty propertyID) => throw new NotSupportedException();
        public void ExtendedDesignProperty(ADExtendedDesignProperty propertyID, object propertyValue) => throw new NotSupportedException();
    }

    class PointCollection : IADDesignPoints
    {
        readonly PartSession session;
        public PointCollection(PartSession session) { this.session = session; }

        public IADDesignPoint CreatePoint(double XCoord, double YCoord, double ZCoord, string name)
        {
            Output.Print($"designpoint session=\"{session.Name}\" name=\"{name}\" point=({Output.Numbers(new[] { XCoord, YCoord, ZCoord })})");
            return null;
        }

        public IEnumerator GetEnumerator() => throw new NotSupportedException();
        public IADDesignPoint Item(object index) => throw new NotSupportedException();
        public int Count => throw new NotSupportedException();
        public DIEnum Enum => throw new NotSupportedException();
        public IADDesignSession Session => throw new NotSupportedException();
        public IADDesignPoint CreatePointFromCircularEdge(IADOccurrence pOccurrence, IADEdge pEdge, string name) => throw new NotSupportedException();
    }

    class PlaneCollection : IADDesignPlanes
    {
        readonly List<Plane> items;
        public PlaneCollection(string[] names) { items = names.Select(n => new Plane(n)).ToList(); }
        public int Count => items.Count;
        public IADDesignPlane Item(object index) => Lookup.Find(items, index, p => p.Name);

        public IEnumerator GetEnumerator() => throw new NotSupportedException();
        public DIEnum Enum => throw new NotSupportedException();
        public IADDesignSession Session => throw new NotSupportedException();
        public IADDesignPlane CreateBy3Points(IADOccurrence pOccurrence1, object pPnt1, IADOccurrence pOccurrence2, object pPnt2, IADOccurrence pOccurrence3, object pPnt3, string name) => throw new NotSupportedException();
        public IADDesignPlane CreateAtOffsetToPlane(IADOccurrence pOcc, object pPlaneObject, object Offset, string name) => throw new NotSupportedException();
        public IADDesignPlane CreateAtAngleToPlane(IADOccurrence pPlaneOcc, object pPlane, IADOccurrence pAxisOcc, object pAxis, object Angle, string name) => throw new NotSupportedException();
    }

    class Plane : IADDesignPlane
    {
        public Plane(string name) { Name = name; }
        public string Name { get; set; }

        public ADObjectType Type => throw new NotSupportedException();
        public ADDesignGeometryType PlaneType => throw new NotSupportedException();
        public IADRoot Root => throw new NotSupportedException();
        public IADDesignSession Session => throw new NotSupportedException();
        public void GetGeometry(out IADPoint ppPoint1, out IADPoint ppPoint2, out IADPoint ppPoint3) => throw new NotSupportedException();
        public IADVector Normal => throw new NotSupportedException();
        public IObjectCollector Parameters => throw new NotSupportedException();
        public IObjectCollector SourceObjects => throw new NotSupportedException();
        public void Delete() => throw new NotSupportedException();
    }

    class SketchCollection : IADSketches
    {
        readonly PartSession session;
        public SketchCollection(PartSession session) { this.session = session; }

        public IADSketch AddSketch(IADOccurrence pOccurrence, object pSketchPlane, string name) =>
            new Sketch($"session=\"{session.Name}\" plane=\"{((IADDesignPlane)pSketchPlane).Name}\" sketch=\"{name}\"");

        public IEnumerator GetEnumerator() => throw new NotSupportedException();
        public IADSketch Item(object index) => throw new NotSupportedException();
        public int Count => throw new NotSupportedException();
        public DIEnum Enum => throw new NotSupportedException();
        public IADDesignSession Session => throw new NotSupportedException();
    }

    class Sketch : IADSketch
    {
        public Sketch(string place) { Figures = new SketchFigures(place); }
        public IADSketchFigures Figures { get; }
        public void BeginChange() { }
        public void EndChange() { }

        public ADObjectType Type => throw new NotSupportedException();
        public string Name { get => throw new NotSupportedException(); set => throw new NotSupportedException(); }
        public IADRoot Root => throw new NotSupportedException();
        public IADDesignSession Session => throw new NotSupportedException();
        public bool IsClosed => throw new NotSupportedException();
        public IADVector SketchPlaneNormal => throw new NotSupportedException();
        public IADTargetProxy SketchPlane => throw new NotSupportedException();
        public bool IsConsumed => throw new NotSupportedException();
        public IADPartFeature ConsumingFeature => throw new NotSupportedException();
        public void Delete() => throw new NotSupportedException();
        public void BeginChangeEx(IADPoint pOrigin, IADVector pXAxis, IADVector pYDirection) => throw new NotSupportedException();
        public void MapFromWorldToSketch(IADPoint xyzPoint, out double uCoord, out double vCoord) => throw new NotSupportedException();
        public IADDimensions Dimensions => throw new NotSupportedException();
        public void GetExtents(out IAD2DPoint ppLower, out IAD2DPoint ppUpper) => throw new NotSupportedException();
        public IAnalyzedSketchData Analyze(bool bDisjointEnds, bool bOpenLoops, bool bOverLaps, bool bSelfIntersections, bool bDegenerateFigures, bool bHealSketch, double dblHealingTolerance) => throw new NotSupportedException();
        public void MapFromSketchToWorld(double uCoord, double vCoord, out IADPoint xyzPoint) => throw new NotSupportedException();
        public Array Key => throw new NotSupportedException();
        public bool IsSuppressed => throw new NotSupportedException();
        public bool IsActive => throw new NotSupportedException();
    }

    class SketchFigures : IADSketchFigures
    {
        readonly string place;
        public SketchFigures(string place) { this.place = place; }

        public IADSketchPoint AddSketchPoint(double XCoord, double YCoord)
        {
            Output.Print($"point {place} point=({Output.Numbers(new[] { XCoord, YCoord })})");
            return null;
        }

        public IADSketchLine AddLine(double X1, double Y1, double X2, double Y2)
        {
            Output.Print($"line {place} from=({Output.Numbers(new[] { X1, Y1 })}) to=({Output.Numbers(new[] { X2, Y2 })})");
            return null;
        }

        public IADSketchBspline AddBspline(int order, int numCtlPoints, ref Array pCtlPoints, ref Array pKnotVector, ref Array pWeights)
        {
            Output.Print($"bspline {place} order={order} controlpoints={numCtlPoints} points={Output.Points(pCtlPoints, 2)} knots={Output.Numbers(pKnotVector)} weights={Output.Numbers(pWeights)}");
            return null;
        }

        public IEnumerator GetEnumerator() => throw new NotSupportedException();
        public IADSketchFigure Item(object index) => throw new NotSupportedException();
        public int Count => throw new NotSupportedException();
        public DIEnum Enum => throw new NotSupportedException();
        public IADSketch Sketch => throw new NotSupportedException();
        public IADSketchCircle AddCircle(double XCenter, double YCenter, object Radius) => throw new NotSupportedException();
        public IADSketchCircularArc AddCircularArcByCenterStartAngle(double XCenter, double YCenter, double XStartPt, double YStartPt, double ArcAngle) => throw new NotSupportedException();
        public IADSketchCircularArc AddCircularArcByCenterStartEnd(double XCenter, double YCenter, double XStartPt, double YStartPt, double XEndPt, double YEndPt) => throw new NotSupportedException();
        public IObjectCollector AddRectangle(double Xlow, double Ylow, double Xhigh, double Yhigh) => throw new NotSupportedException();
        public IADSketchCircularArc AddCircularArcBy3Points(double XCenter, double YCenter, double XStartPt, double YStartPt, double XEndPt, double YEndPt) => throw new NotSupportedException();
        public IADSketchCircularArc AddCircularArc(double XCenter, double YCenter, double XStartPt, double YStartPt, double ArcAngle) => throw new NotSupportedException();
        public IADSketchFigure GetFigureByID(string ID) => throw new NotSupportedException();
    }

    class Sketch3DCollection : IAD3DSketches
    {
        readonly PartSession session;
        public Sketch3DCollection(PartSession session) { this.session = session; }

        public IAD3DSketch Add3DSketch(string name) => new Sketch3D($"session=\"{session.Name}\" sketch3d=\"{name}\"");

        public IEnumerator GetEnumerator() => throw new NotSupportedException();
        public IAD3DSketch Item(object index) => throw new NotSupportedException();
        public int Count => throw new NotSupportedException();
        public DIEnum Enum => throw new NotSupportedException();
        public IADDesignSession Session => throw new NotSupportedException();
    }

    class Sketch3D : IAD3DSketch
    {
        public Sketch3D(string place) { Figures = new SketchFigures3D(place); }
        public IAD3DSketchFigures Figures { get; }
        public void BeginChange() { }
        public void EndChange() { }

        public ADObjectType Type => throw new NotSupportedException();
        public string Name { get => throw new NotSupportedException(); set => throw new NotSupportedException(); }
        public IADRoot Root => throw new NotSupportedException();
        public IADDesignSession Session => throw new NotSupportedException();
        public bool IsConsumed => throw new NotSupportedException();
        public IADPartFeature ConsumingFeature => throw new NotSupportedException();
        public void Delete() => throw new NotSupportedException();
        public Array Key => throw new NotSupportedException();
        public bool IsSuppressed => throw new NotSupportedException();
        public bool IsActive => throw new NotSupportedException();
    }

    class SketchFigures3D : IAD3DSketchFigures
    {
        readonly string place;
        public SketchFigures3D(string place) { this.place = place; }

        public IAD3DSketchBspline AddBsplineByInterpolation(ref Array pInterpolationPoints)
        {
            Output.Print($"interpolated-bspline {place} points={Output.Points(pInterpolationPoints, 3)}");
            return null;
        }

        public IObjectCollector AddPolyline(ref Array pPoints)
        {
            Output.Print($"polyline {place} points={Output.Points(pPoints, 3)}");
            return null;
        }

        public IEnumerator GetEnumerator() => throw new NotSupportedException();
        public IAD3DSketchFigure Item(int index) => throw new NotSupportedException();
        public int Count => throw new NotSupportedException();
        public DIEnum Enum => throw new NotSupportedException();
        public IAD3DSketch Sketch => throw new NotSupportedException();
        public IAD3DSketchPoint AddPoint(IADPoint point) => throw new NotSupportedException();
        public IAD3DSketchPoint AddPoint(double x, double y, double z) => throw new NotSupportedException();
        public IAD3DSketchLine AddLine(double x1, double y1, double z1, double x2, double y2, double z2) => throw new NotSupportedException();
        public IAD3DSketchLine AddLine(IADPoint start, IADPoint end) => throw new NotSupportedException();
        public IAD3DSketchCircularArc AddCircularArcByCenterStartEnd(double XCenter, double YCenter, double ZCenter, double XStartPt, double YStartPt, double ZStartPt, double XEndPt, double YEndPt, double ZEndPt) => throw new NotSupportedException();
        public IAD3DSketchCircularArc AddCircularArcByCenterStartEnd(IADPoint center, IADPoint start, IADPoint end) => throw new NotSupportedException();
        public IAD3DSketchFigure GetFigureByID(string ID) => throw new NotSupportedException();
    }
}
