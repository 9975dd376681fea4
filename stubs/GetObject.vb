' Stand-in for the Visual Basic runtime's GetObject, which on Mono cannot reach a running
' instance and throws "Cannot create ActiveX component" for any class. Compiled into the program,
' it is found before Microsoft.VisualBasic.Interaction.GetObject, so the calls stay as they are.
' With an empty path it returns the running instance of the class with that ProgId: the first call
' makes it the way CreateObject does, later calls get the same one. When no such class can be
' made, CreateObject's exception is passed on, as the real GetObject throws when none runs.
Module RunningObjects
    Private ReadOnly running As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

    Public Function GetObject(Optional ByVal PathName As String = Nothing, Optional ByVal [Class] As String = Nothing) As Object
        If Not String.IsNullOrEmpty(PathName) Then
            Return Interaction.GetObject(PathName, [Class])
        End If
        Dim instance As Object = Nothing
        If Not running.TryGetValue([Class], instance) Then
            instance = CreateObject([Class])
            running([Class]) = instance
        End If
        Return instance
    End Function
End Module
