''' <summary>Checks the screen's font size: the windows are laid out for normal size (96 dpi).</summary>
Public Class cFont

    ''' <summary>True, after telling the user, when the screen uses large fonts (more than 96 dpi).</summary>
    Public ReadOnly Property UsingLargFont() As Boolean
        Get
            Dim dpi As Single
            Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
                dpi = g.DpiX
            End Using
            If dpi <= 96 Then Return False
            MsgBox("The screen is set to large fonts (" & dpi & " dpi)." & vbCr _
                   & "Please set the font size to normal (96 dpi) and start again.", MsgBoxStyle.Exclamation, "  Large Fonts")
            Return True
        End Get
    End Property

End Class
