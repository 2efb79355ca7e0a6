''' <summary>Pictures of what a window shows.</summary>
Public Class cCaptureScreen

    ''' <summary>A bitmap of what the window shows over the control: the control, its children
    ''' and whatever of the window lies over it (tiles placed over a panel, for example), drawn
    ''' from the controls themselves, so that another window in front is left out.</summary>
    Public Function GetFormImage(ByVal ctl As Control) As Bitmap
        Dim area As New Rectangle(0, 0, Math.Max(1, ctl.Width), Math.Max(1, ctl.Height))
        Dim top As Control = ctl
        Do While top.Parent IsNot Nothing
            area.Offset(top.Left, top.Top)
            top = top.Parent
        Loop
        Using whole As New Bitmap(area.Right, area.Bottom)
            If TypeOf top Is Form Then
                Using g As Graphics = Graphics.FromImage(whole)
                    g.Clear(top.BackColor)
                End Using
                DrawChildren(top, whole, Point.Empty, area)
            Else
                DrawWithChildren(top, whole, Point.Empty, area)
            End If
            Return whole.Clone(area, whole.PixelFormat)
        End Using
    End Function

    ''' <summary>Draws the control at the point when it reaches into the area, then its visible
    ''' children over it (Mono's DrawToBitmap draws the control alone).</summary>
    Private Shared Sub DrawWithChildren(ByVal ctl As Control, ByVal bmp As Bitmap, ByVal at As Point, ByVal area As Rectangle)
        If Not area.IntersectsWith(New Rectangle(at, ctl.Size)) Then Exit Sub
        ctl.DrawToBitmap(bmp, New Rectangle(at, ctl.Size))
        DrawChildren(ctl, bmp, at, area)
    End Sub

    ''' <summary>The back one first, so that those in front cover it as on the screen.</summary>
    Private Shared Sub DrawChildren(ByVal ctl As Control, ByVal bmp As Bitmap, ByVal at As Point, ByVal area As Rectangle)
        For i As Integer = ctl.Controls.Count - 1 To 0 Step -1
            Dim child As Control = ctl.Controls(i)
            If child.Visible Then DrawWithChildren(child, bmp, New Point(at.X + child.Left, at.Y + child.Top), area)
        Next
    End Sub

End Class
