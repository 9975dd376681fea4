Namespace My
    ' Starts the program with Hauptform as its main form.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Renvonix_Points.Hauptform
        End Sub
    End Class
End Namespace
