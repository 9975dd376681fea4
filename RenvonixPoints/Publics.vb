''' <summary>
''' Shared module state: a three-coordinate Double structure, one global Collection and two strings.
''' </summary>
Module Publics
    Public Structure EPT
        Dim PTX As Double
        Dim PTY As Double
        Dim PTZ As Double
    End Structure

    Public epoints As New Collection
    Public sess, config As String

End Module
