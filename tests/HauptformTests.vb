Imports Renvonix_Points

' Hauptform's tasks, each run against the CAD stand-in, then the import and transfer rules they rest on.
<Collection("Hauptform")>
Public Class HauptformTests
    ''' <summary>
    ''' Each row is a session name and its unit. Points are sent scaled to that unit: in cm, the
    ''' first point 1;2 arrives as (0.1 0.2), and in m as (0.001 0.002).
    ''' </summary>
    Private Const Sessions As String = "Part1;mm" & vbLf & "Bracket;cm" & vbLf & "Site;m" & vbLf & "Sketchpad;unitless" & vbLf
    Private Const FourPoints As String = "1;2;3" & vbLf & "4;6;8" & vbLf & "10;3;5" & vbLf & "12;9;2" & vbLf

    <Fact>
    Public Sub SessionBoxListsTheOpenSessions()
        Dim driver As New FormDriver(Sessions)
        ' The session box is only filled when the mouse enters it.
        driver.Raise("ComboBox1_MouseEnter")
        Assert.Equal({"Part1", "Bracket", "Site", "Sketchpad"}, driver.Form.ComboBox1.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub ChoosingASessionListsItsPlanes()
        Dim driver As New FormDriver(Sessions)
        driver.Choose("Bracket", "YZ Plane")
        Assert.Equal({"XY Plane", "YZ Plane", "ZX Plane"}, driver.Form.ListBox1.Items.Cast(Of String)())
        ' A repaint must keep both the chosen session and the chosen plane.
        driver.Repaint()
        Assert.Equal("Bracket", driver.Form.ComboBox1.SelectedItem)
        Assert.Equal("YZ Plane", driver.Form.ListBox1.SelectedItem)
    End Sub

    <Fact>
    Public Sub WithoutTheCadApplicationNothingIsListedOrSent()
        ' No sessions file is set, so the box stays empty, and import and send still run without
        ' printing anything.
        Dim driver As New FormDriver(Nothing)
        driver.Raise("ComboBox1_MouseEnter")
        Assert.Empty(driver.Form.ComboBox1.Items)
        driver.Import(FourPoints)
        driver.Send(driver.Form.RadioButton3)
        Assert.Empty(driver.Sent)
    End Sub

    <Fact>
    Public Sub ImportReadsSemicolonRowsUpToTheFirstBlankLine()
        Dim driver As New FormDriver(Sessions)
        ' The comma in "1,5" is read as a decimal point, and the missing third cell becomes 0,
        ' counted as one empty cell. The blank line ends the import, so "7;8;9" is never read.
        driver.Import("1,5;2" & vbLf & "x;4;5" & vbLf & vbLf & "7;8;9" & vbLf)
        Dim first As Publics.EPT = Publics.epoints(1)
        Assert.Equal({1.5, 2.0, 0.0}, {first.PTX, first.PTY, first.PTZ})
        Assert.Equal(2, Publics.epoints.Count)
        Assert.Contains("Warning: 1 empty cells found.", driver.Form.txtBox1.Text)
        ' With so few points the spline mode is disabled, while the line mode stays enabled.
        Assert.False(driver.Form.RadioButton5.Enabled)
        Assert.True(driver.Form.RadioButton4.Enabled)
    End Sub

    <Fact>
    Public Sub ImportOfABadRowReportsAnError()
        Dim driver As New FormDriver(Sessions)
        ' A row with a single cell is an error, and "<=" is disabled afterwards.
        driver.Import("1" & vbLf)
        Assert.Contains("Error importing Data", driver.Form.txtBox1.Text)
        Assert.False(driver.Form.Button1.Enabled)
    End Sub

    <Fact>
    Public Sub ImportOfAClosedCurveLocksClosing()
        Dim driver As New FormDriver(Sessions)
        ' Repeating the first point at the end marks the curve as closed, so the close checkbox is
        ' locked.
        driver.Import(FourPoints & "1;2;3" & vbLf)
        Assert.Contains("Curve is closed.", driver.Form.txtBox1.Text)
        Assert.False(driver.Form.CheckBox2.Enabled)
    End Sub

    <Fact>
    Public Sub PointsGoOntoThePlaneInModelUnits()
        Dim driver As New FormDriver(Sessions)
        driver.Import(FourPoints)
        driver.Choose("Bracket", "YZ Plane")
        driver.Send(driver.Form.RadioButton3)
        Assert.Equal(4, driver.Sent.Length)
        ' On a 2D plane only x and y are sent, even on the YZ plane.
        Assert.Equal("point session=""Bracket"" plane=""YZ Plane"" sketch=""Sketch YZ Plane"" point=(0.1 0.2)", driver.Sent(0))
        driver.Choose("Site", "YZ Plane")
        driver.Send(driver.Form.RadioButton3)
        Assert.EndsWith("point=(0.001 0.002)", driver.Sent(4))
        driver.Choose("Sketchpad", "YZ Plane")
        driver.Send(driver.Form.RadioButton3)
        ' A unitless session shows a message box and sends nothing, so the count stays at 8.
        Assert.Equal("Unsupported unit", driver.Shown)
        Assert.Equal(8, driver.Sent.Length)
    End Sub

    <Fact>
    Public Sub LineJoinsConsecutivePoints()
        Dim driver As New FormDriver(Sessions)
        driver.Import(FourPoints)
        driver.Choose("Part1", "XY Plane")
        driver.Send(driver.Form.RadioButton4)
        Dim lines = driver.Sent.Where(Function(l) l.StartsWith("line ")).ToArray()
        ' Four points give three segments, and lines(1) joins the second and third points.
        Assert.Equal(3, lines.Length)
        Assert.EndsWith("from=(4 6) to=(10 3)", lines(1))
    End Sub

    <Fact>
    Public Sub SplineRunsFromTheFirstToTheLastPoint()
        Dim driver As New FormDriver(Sessions)
        driver.Import(FourPoints)
        driver.Choose("Part1", "XY Plane")
        driver.Send(driver.Form.RadioButton5)
        Dim spline As String = Assert.Single(driver.Sent)
        ' With 6 control points and order 3 there are 6+3+1 = 10 knots, clamped at 0 and 4, and
        ' all weights are 1.
        Assert.StartsWith("bspline session=""Part1"" plane=""XY Plane"" sketch=""Sketch XY Plane"" order=3 controlpoints=6 points=(1 2) ", spline)
        Assert.Contains(" (12 9) knots=0 0 0 1 2 3 4 4 4 4 weights=1 1 1 1 1 1", spline)
    End Sub

    <Fact>
    Public Sub SplineWithPointsSendsBoth()
        Dim driver As New FormDriver(Sessions)
        driver.Import(FourPoints)
        driver.Choose("Part1", "XY Plane")
        driver.Send(driver.Form.RadioButton6)
        Assert.Equal(4, driver.Sent.Count(Function(l) l.StartsWith("point ")))
        Assert.Single(driver.Sent.Where(Function(l) l.StartsWith("bspline ")))
    End Sub

    <Fact>
    Public Sub ClosedSplineEndsAtItsStartAndKeepsTheImportedPoints()
        Dim driver As New FormDriver(Sessions)
        driver.Import(FourPoints)
        driver.Choose("Part1", "XY Plane")
        driver.Form.CheckBox2.Checked = True
        driver.Form.NumericUpDown1.Value = 4
        driver.Send(driver.Form.RadioButton5)
        Dim spline As String = Assert.Single(driver.Sent)
        ' Closing raises the count to 10 control points and 10+4+1 = 15 knots. The curve ends back
        ' at (1 2), yet epoints keeps its four imported points.
        Assert.Contains("order=4 controlpoints=10 points=(1 2) ", spline)
        Assert.Contains(" (1 2) knots=0 0 0 0 1 2 3 4 5 6 7 7 7 7 7 ", spline)
        Assert.Equal(4, Publics.epoints.Count)
    End Sub

    <Fact>
    Public Sub ThreeDPointsBecomeNamedDesignPoints()
        Dim driver As New FormDriver(Sessions)
        driver.Import(FourPoints)
        driver.Choose("Bracket")
        driver.Send(driver.Form.RadioButton3, threeD:=True)
        Assert.Equal(4, driver.Sent.Length)
        ' The fourth point, 12;9;2, is named PT4 and scaled to cm.
        Assert.Equal("designpoint session=""Bracket"" name=""PT4"" point=(1.2 0.9 0.2)", driver.Sent(3))
    End Sub

    <Fact>
    Public Sub ThreeDLineIsOnePolyline()
        Dim driver As New FormDriver(Sessions)
        driver.Import(FourPoints)
        driver.Choose("Part1")
        driver.Send(driver.Form.RadioButton4, threeD:=True)
        ' In the mm session the 3D coordinates are sent unscaled, all in one polyline.
        Assert.Equal({"polyline session=""Part1"" sketch3d=""3D Sketch"" points=(1 2 3) (4 6 8) (10 3 5) (12 9 2)"}, driver.Sent)
    End Sub

    <Fact>
    Public Sub ThreeDClosedSplineInterpolatesBackToTheStart()
        Dim driver As New FormDriver(Sessions)
        driver.Import(FourPoints)
        driver.Choose("Part1")
        driver.Form.CheckBox2.Checked = True
        driver.Send(driver.Form.RadioButton5, threeD:=True)
        ' The closed 3D spline repeats the first point at the end.
        Assert.Equal({"interpolated-bspline session=""Part1"" sketch3d=""3D Sketch"" points=(1 2 3) (4 6 8) (10 3 5) (12 9 2) (1 2 3)"}, driver.Sent)
    End Sub
End Class
