Imports System.Reflection
Imports Renvonix_Points
Imports RenvonixDesign.StandIn

' Drives Hauptform as a user would: sessions come from a sessions file for the CAD stand-in,
' what the stand-in receives is read from standard output.
Public Class FormDriver
    Public ReadOnly Form As New Hauptform()
    Private ReadOnly output As New IO.StringWriter()
    Public Shown As String

    Public Sub New(sessions As String)
        If sessions Is Nothing Then
            Environment.SetEnvironmentVariable(AutomationHook.SessionsSetting, Nothing)
        Else
            Dim file As String = IO.Path.GetTempFileName()
            IO.File.WriteAllText(file, sessions)
            Environment.SetEnvironmentVariable(AutomationHook.SessionsSetting, file)
        End If
        Console.SetOut(output)
    End Sub

    Public ReadOnly Property Sent As String()
        Get
            Return output.ToString().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        End Get
    End Property

    Public Sub Raise(handler As String)
        GetType(Hauptform).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Form, {Form, EventArgs.Empty})
    End Sub

    ' Mouse over the session box, then the session and, in 2D, the plane chosen.
    Public Sub Choose(session As String, Optional plane As String = Nothing)
        Raise("ComboBox1_MouseEnter")
        Form.ComboBox1.SelectedItem = session
        If plane IsNot Nothing Then Form.ListBox1.SelectedItem = plane
    End Sub

    ' Presses "Import .txt" and enters the file's path into the file dialog.
    Public Sub Import(lines As String)
        Dim file As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(file, lines)
        RaiseAnswering("cmdExcel_Click", Sub(dialog)
                                             dialog.Controls.OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.Text = "").Text = file
                                             dialog.Controls.OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
                                         End Sub)
    End Sub

    ' Presses "<=": a message box that it shows is closed, its title kept in Shown.
    Public Sub Send(mode As RadioButton, Optional threeD As Boolean = False)
        If threeD Then Form.RadioButton2.Checked = True
        mode.Checked = True
        RaiseAnswering("Button1_Click", Sub(box)
                                            Shown = box.Text
                                            box.Close()
                                        End Sub)
    End Sub

    ' Raises the handler; a dialog that it opens is handed to answer.
    Private Sub RaiseAnswering(handler As String, answer As Action(Of Form))
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   answer(Application.OpenForms(Application.OpenForms.Count - 1))
                               End Sub
        timer.Start()
        Raise(handler)
        timer.Stop()
    End Sub

    Public Sub Repaint()
        Using canvas As New Drawing.Bitmap(1, 1), graphics As Drawing.Graphics = Drawing.Graphics.FromImage(canvas)
            GetType(Form).GetMethod("OnPaint", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Form, {New PaintEventArgs(graphics, Drawing.Rectangle.Empty)})
        End Using
    End Sub
End Class
