''' <summary>
''' Returns the Windows directory from the Windir environment variable, or that path plus "\System".
''' </summary>
Public Class clsWinPath
    Public Function GetWinPath() As String

        Return Environ("Windir")
    End Function
    Public Function GetWinSystemPath() As String

        Return Environ("Windir") & "\System"
    End Function
End Class
