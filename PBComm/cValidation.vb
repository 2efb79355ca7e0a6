''' <summary>
''' The rules for a panel type's name, which becomes the name of the type's files: no character
''' that a file name can't hold.
''' </summary>
Public Class cValidation

    Private Const InvalidNameChars As String = "\/:*?""<>|"

    ''' <summary>True when the typed character may not stand in a type name (the caller then
    ''' drops it); control keys such as Backspace pass.</summary>
    Public Shared Function InvalidKeyChar(ByVal e As KeyPressEventArgs) As Boolean
        Return InvalidNameChars.IndexOf(e.KeyChar) >= 0
    End Function

    ''' <summary>The name without the characters a file name can't hold, and without spaces
    ''' and dots at its ends.</summary>
    Public Shared Function ValidPanelTypeName(ByVal name As String) As String
        If name Is Nothing Then Return ""
        Dim result As New System.Text.StringBuilder
        For Each c As Char In name
            If InvalidNameChars.IndexOf(c) < 0 AndAlso Not Char.IsControl(c) Then result.Append(c)
        Next
        Return result.ToString.Trim(" "c, "."c)
    End Function

End Class
