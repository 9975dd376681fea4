Imports ValreVo
Imports Renvonix_Points.Publics


''' <summary>
''' Main Form for Renvonix Points and Splines
''' </summary>
Public Class Hauptform

    Private Const mPointRadius As Single = 5.0F

    ' Renvonix API Referenzvariablen festlegen und globale Variablen deklarieren
    Private objHook As IAutomationHook
    Private objRoot As IADRoot
    Private sessions As IADSessions

    '*************************************************************************************************
    ' Hier folgt Quellcode, der die Designs und Ebenen etc. in Form der Listbxen zum Forms hinzufügt.
    '*************************************************************************************************
    ' Wenn Maus überhalb der Combobox ist, soll beim Click darauf ein Update stattfinden.
    Private Sub ComboBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.MouseEnter
        Try
            ' GetObject with no path attaches to an already running instance and throws when none
            ' is running; the list then stays as it is.
            objHook = GetObject(, "ValreVo.AutomationHook")
            objRoot = objHook.Root
        Catch ex As Exception
            ' Renvonix Application nicht vorhanden.
            Return
        End Try

        sessions = objRoot.Sessions
        ComboBox1.Items.Clear()
        For i As Integer = 0 To sessions.Count - 1 Step 1
            ComboBox1.Items.Add(sessions.Item(i).Name)
        Next i
    End Sub
    ' Wenn Auswahl erfolgt soll entsprechend aktualisiert werden.
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim objSession As IADDesignSession
        Dim i, modelUnits, multipl As Integer
        Dim objPlanes As IADDesignPlanes

        Try
            objHook = GetObject(, "ValreVo.AutomationHook")
            objRoot = objHook.Root

            ListBox1.Items.Clear()
            ' Hole die Sessions.
            sessions = objRoot.Sessions
            ' Sessions are looked up by the name shown in ComboBox1.
            objSession = sessions.Item(ComboBox1.SelectedItem.ToString)

            ' Konvertiere skalierung mm -> angezeigte Einheit.
            modelUnits = objSession.ActiveConfiguration.DesignSession.DesignProperties.ModelUnits
            ' Welche Maßeinheit ist in der aktuellen Session aktiv?
            If modelUnits = ADUnits.AD_MILLIMETER Then multipl = 1    'mm
            If modelUnits = ADUnits.AD_CENTIMETER Then multipl = 10    'cm
            If modelUnits = ADUnits.AD_METER Then multipl = 1000    'm

            ' Planes auflisten, in denen die Punkte bzw. Splines gesetzt werden sollen.
            objPlanes = objSession.DesignPlanes
            For i = 0 To objPlanes.Count - 1 Step 1
                ListBox1.Items.Add(objPlanes.Item(i).Name)
            Next
        Catch ex As Exception
            ' Renvonix Application nicht vorhanden.
            MsgBox("Renvonix Application is not available. Please start Renvonix!", MsgBoxStyle.Critical, "Error")
            Return
        End Try
    End Sub
    ' Refreshen nach Nutzereingaben
    Private Sub Hauptform_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim i As Integer
        Try
            ' Runs on every repaint until a session is chosen, so the session list follows sessions
            ' opened or closed in the meantime; a chosen session stays chosen.
            If ComboBox1.SelectedIndex <> -1 Then Return
            objHook = GetObject(, "ValreVo.AutomationHook")
            objRoot = objHook.Root
            ' Hole die Sessions.
            sessions = objRoot.Sessions
            ComboBox1.Items.Clear()
            For i = 0 To sessions.Count - 1
                ComboBox1.Items.Add(sessions.Item(i).Name)
            Next
        Catch ex As Exception
            ' Renvonix Application nicht vorhanden.
            Return
        End Try
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(ListBox1.SelectedItem.ToString)
    End Sub
    Private Sub Hauptform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MsgBox("Renvonix Points and Splines (c) 2009 Max Example" & vbNewLine & "Many thanks to Dr. Paul Sample for his great help with spline-mathematics!", MsgBoxStyle.Information, "About")
    End Sub

    '*******************************************************************
    ' Hier folgt Quellcode, der die exel-Datei einliest und die punkte
    '*******************************************************************

    Private Sub cmdExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcel.Click
        ' Zunächst alle Punkte löschen, die noch nicht verarbeitet wurden.
        epoints.Clear()
        Dim newPoint As EPT
        newPoint = Nothing
        Dim countEmptyCells, n As Integer
        Dim data As System.IO.StreamReader = Nothing
        countEmptyCells = 0
        n = 1
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        Try
            Dim x_, y_, z_ As Double
            Dim X_str, Y_str, Z_str As String

            ' Datein einlesen.
            Dim fDialog As OpenFileDialog = New OpenFileDialog()
            fDialog.Filter = "txt files (*.txt)|*.txt"
            fDialog.FilterIndex = 2
            fDialog.RestoreDirectory = True
            If fDialog.ShowDialog() = DialogResult.OK Then

                ' True makes the reader detect the encoding from a byte order mark.
                data = New System.IO.StreamReader(fDialog.FileName, True)
                Dim zeile As String = ""
                ' ReadLine returns Nothing at end of file, which VB compares equal to "", so the
                ' loop stops at end of file or at the first blank line; rows after a blank line
                ' are not read.
                zeile = data.ReadLine
                Dim p() As String
                ' Einlesen der Daten.
                While zeile <> ""

                    ' The appended ";0" gives a two-column row a third element, so "1;2" reads as
                    ' z = 0; a one-column row still lacks p(2) and ends in the import error below.
                    ' Columns after the third are ignored.
                    p = Split(zeile + ";0", ";")

                    ' Val reads only a period as decimal separator regardless of culture, so a
                    ' comma is turned into a period first: "1,5" then gives 1.5 instead of 1.
                    X_str = Replace(p(0), ",", ".")
                    Y_str = Replace(p(1), ",", ".")
                    Z_str = Replace(p(2), ",", ".")

                    n = n + 1

                    ' A row of separators only (";;") also ends the import; the reader is still
                    ' closed at ImportEnde.
                    If X_str = "" And Y_str = "" And Z_str = "" Then
                        GoTo ImportEnde
                    End If

                    x_ = Val(X_str)
                    y_ = Val(Y_str)
                    z_ = Val(Z_str)

                    ' A cell counts as empty when Val gives 0 but the text does not start with
                    ' "0": "" and non-numeric text are counted, "0.0" is not, "-0" and " 0" are.
                    If x_ = 0 And Strings.Left(X_str, 1) <> "0" Then
                        countEmptyCells = countEmptyCells + 1
                    End If
                    If y_ = 0 And Strings.Left(Y_str, 1) <> "0" Then
                        countEmptyCells = countEmptyCells + 1
                    End If
                    If z_ = 0 And Strings.Left(Z_str, 1) <> "0" Then
                        countEmptyCells = countEmptyCells + 1
                    End If

                    newPoint.PTX = x_
                    newPoint.PTY = y_
                    newPoint.PTZ = z_

                    epoints.Add(newPoint)

                    txtBox1.Text = "Imported Points: " & epoints.Count
                    ' auslesen bis data-EOF
                    zeile = data.ReadLine
                End While
ImportEnde:
                data.Close()
            End If

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

            txtBox1.Text = txtBox1.Text & vbNewLine & "Number of imported Points: " & epoints.Count
            If epoints.Count > 0 Then
                Button1.Enabled = True
                ' Gruppe zur Interpolation disablen.
                GroupBox4.Enabled = False
                ' CheckBox2 (close Spline) disablen
                CheckBox2.Enabled = False
                ' NumericUpDown1 (Ordnung) disablen
                NumericUpDown1.Enabled = False

                ' Options follow the point count: one point allows only Points, two add Line,
                ' three or more add the spline modes, closing, order and interpolation.
                If epoints.Count = 1 Then
                    ' RadioButton3 Enablen
                    RadioButton3.Enabled = True
                    ' RadioButton4 (spline) disablen
                    RadioButton4.Enabled = False
                    ' RadioButton5 (pline) disablen
                    RadioButton5.Enabled = False
                    ' RadioButton6 (pline) disablen
                    RadioButton6.Enabled = False
                    ' CheckBox2 (close Spline) disablen
                    CheckBox2.Enabled = False
                    ' NumericUpDown1 (Ordnung) disablen
                    NumericUpDown1.Enabled = False
                End If
                If epoints.Count = 2 Then
                    ' RadioButton3 Enablen
                    RadioButton3.Enabled = True
                    ' RadioButton4 (spline) enablen
                    RadioButton4.Enabled = True
                    ' RadioButton5 (pline) disablen
                    RadioButton5.Enabled = False
                    ' RadioButton6 (pline) disablen
                    RadioButton6.Enabled = False
                    ' CheckBox2 (close Spline) disablen
                    CheckBox2.Enabled = False
                    ' NumericUpDown1 (Ordnung) disablen
                    NumericUpDown1.Enabled = False
                End If
                If epoints.Count > 2 Then
                    ' RadioButton3 enablen
                    RadioButton3.Enabled = True
                    ' RadioButton4 (spline) enablen
                    RadioButton4.Enabled = True
                    ' RadioButton5 (pline) enablen
                    RadioButton5.Enabled = True
                    ' RadioButton6 (pline) enablen
                    RadioButton6.Enabled = True
                    ' CheckBox2 (close Spline) enablen
                    CheckBox2.Enabled = True
                    ' NumericUpDown1 (Ordnung) enablen
                    NumericUpDown1.Enabled = True
                    ' Gruppe zur Interpolation enablen.
                    GroupBox4.Enabled = True
                    ' Im 3D-Modus: Ordnung und Interpolation disablen.
                    If RadioButton2.Checked Then
                        ' The 3D branch of Button1_Click reads neither the order nor the
                        ' chordal/centripetal choice, so both stay off in 3D.
                        NumericUpDown1.Enabled = False
                        GroupBox4.Enabled = False
                    End If
                End If
            End If

            ' Wenn Kurve geschlossen, soll das Häkchen am Close Spline aufhören zu existieren,
            ' und disabled werden.
            Dim pStart, pEnd As EPT
            pStart = Nothing
            pEnd = Nothing
            ' Vergleich erster und letzter Punkt
            pStart = epoints(1)
            pEnd = epoints(epoints.Count)

            ' Exact equality on all three coordinates; a curve already closed in the file is not
            ' closed again, so the option is cleared and locked.
            If pStart.PTX = pEnd.PTX And pStart.PTY = pEnd.PTY And pStart.PTZ = pEnd.PTZ Then
                CheckBox2.Checked = False
                CheckBox2.Enabled = False
                txtBox1.Text = txtBox1.Text & vbNewLine & "Curve is closed." & vbNewLine
            Else
                If epoints.Count > 2 Then
                    CheckBox2.Enabled = True
                End If
            End If

            ' Bei Leeren Zellen wurde eine 0 als Wert verwendet. Die Anzahl dieser w erden hier ausgegeben.
            If countEmptyCells > 0 Then
                txtBox1.Text = txtBox1.Text & vbNewLine & "Warning: " & countEmptyCells & " empty cells found. Empty cells get 0 as Value."
            End If

        Catch ex As Exception
            If data IsNot Nothing Then data.Close()
            txtBox1.Text = txtBox1.Text & vbNewLine & "Error importing Data" & vbNewLine & vbNewLine & "Please check if format (1;2;3) is ok!"
            Button1.Enabled = False
        End Try
    End Sub

    '*******************************************************************
    ' Übertragung nach Renvonix
    '*******************************************************************

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim multipl As Integer
        Dim objDesignPoints As IADDesignPoints
        Dim objPlanes As IADDesignPlanes
        Dim objPartSession As IADPartSession
        Dim objDesignSession As IADDesignSession
        Dim objSketches As IADSketches
        Dim objSketch As IADSketch
        Dim objFigures As IADSketchFigures
        Dim sessions As IADSessions
        Dim objSketch3Ds As IAD3DSketches
        Dim objSketch3D As IAD3DSketch
        Dim objFigures3D As IAD3DSketchFigures
        Dim i As Integer

        ' Hole aktuelle Sitzung
        Try
            objHook = GetObject(, "ValreVo.AutomationHook")
            objRoot = objHook.Root
        Catch ex As Exception
            ' Renvonix nicht gestartet
            Return
        End Try

        ' Sichergehen, dass Variablen eine gewisse Vorbelegung besitzen.
        If RadioButton2.Checked = True Then
            If ComboBox1.Text = "" Then
                MsgBox("Please choose a session first!", MsgBoxStyle.Information, "No session defined")
                Return
            End If
        End If

        ' Für 2D Modi
        If RadioButton1.Checked = True Then
            ' A session is required in both modes, a plane only in 2D.
            If ComboBox1.Text = "" Then
                MsgBox("Please choose a session first!", MsgBoxStyle.Information, "No session defined")
                Return
            End If
            If ListBox1.SelectedItem = "" Then
                MsgBox("Please choose a plane first!", MsgBoxStyle.Information, "No plane defined")
                Return
            End If
        End If

        Try

            sessions = objRoot.Sessions
            ' Hier die designsession zuweisen von der aus exportiert werden soll.
            objDesignSession = sessions.Item(ComboBox1.Text)
            ' The same session is held twice: the part-session type supplies Sketches and
            ' Sketches3D, the design-session type supplies units, design points and planes.
            objPartSession = sessions.Item(ComboBox1.Text)

            ' Konvertiere skalierung mm -> angezeigte Einheit.
            Dim modelUnits As Integer
            ' Only codes 200, 201 and 202 set multipl (1, 10, 1000); for any other code nothing is
            ' sent. Every coordinate is divided by it: 250 from the file is sent as 25 in a cm session.
            modelUnits = objDesignSession.ActiveConfiguration.DesignSession.DesignProperties.ModelUnits

            ' Welche Maßeinheit ist in der aktuellen Session aktiv?
            If modelUnits = ADUnits.AD_MILLIMETER Then multipl = 1    'mm
            If modelUnits = ADUnits.AD_CENTIMETER Then multipl = 10    'cm
            If modelUnits = ADUnits.AD_METER Then multipl = 1000    'm
            If multipl = 0 Then
                MsgBox("The model unit of this session is not supported. Please use mm, cm or m!", MsgBoxStyle.Information, "Unsupported unit")
                Return
            End If

            ' Hole die designPoint Collection der Session.
            objDesignPoints = objDesignSession.DesignPoints

            ' Holle die Planes der objDesignSession
            objPlanes = objDesignSession.DesignPlanes

            Dim point, lastpoint As EPT
            point = Nothing
            lastpoint = Nothing

            ' Jetzt prüfen in welchen Modus der Anwenter ist. (2D oder 3D)
            ' erstmal 3D
            Dim closeOK As Integer
            closeOK = 0
            If RadioButton2.Checked = True Then
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                If CheckBox2.Checked = True Then
                    closeOK = 1
                Else
                    closeOK = 0
                End If


                ' Flat x,y,z triples, one per point, plus one triple for the closing point when
                ' CheckBox2 is set: 4 points closed give 15 entries, indices 0 to 14.
                Dim pointArray3D((epoints.Count + closeOK) * 3 - 1) As Double
                Dim j As Integer = 0
                ' Hier nur Punkte eintragen und ggf. geschlossenen Spline als 3D-Group,
                ' oder als Polyline einsetzen.
                For i = 1 To epoints.Count
                    point = epoints(i)
                    pointArray3D(j) = point.PTX / multipl
                    pointArray3D(j + 1) = point.PTY / multipl
                    pointArray3D(j + 2) = point.PTZ / multipl
                    j = j + 3

                    ' Zunächst nur einfach die Punkte eintragen.
                    If RadioButton3.Checked Or RadioButton6.Checked Then
                        ' Design points are created only for Points and Spline + PTS, named PT1,
                        ' PT2, ... in import order.
                        objDesignPoints.CreatePoint(point.PTX / multipl, point.PTY / multipl, point.PTZ / multipl, "PT" & i)
                    End If

                    ' Percentage of points done: with 50 points, i = 25 gives 25 / 0.5 = 50; the
                    ' last point gives 100.
                    ProgressBar1.Value = (i / (epoints.Count / 100))

                Next i

                If CheckBox2.Checked = True Then

                    ' Fills the extra triple reserved through closeOK with the first point, so
                    ' both curve calls below end where they start.
                    pointArray3D(j) = pointArray3D(0)
                    pointArray3D(j + 1) = pointArray3D(1)
                    pointArray3D(j + 2) = pointArray3D(2)

                End If

                If RadioButton5.Checked Or RadioButton6.Checked Then
                    objSketch3Ds = objPartSession.Sketches3D
                    objSketch3D = objSketch3Ds.Add3DSketch("3D Sketch")
                    objFigures3D = objSketch3D.Figures
                    objSketch3D.BeginChange()
                    objFigures3D.AddBsplineByInterpolation(pointArray3D)
                    objSketch3D.EndChange()
                End If

                If RadioButton4.Checked = True Then
                    objSketch3Ds = objPartSession.Sketches3D
                    objSketch3D = objSketch3Ds.Add3DSketch("3D Sketch")
                    objFigures3D = objSketch3D.Figures
                    objSketch3D.BeginChange()
                    ' In 3D the Line option sends one polyline through all triples, while the 2D
                    ' path draws separate segments.
                    objFigures3D.AddPolyline(pointArray3D)
                    objSketch3D.EndChange()
                End If
                txtBox1.Text = txtBox1.Text & vbNewLine & "Done..."
                ProgressBar1.Value = 0
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                ' Ends the 3D path; everything below is 2D only and needs the plane chosen in
                ' ListBox1.
                Return
            End If

            Dim plane As IADDesignPlane
            plane = objPlanes.Item(ListBox1.SelectedItem)

            ' Jetzt benötige wir eine objSketch als Handle für die Sketchcollection
            objSketches = objPartSession.Sketches
            ' The sketch is named after the plane; only PTX and PTY reach it, PTZ is dropped in
            ' 2D.
            objSketch = objSketches.AddSketch(Nothing, plane, "Sketch " & ListBox1.SelectedItem)

            ' Hole die SketchFigures Collection
            objFigures = objSketch.Figures

            ' Einstellen der Werte aus der Liste in OSketch
            ' vorher verbinden für blöde Beta Version
            objSketch.BeginChange()

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            ' Punkte setzen.
            For i = 1 To epoints.Count
                point = epoints(i)

                ' Only the Spline option skips sketch points; Points, Line and Spline + PTS all
                ' place them.
                If RadioButton5.Checked Then
                    ' Nur mit Linien oder Polyline bearbeiten.
                Else
                    objFigures.AddSketchPoint(point.PTX / multipl, point.PTY / multipl)
                End If

                ' Linien direkt einzeichnen.
                If RadioButton4.Checked = True And i > 1 Then
                    lastpoint = epoints(i - 1)
                    objFigures.AddLine(lastpoint.PTX / multipl, lastpoint.PTY / multipl, point.PTX / multipl, point.PTY / multipl)

                End If

                ' Nur wenn mehr als ein Punkt vorhanden
                If RadioButton4.Checked = True And i > 1 Then
                    lastpoint = epoints(i - 1)
                End If

                ProgressBar1.Value = (i / (epoints.Count / 100))
            Next i

            If RadioButton5.Checked Or RadioButton6.Checked Then

                If CheckBox2.Checked = True Then
                    point = epoints(1)
                    ' The first point is appended temporarily so the interpolation sees a closed
                    ' loop; the Remove after AddBspline takes it off again, and the two must stay
                    ' paired.
                    epoints.Add(point)
                End If
                ' Setzen des/der B-Splines mit/ohne Controll-Polygon
                ' Interpolation durchführen.
                ' Mit Zentripetal- oder Chordal-Parametrisierung.

                ' Anpassungen an translate: Aktuelle Array-Dimension entspricht (-1).
                Dim m As Integer = epoints.Count - 1
                ' m above is the number of chords and the last array index: 5 points give m = 4,
                ' chords 0 to 3.
                Dim q As Double

                ' x- und y-Koordinaten werden separat interpoliert
                Dim px2(m), py2(m), deltax(m), deltay(m), b2x(m), b2y(m) As Double
                Dim x(m), y(m), x2(m), y2(m), lambda(m) As Double
                ' Only indices 1 and 2 of these arrays are read or written.
                Dim smx(2, 2), smy(2, 2), sChx(2, 2), sChy(2, 2) As Double
                Dim bx(2), by(2) As Double
                Dim j, k As Integer

                For j = 0 To m
                    point = epoints(j + 1)
                    px2(j) = point.PTX
                    py2(j) = point.PTY
                Next j

                ' Berechnung der Sehnenlängen
                For j = 0 To m - 1
                    ' Chords are in file units; scaling by multipl happens only when Pk is filled.
                    deltax(j) = px2(j + 1) - px2(j)
                    deltay(j) = py2(j + 1) - py2(j)
                Next j
                For j = 0 To m - 1
                    ' RadioButton7 (chordal) uses the chord length, otherwise (centripetal) its
                    ' square root: a (3,4) chord gives 5 or about 2.236. Two equal consecutive
                    ' points give 0 here, and the divisions by lambda below then yield non-finite
                    ' Double values rather than an exception.
                    If RadioButton7.Checked = True Then
                        lambda(j) = System.Math.Sqrt((deltax(j) ^ 2 + deltay(j) ^ 2))
                    Else
                        lambda(j) = System.Math.Sqrt(System.Math.Sqrt((deltax(j) ^ 2 + deltay(j) ^ 2)))
                    End If
                Next j

                ' q is about 3.732; terms are scaled by q^m or q^(m-k), e.g. q^4 is about 194.
                q = 2 + System.Math.Sqrt(3)

                ' Schleife über die Splinestücke j = 0, 1, ..., m-1
                For j = 0 To m - 1

                    ' Koeffizienten zurücksetzen
                    For k = 0 To m - 1
                        ' b2x and b2y are accumulated with + below, so they must start at 0 for
                        ' every piece.
                        b2x(k) = 0
                        b2y(k) = 0
                    Next k

                    ' erste Zeile des LGS mit Randbedingung
                    smx(1, 1) = 1
                    smx(1, 2) = 0
                    smx(2, 1) = 0
                    smx(2, 2) = 1
                    bx(1) = 2 / (q ^ m * lambda(j)) * smx(1, 1) + 1 / q ^ m * smx(2, 1)
                    bx(2) = 2 / (q ^ m * lambda(j)) * smx(1, 2) + 1 / q ^ m * smx(2, 2)
                    ' Forward rows fill b2x/b2y from index 0 upward (k), backward rows from m-1
                    ' downward (m-k-1), so each index 0..m-1 gets exactly one term of each kind
                    ' per piece.
                    b2x(0) = b2x(0) + bx(2)
                    b2y(0) = b2y(0) + 2 * bx(2) - lambda(j) / 2 * bx(1)

                    ' die letzte Zeile des LGS mit Randbedingung wird aufgebaut.
                    smy(1, 1) = 1
                    smy(1, 2) = 0
                    smy(2, 1) = 0
                    smy(2, 2) = 1
                    ' (j + m - 1) Mod m is the chord before j, taken cyclically: j = 0 and m = 4
                    ' give 3.
                    by(1) = smy(1, 1) * lambda(j) / (q ^ m * lambda((j + m - 1) Mod m)) + smy(1, 2) * 2 * lambda(j) / (q ^ m * lambda((j + m - 1) Mod m) ^ 2)
                    by(2) = smy(2, 1) * lambda(j) / (q ^ m * lambda((j + m - 1) Mod m)) + smy(2, 2) * 2 * lambda(j) / (q ^ m * lambda((j + m - 1) Mod m) ^ 2)
                    b2x(m - 1) = b2x(m - 1) + by(1)
                    b2y(m - 1) = b2y(m - 1) + 2 * by(1) + lambda(j) / 2 * by(2)

                    ' Die restlichen Zeilen des LGS werden aufgebaut
                    For k = 1 To m - 1
                        sChx(1, 1) = -2 / q * smx(1, 1) - lambda((j + k - 1) Mod m) / (2 * q) * smx(2, 1)
                        sChx(1, 2) = -2 / q * smx(1, 2) - lambda((j + k - 1) Mod m) / (2 * q) * smx(2, 2)
                        sChx(2, 1) = -6 / (q * lambda((j + k - 1) Mod m)) * smx(1, 1) - 2 / q * smx(2, 1)
                        sChx(2, 2) = -6 / (q * lambda((j + k - 1) Mod m)) * smx(1, 2) - 2 / q * smx(2, 2)

                        bx(1) = 2 * lambda(j) / (q ^ (m - k) * lambda((j + k) Mod m) ^ 2) * sChx(1, 1) + lambda(j) / (q ^ (m - k) * lambda((j + k) Mod m)) * sChx(2, 1)
                        bx(2) = 2 * lambda(j) / (q ^ (m - k) * lambda((j + k) Mod m) ^ 2) * sChx(1, 2) + lambda(j) / (q ^ (m - k) * lambda((j + k) Mod m)) * sChx(2, 2)
                        b2x(k) = b2x(k) + bx(2)
                        b2y(k) = b2y(k) + 2 * bx(2) - lambda(j) / 2 * bx(1)

                        ' Die Koeffizientenmatrix wird für den nächsten Schritt aufgehoben
                        smx(1, 1) = sChx(1, 1)
                        smx(1, 2) = sChx(1, 2)
                        smx(2, 1) = sChx(2, 1)
                        smx(2, 2) = sChx(2, 2)

                        sChy(1, 1) = smy(1, 1) * (-2 / q) + smy(1, 2) * (-6 / (q * lambda((j + m - k) Mod m)))
                        sChy(1, 2) = smy(1, 1) * (-lambda((j + m - k) Mod m) / (2 * q)) + smy(1, 2) * (-2 / q)
                        sChy(2, 1) = smy(2, 1) * (-2 / q) + smy(2, 2) * (-6 / (q * lambda((j + m - k) Mod m)))
                        sChy(2, 2) = smy(2, 1) * (-lambda((j + m - k) Mod m) / (2 * q)) + smy(2, 2) * (-2 / q)

                        by(1) = sChy(1, 1) * lambda(j) / (q ^ (m - k) * lambda((j + m - k - 1) Mod m)) + sChy(1, 2) * 2 * lambda(j) / (q ^ (m - k) * lambda((j + m - k - 1) Mod m) ^ 2)
                        by(2) = sChy(2, 1) * lambda(j) / (q ^ (m - k) * lambda((j + m - k - 1) Mod m)) + sChy(2, 2) * 2 * lambda(j) / (q ^ (m - k) * lambda((j + m - k - 1) Mod m) ^ 2)
                        b2x(m - k - 1) = b2x(m - k - 1) + by(1)
                        b2y(m - k - 1) = b2y(m - k - 1) + 2 * by(1) + lambda(j) / 2 * by(2)

                        ' Die Koeffizientenmatrix wird für den nächsten Schritt aufgehoben
                        smy(1, 1) = sChy(1, 1)
                        smy(1, 2) = sChy(1, 2)
                        smy(2, 1) = sChy(2, 1)
                        smy(2, 2) = sChy(2, 2)
                    Next k

                    ' die vorletzte Zeile wird aufgebaut
                    sChx(1, 1) = -2 / q * smx(1, 1) - lambda((j + m - 1) Mod m) / (2 * q) * smx(2, 1)
                    sChx(1, 2) = -2 / q * smx(1, 2) - lambda((j + m - 1) Mod m) / (2 * q) * smx(2, 2)
                    sChx(2, 1) = -6 / (q * lambda((j + m - 1) Mod m)) * smx(1, 1) - 2 / q * smx(2, 1)
                    sChx(2, 2) = -6 / (q * lambda((j + m - 1) Mod m)) * smx(1, 2) - 2 / q * smx(2, 2)

                    ' die Koefizienten in der Hauptdiagonalen des LGS ermitteln
                    Dim hauptDiag As Double
                    ' All weights of this piece are divided by this value, built from the matrix
                    ' left after the last row.
                    hauptDiag = 2 / q ^ m - (sChx(1, 1) + sChx(2, 2))
                    For k = 0 To m - 1
                        b2x(k) = b2x(k) / hauptDiag
                        b2y(k) = b2y(k) / hauptDiag
                    Next k

                    ' Die Polygonpunkte des Splinestücks berechnen.
                    x(j) = px2(j)
                    ' Each piece yields two polygon points, (x, y) weighted by b2x and (x2, y2)
                    ' weighted by b2y, both starting from the piece's own point.
                    y(j) = py2(j)
                    x2(j) = px2(j)
                    y2(j) = py2(j)
                    For k = 0 To m - 1
                        ' For m = 4 and j = 2, k = 0..3 reads chords 2, 3, 0, 1.
                        x(j) = x(j) + b2x(k) * deltax((j + k) Mod m)
                        y(j) = y(j) + b2x(k) * deltay((j + k) Mod m)
                        x2(j) = x2(j) + b2y(k) * deltax((j + k) Mod m)
                        y2(j) = y2(j) + b2y(k) * deltay((j + k) Mod m)
                    Next k
                Next j

                ' Berechnung der Polygonpunkte der Splinemittelung

                ' Öffnen-/Schließen-Verfahren:

                Dim pkIndex, closedSlots As Integer
                Dim openCurve As Boolean
                pkIndex = 0
                closedSlots = 0
                openCurve = False

                ' Closure is judged on x and y only, after the optional appended point.
                If px2(0) = px2(m) And py2(0) = py2(m) Then
                    openCurve = False
                    closedSlots = 4
                    pkIndex = 2
                Else
                    openCurve = True
                End If

                ' Pk holds flat x,y pairs. Open: 4m entries, e.g. 4 points give m = 3 and 12
                ' entries. Closed: 4 extra entries and the loop starts at index 2, e.g. 5 points
                ' with the repeat give m = 4 and 20 entries, filled from 2 to 17.
                Dim Pk(4 * m - 1 + closedSlots) As Double

                ' Polygonpunkte der iterativen Mittelungskurve werden für die Ausgabe eingelesen
                For j = 0 To m - 1
                    Pk(pkIndex) = x(j) / multipl
                    Pk(pkIndex + 1) = y(j) / multipl
                    Pk(pkIndex + 2) = x2(j) / multipl
                    Pk(pkIndex + 3) = y2(j) / multipl
                    pkIndex = pkIndex + 4
                Next j

                If openCurve = True Then
                    ' Erster Punkt.
                    point = epoints(1)
                    ' The first and last pair are overwritten with the actual end points, so the
                    ' curve starts and ends on them.
                    Pk(0) = point.PTX / multipl
                    Pk(1) = point.PTY / multipl
                    ' Letzter Punkt.
                    point = epoints(epoints.Count)
                    ' With closedSlots = 0 this is the same slot as UBound(Pk) - 1.
                    Pk(4 * m - 2) = point.PTX / multipl
                    Pk(4 * m - 1) = point.PTY / multipl

                Else
                    ' Erster Punkt.
                    point = epoints(1)
                    Pk(0) = point.PTX / multipl
                    Pk(1) = point.PTY / multipl
                    ' Letzter Punkt.
                    point = epoints(epoints.Count)
                    Pk(UBound(Pk) - 1) = point.PTX / multipl
                    Pk(UBound(Pk)) = point.PTY / multipl
                End If


                ' *****************************************************************
                ' Jetzt soll das Einsetzen der Spline-Punkte in Renvonix geschehen.
                ' *****************************************************************

                Dim order, knoten As Integer
                ' NumericUpDown1 limits the order to 2..8, default 3.
                order = CType(NumericUpDown1.Value, Integer)
                knoten = 0
                ' m now counts control points; UBound(Pk) + 1 is always even, so the division is
                ' exact: 12 entries give 6.
                m = (UBound(Pk) + 1) / 2
                Dim ks(order - 1 + m + 1) As Double
                ' Knots are uniform integers and do not depend on the chosen parametrisation.
                ' There are order entries of 0, then 1 up to m - order + 1, then that value order
                ' more times. Order 3 and m = 6 give 0,0,0,1,2,3,4,4,4,4. If order exceeds m,
                ' every entry stays 0.
                For i = 0 To order - 1 + m + 1
                    If i > order - 1 Then
                        If i <= m Then
                            knoten = knoten + 1
                            ks(i) = knoten
                        Else
                            ks(i) = knoten
                        End If
                    Else
                        ks(i) = knoten
                    End If
                Next i

                ' Hier erfolgt die Eingaberoutine eines BSplines.
                ' Momentan kann nur eine Kurve im 2D-Raum übertragen werden.

                ' Zunächst die Gewichte.
                Dim gewichte(m - 1) As Double
                ' All weights are 1, so the spline is non-rational.
                For i = 0 To m - 1
                    gewichte(i) = 1
                Next i

                objFigures.AddBspline(order, m, Pk, ks, gewichte)

                If CheckBox2.Checked Then
                    ' Removes the closing point appended before the interpolation, so epoints
                    ' again holds only the imported points.
                    epoints.Remove(epoints.Count)
                End If

            End If


            ' Closes the BeginChange opened before the point loop, for every 2D mode.
            objSketch.EndChange()
            txtBox1.Text = txtBox1.Text & vbNewLine & "Done..."
            ProgressBar1.Value = 0
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Catch ex As Exception
            MsgBox("An Error occured. Please check if the Session exists!", MsgBoxStyle.Information, "Error")
            ProgressBar1.Value = 0
            ' Session and plane lists are cleared so a session has to be picked again; the list
            ' refills on mouse-over or repaint.
            ComboBox1.SelectAll()
            ComboBox1.SelectedItem = ""
            ComboBox1.Items.Clear()
            ListBox1.Items.Clear()
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Return
        End Try
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            ListBox1.Enabled = True
            ' Spline settings need at least three points and 2D mode; switching to 3D turns them
            ' and the plane list off.
            If Publics.epoints.Count > 2 Then
                GroupBox4.Enabled = True
                NumericUpDown1.Enabled = True
            End If
        Else
            ListBox1.Enabled = False
            GroupBox4.Enabled = False
            NumericUpDown1.Enabled = False
        End If
    End Sub

    Private Sub ComboX_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtBox1.Text = "The order of the input parameters was changed." & vbNewLine & vbNewLine & "Please re-read the Excel Workbook."
        Button1.Enabled = False
    End Sub

    Private Sub ComboY_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtBox1.Text = "The order of the input parameters was changed." & vbNewLine & vbNewLine & "Please re-read the Excel Workbook."
        Button1.Enabled = False
    End Sub

    Private Sub ComboZ_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtBox1.Text = "The order of the input parameters was changed." & vbNewLine & vbNewLine & "Please re-read the Excel Workbook."
        Button1.Enabled = False
    End Sub
End Class
