''' <summary>Pictures of what a window shows.</summary>
Public Class cCaptureScreen

    ''' <summary>A bitmap of the control as it is drawn, with its child controls.</summary>
    Public Function GetFormImage(ByVal ctl As Control) As Bitmap
        Dim bmp As New Bitmap(Math.Max(1, ctl.Width), Math.Max(1, ctl.Height))
        ctl.DrawToBitmap(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height))
        Return bmp
    End Function

End Class
