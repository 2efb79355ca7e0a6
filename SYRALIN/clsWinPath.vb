Public Class clsWinPath
    Public Function GetWinPath() As String

        ' Environ returns an empty string when Windir is not set.
        Dim TmpWin As String = Environ("Windir")

        Return TmpWin
    End Function
    Public Function GetWinSystemPath() As String

        ' "\System" is appended as is, so Windir is taken to have no trailing backslash.
        Dim TmpSys As String = Environ("Windir") & "\System"

        Return TmpSys
    End Function
End Class
