Imports System.Reflection
Imports DragButton

Public Class PBDragButtonTests

    ''' <summary>
    ''' The On* methods are protected on Control, so they are reached by reflection to raise each
    ''' event as the control itself would.
    ''' </summary>
    Private Shared Sub Raise(control As Control, name As String, e As EventArgs)
        GetType(Control).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {e})
    End Sub

    <Fact>
    Public Sub MouseDownOnABorderLabelIsRaisedByTheTile()
        Using tile As New PBDragButton
            Dim seen As Object = Nothing
            AddHandler tile.MouseDown, Sub(sender, e) seen = sender
            ' A press on the left border label surfaces as the tile's own MouseDown, with the tile
            ' as sender.
            Raise(tile.lnLeft, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 2, 3, 0))
            Assert.Same(tile, seen)
        End Using
    End Sub

    <Fact>
    Public Sub CompleteShowsAMarkerOnlyOnAPlacedTile()
        Using tile As New PBDragButton
            tile.Complete = True
            ' Setting Complete on a tile that is not yet placed shows no marker; once the tile is
            ' placed, the marker shows even with Complete false.
            Assert.Null(tile.picOption.Image)
            tile.Placed = True
            tile.Complete = False
            Assert.NotNull(tile.picOption.Image)
        End Using
    End Sub

    <Fact>
    Public Sub TheCaptionIsDrawnWhenNoColourIsSet()
        Using tile As New PBDragButton, picture As New Bitmap(120, 40)
            tile.Size = picture.Size
            tile.BackColor = Color.White
            tile.Caption = "NJF-32xx"
            tile.DrawToBitmap(picture, New Rectangle(Point.Empty, picture.Size))
            ' Any pixel darker than half brightness inside the 80 by 24 middle area, against the
            ' white background, means the caption was drawn.
            Dim dark = From x In Enumerable.Range(20, 80), y In Enumerable.Range(8, 24)
                       Where picture.GetPixel(x, y).GetBrightness() < 0.5
            Assert.NotEmpty(dark)
        End Using
    End Sub

End Class
