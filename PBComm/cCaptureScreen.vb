''' <summary>Pictures of what a window shows.</summary>
Public Class cCaptureScreen

    ''' <summary>A bitmap of the control as it is drawn, with its child controls.</summary>
    Public Function GetFormImage(ByVal ctl As Control) As Bitmap
        Dim bmp As New Bitmap(Math.Max(1, ctl.Width), Math.Max(1, ctl.Height))
        DrawWithChildren(ctl, bmp, Point.Empty)
        Return bmp
    End Function

    ''' <summary>Draws the control at the point, then its visible children over it, the back one
    ''' first (Mono's DrawToBitmap draws the control alone).</summary>
    Private Shared Sub DrawWithChildren(ByVal ctl As Control, ByVal bmp As Bitmap, ByVal at As Point)
        ctl.DrawToBitmap(bmp, New Rectangle(at, ctl.Size))
        For i As Integer = ctl.Controls.Count - 1 To 0 Step -1
            Dim child As Control = ctl.Controls(i)
            If child.Visible Then DrawWithChildren(child, bmp, New Point(at.X + child.Left, at.Y + child.Top))
        Next
    End Sub

End Class
