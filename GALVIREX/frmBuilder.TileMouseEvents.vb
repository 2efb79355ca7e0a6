' Handles mouse and keyboard input for tile placement on the builder form, and paints the tiles
' that have been placed. A left press on a palette picture box passes the box's Tag and a tile
' type to newTile_MouseDown, which reserves a free slot in IntcurrentTile and turns the Tag into a
' TileHeights value for TileMouseDown; palette presses are ignored while RunCatalog is True. A
' plain left press on a placed cTile calls TileMouseDown with that tile's own type and height
' instead. While Dragging is set, moves and releases go to TileMouseMove and TileMouseUp, whose
' Boolean argument is False for a new palette tile and True for a placed one. Once CaptureTile has
' set Captured, holding Ctrl switches to insert mode: the panel move handlers test where the
' captured tile would land, InsertStatus sets Ctrl_Insert, the cursor and the status bar, and a
' left click on a panel calls InsertTile.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports DragButton
Imports GALVIREX.HCPAD
Imports System.Drawing.Text

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts dragging a new tile out of the palette. index is the palette box's Tag, "0" to "8",
    ''' and selects the height: each step adds 8, so "0" gives TH_8, "3" gives TH_32 and "8" gives
    ''' TH_72. The final False tells TileMouseDown that the tile comes from the palette and is not
    ''' already placed; cTile_MouseDown passes True.
    ''' </summary>
    Private Sub newTile_MouseDown(ByVal index As String, ByVal e As System.Windows.Forms.MouseEventArgs, ByVal TileType As TileTypes)
        ' The drag cursor is set before the free-slot search, so it is already showing when the
        ' out-of-tiles message appears.
        Cursor = cCursors.customCursors(0)

        ' The reserved slot is kept in IntcurrentTile, because the palette MouseMove and MouseUp
        ' handlers find the dragged tile through this field and not through their sender.
        IntcurrentTile = FindAvailableTileIndex()
        ' A result of 100 is the only one treated as "no free slot". In that case no tile is
        ' started, although IntcurrentTile still holds 100.
        If IntcurrentTile = 100 Then
            MsgBox("Error - Ran out of Tiles to place.", MsgBoxStyle.Information, "  ProjectPanel - Error")
        Else
            ' A Tag outside "0" to "8" matches no case. Nothing is started, and IntcurrentTile
            ' keeps the slot just reserved.
            Select Case index
                Case "0" : TileMouseDown(IntcurrentTile, TileType, TileHeights.TH_8, e, False)
                Case "1" : TileMouseDown(IntcurrentTile, TileType, TileHeights.TH_16, e, False)
                Case "2" : TileMouseDown(IntcurrentTile, TileType, TileHeights.TH_24, e, False)
                Case "3" : TileMouseDown(IntcurrentTile, TileType, TileHeights.TH_32, e, False)
                Case "4" : TileMouseDown(IntcurrentTile, TileType, TileHeights.TH_40, e, False)
                Case "5" : TileMouseDown(IntcurrentTile, TileType, TileHeights.TH_48, e, False)
                Case "6" : TileMouseDown(IntcurrentTile, TileType, TileHeights.TH_56, e, False)
                Case "7" : TileMouseDown(IntcurrentTile, TileType, TileHeights.TH_64, e, False)
                Case "8" : TileMouseDown(IntcurrentTile, TileType, TileHeights.TH_72, e, False)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Returns the caption's width in pixels as GDI+ MeasureString computes it for the tile's own
    ''' font. It needs the Graphics from a live paint event, so it can only be called while a tile
    ''' is painting.
    ''' </summary>
    Public Function TextWidth(ByVal e As System.Windows.Forms.PaintEventArgs, ByVal index As Int16) As Single
        Dim s As New SizeF
        s = e.Graphics.MeasureString(cTile(index).Caption, cTile(index).Font)
        Return s.Width
    End Function

    ''' <summary>
    ''' Same measurement as TextWidth, but returns the height. It also relies on the paint event's
    ''' Graphics.
    ''' </summary>
    Private Function TextHeight(ByVal e As System.Windows.Forms.PaintEventArgs, ByVal index As Int16) As Single
        Dim s As New SizeF
        s = e.Graphics.MeasureString(cTile(index).Caption, cTile(index).Font)
        Return s.Height
    End Function

    ''' <summary>
    ''' Draws a tile's caption centred in the tile. The size is measured with MeasureString, each
    ''' side is rounded with CInt, and the box is offset by half the free space on each axis.
    ''' Example: a tile 115 wide with text measuring 40.6 gives tw = 41 and x = (115 - 41) / 2 = 37;
    ''' a 116-wide tile gives 37.5, which CInt rounds to the even 38. A caption wider or taller than
    ''' the tile gives a negative offset, so it starts outside the tile's left or top edge.
    ''' </summary>
    Private Sub RenderText(ByVal e As System.Windows.Forms.PaintEventArgs, ByVal index As Integer)
        Dim s As New SizeF
        s = e.Graphics.MeasureString(cTile(index).Caption, cTile(index).Font)
        Dim tw As Integer = CInt(s.Width)
        Dim th As Integer = CInt(s.Height)
        Dim tStyle As TextFormatFlags = TextFormatFlags.Default
        ' TextRenderer draws with GDI in the system control-text colour, with default flags,
        ' inside the box worked out above.
        TextRenderer.DrawText(e.Graphics, cTile(index).Caption, cTile(index).Font, New Rectangle(CInt((cTile(index).Width - tw) / 2), CInt((cTile(index).Height - th) / 2), tw, th), SystemColors.ControlText, tStyle)
    End Sub

    ''' <summary>
    ''' Fills a width by height rectangle in fillcolor after moving the drawing origin down by dy.
    ''' The TranslateTransform stays on e.Graphics after the method returns. Everything drawn later
    ''' in the same paint pass is shifted too, and calls add up: two calls with dy = 10 place the
    ''' second fill at y = 20. Width and height are rounded to whole pixels, and the brush is
    ''' disposed once the fill is done.
    ''' </summary>
    Public Sub DrawRectangleRectangle(ByVal e As System.Windows.Forms.PaintEventArgs, ByVal fillcolor As Color, ByVal width As Single, ByVal height As Single, ByVal dy As Single)
        Dim mySolidBrush As New SolidBrush(color:=fillcolor)
        Dim t As New Rectangle(0, 0, CInt(width), CInt(height))
        e.Graphics.SmoothingMode = SmoothingMode.HighQuality
        e.Graphics.TranslateTransform(0, dy)
        e.Graphics.FillRectangle(mySolidBrush, t)
        mySolidBrush.Dispose()
    End Sub


    ''' <summary>
    ''' Draws a one-pixel line between two points, rounding each coordinate to an integer. The dash
    ''' style is Solid unless one is passed in. The pen is created and disposed within the call, so
    ''' no GDI+ object outlives it.
    ''' </summary>
    Private Sub DrawLinePoint(ByVal e As System.Windows.Forms.PaintEventArgs, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal myPenColor As System.Drawing.Color, Optional ByVal Dash_Style As Drawing2D.DashStyle = Drawing2D.DashStyle.Solid)
        Dim myPoint1 As New Point(CInt(x1), CInt(y1))
        Dim myPoint2 As New Point(CInt(x2), CInt(y2))
        Dim myPen2 As New Pen(myPenColor, 1)
        myPen2.DashStyle = Dash_Style
        e.Graphics.DrawLine(myPen2, myPoint1, myPoint2)
        myPen2.Dispose()
    End Sub

    ''' <summary>
    ''' Paints one placed tile; the HCPAD sender's Index selects the cTile entry. Tiles of type
    ''' None_PT are left completely blank, with no caption. Every other type gets its caption
    ''' centred by RenderText, after any extra lines.
    ''' </summary>
    Private Sub cTile_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim Index As Int16 = CType(sender, HCPAD).Index

        If cTile(Index).Type = HCPAD.TileTypes.None_PT Then Exit Sub

        ' Matched wood sets get three 115-pixel horizontal rules measured up from the tile's
        ' bottom edge, at Height - 47, Height - 96 and Height - 144. Example: a tile 192 high gets
        ' lines at y = 145, 96 and 48.
        If cTile(Index).Type = HCPAD.TileTypes.MatchedWoodSet Then
            DrawLinePoint(e, 0, cTile(Index).Height - 47, 115, cTile(Index).Height - 47, Color.Black, Drawing2D.DashStyle.Solid)
            DrawLinePoint(e, 0, cTile(Index).Height - 96, 115, cTile(Index).Height - 96, Color.Black, Drawing2D.DashStyle.Solid)
            DrawLinePoint(e, 0, cTile(Index).Height - 48 - 96, 115, cTile(Index).Height - 48 - 96, Color.Black, Drawing2D.DashStyle.Solid)
        End If

        RenderText(e, Index)

    End Sub

    ''' <summary>
    ''' Handles a press on a placed tile. Both branches first store the tile in IntcurrentTile. A
    ''' left press without Ctrl starts moving the tile. Any other button, or a left press with Ctrl
    ''' held, cancels dragging and sets up the tile's context menu instead.
    ''' </summary>
    Private Sub cTile_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim index As Int16 = CType(sender, HCPAD).Index
        IntcurrentTile = index

        If e.Button = Windows.Forms.MouseButtons.Left And CtrL_Down = False Then
            Cursor = cCursors.customCursors(0)
            TileMouseDown(index, cTile(index).Type, cTile(index).TileHeight, e, True)
        Else
            Dragging = False
            ' Tag.ToString requires every cTile to have a non-Nothing Tag; a Nothing Tag raises
            ' NullReferenceException here. The colour item is shown only for tiles tagged exactly
            ' "Fabric".
            Select Case cTile(index).Tag.ToString 'function performed on item
                Case "Fabric" : mnuTileColor.Visible = True
                Case Else : mnuTileColor.Visible = False
            End Select
            ' The insert item appears only for the three shortest heights, TH_8, TH_16 and TH_24.
            ' It is hidden for all taller tiles.
            If cTile(index).TileHeight = TileHeights.TH_8 Or cTile(index).TileHeight = TileHeights.TH_16 Or cTile(index).TileHeight = TileHeights.TH_24 Then
                mnuInsertTile.Visible = True
            Else
                mnuInsertTile.Visible = False
            End If
            ' Records the click's Y within the tile, in the tile's own coordinates, as
            ' intColorSpecify.
            intColorSpecify = e.Y
        End If

    End Sub

    Private Sub cTile_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' While a left-button drag of this placed tile is under way without Ctrl, each move goes to
    ''' TileMouseMove with the sender's own index. Otherwise only the cursor changes.
    ''' </summary>
    Private Sub cTile_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim index As Int32 = cmm.ConvertStrToInt(CInt(CType(sender, HCPAD).Index))

        If Dragging And e.Button = Windows.Forms.MouseButtons.Left And CtrL_Down = False Then
            TileMouseMove(index)
        Else
            If CtrL_Down = False Then
                Cursor = cCursors.customCursors(1)
            Else
                ' In Ctrl insert mode, hovering over a placed tile goes through
                ' InsertStatus(False). That clears Ctrl_Insert and shows "Cannot insert tile.", so
                ' a point over an existing tile is never accepted for insertion.
                Cursor = InsertStatus(False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ends a drag of a placed tile on release of any mouse button, not only the left one. True
    ''' tells TileMouseUp that the tile was already placed. Dragging is cleared afterwards, so later
    ''' moves only update the cursor.
    ''' </summary>
    Private Sub cTile_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim index As Int32 = cmm.ConvertStrToInt(CInt(CType(sender, HCPAD).Index))

        If Dragging And CtrL_Down = False Then
            TileMouseUp(index, True)
            Dragging = False
            Cursor = cCursors.customCursors(1)
        End If

    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so it runs only where it has been attached with
    ''' AddHandler. Its Tag picks the height, as with the other palette boxes, and the type is
    ''' always Technology_Wood_Dbl.
    ''' </summary>
    Private Sub Wood_Technology_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then newTile_MouseDown(CType(sender, PictureBox).Tag, e, TileTypes.Technology_Wood_Dbl)
    End Sub

    Private Sub Wood_Technology_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The box that received the press keeps the mouse capture, so its MouseMove keeps firing while
    ''' the pointer crosses the form. During a drag the moves therefore go to the tile reserved in
    ''' IntcurrentTile rather than to the sender.
    ''' </summary>
    Private Sub Wood_Technology_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Dragging Then
            TileMouseMove(IntcurrentTile)
        Else
            Cursor = cCursors.customCursors(1)
        End If
    End Sub

    ''' <summary>
    ''' False marks the released tile as a new palette tile for TileMouseUp.
    ''' </summary>
    Private Sub Wood_Technology_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Dragging Then TileMouseUp(IntcurrentTile, False)
    End Sub

    ''' <summary>
    ''' Restores the normal cursor when the pointer leaves any of the nine Ex_Wood palette boxes.
    ''' </summary>
    Private Sub Ex_Wood_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ex_Wood_3.MouseLeave, Ex_Wood_2.MouseLeave, Ex_Wood_1.MouseLeave, Ex_Wood_0.MouseLeave, _
        Ex_Wood_4.MouseLeave, Ex_Wood_5.MouseLeave, Ex_Wood_6.MouseLeave, Ex_Wood_7.MouseLeave, Ex_Wood_8.MouseLeave
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same as Wood_Technology_MouseMove, for the Ex_Wood boxes. This group has its own handler and
    ''' is not part of the shared palette MouseMove list below.
    ''' </summary>
    Private Sub Ex_Wood_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_Wood_1.MouseMove, Ex_Wood_2.MouseMove, Ex_Wood_3.MouseMove, Ex_Wood_0.MouseMove, _
        Ex_Wood_4.MouseMove, Ex_Wood_5.MouseMove, Ex_Wood_6.MouseMove, Ex_Wood_7.MouseMove, Ex_Wood_8.MouseMove
        If Dragging Then
            TileMouseMove(IntcurrentTile)
        Else
            Cursor = cCursors.customCursors(1)
        End If
    End Sub

    ''' <summary>
    ''' Ends a new-tile drag started from an Ex_Wood box.
    ''' </summary>
    Private Sub Ex_Wood_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_Wood_1.MouseUp, Ex_Wood_2.MouseUp, Ex_Wood_3.MouseUp, Ex_Wood_0.MouseUp, _
        Ex_Wood_4.MouseUp, Ex_Wood_5.MouseUp, Ex_Wood_6.MouseUp, Ex_Wood_7.MouseUp, Ex_Wood_8.MouseUp
        If Dragging Then TileMouseUp(IntcurrentTile, False)
    End Sub

    ''' <summary>
    ''' The nine Ex_Wood boxes create plain Wood tiles, with the height taken from each box's Tag.
    ''' </summary>
    Private Sub Ex_Wood_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_Wood_1.MouseDown, Ex_Wood_2.MouseDown, Ex_Wood_3.MouseDown, Ex_Wood_0.MouseDown, _
        Ex_Wood_4.MouseDown, Ex_Wood_5.MouseDown, Ex_Wood_6.MouseDown, Ex_Wood_7.MouseDown, Ex_Wood_8.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then newTile_MouseDown(CType(sender, PictureBox).Tag, e, TileTypes.Wood)
    End Sub

    ''' <summary>
    ''' Only WoodSet boxes 2 to 7 are wired, so only the heights those Tags carry can be created for
    ''' this type. cTile_Paint draws the extra horizontal rules on these tiles.
    ''' </summary>
    Private Sub Ex_WoodSet_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_WoodSet_2.MouseDown, Ex_WoodSet_3.MouseDown, Ex_WoodSet_4.MouseDown, _
        Ex_WoodSet_5.MouseDown, Ex_WoodSet_6.MouseDown, Ex_WoodSet_7.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then newTile_MouseDown(CType(sender, PictureBox).Tag, e, TileTypes.MatchedWoodSet)
    End Sub

    ''' <summary>
    ''' The Ex_Special boxes create Special tiles, with the height taken from each box's Tag.
    ''' </summary>
    Private Sub Ex_Special_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_Special_2.MouseDown, Ex_Special_3.MouseDown, Ex_Special_4.MouseDown, _
        Ex_Special_5.MouseDown, Ex_Special_6.MouseDown, Ex_Special_7.MouseDown, Ex_Special_8.MouseDown, Ex_Special_0.MouseDown, Ex_Special_1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            If e.Button = Windows.Forms.MouseButtons.Left Then newTile_MouseDown(CType(sender, PictureBox).Tag, e, TileTypes.Special)
        End If
    End Sub

    Private Sub Ex_Fabric_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_Fabric_8.MouseDown, Ex_Fabric_7.MouseDown, Ex_Fabric_6.MouseDown, _
        Ex_Fabric_5.MouseDown, Ex_Fabric_4.MouseDown, Ex_Fabric_3.MouseDown, Ex_Fabric_2.MouseDown, Ex_Fabric_1.MouseDown, Ex_Fabric_0.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then newTile_MouseDown(CType(sender, PictureBox).Tag, e, TileTypes.Fabric)
    End Sub

    ''' <summary>
    ''' For these boxes the tile type comes from the last character of the control's Name, while the
    ''' Tag still gives the height. Endings 1 and 4 give Dbl, 2 and 5 give L, and 3 and 6 give R;
    ''' for example Ex_Technology_5 creates a Technology_Fab_L tile. Any other ending creates
    ''' nothing.
    ''' </summary>
    Private Sub Ex_Technology_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_Technology_1.MouseDown, Ex_Technology_2.MouseDown, Ex_Technology_3.MouseDown, _
            Ex_Technology_4.MouseDown, Ex_Technology_5.MouseDown, Ex_Technology_6.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            Select Case cmm.LastChar(CType(sender, PictureBox).Name.ToString)
                Case "1", "4" : newTile_MouseDown(CType(sender, PictureBox).Tag, e, TileTypes.Technology_Fab_Dbl)
                Case "2", "5" : newTile_MouseDown(CType(sender, PictureBox).Tag, e, TileTypes.Technology_Fab_L)
                Case "3", "6" : newTile_MouseDown(CType(sender, PictureBox).Tag, e, TileTypes.Technology_Fab_R)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The four steel boxes all create Steel tiles, with heights taken from their Tags.
    ''' </summary>
    Private Sub Ex_Steel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_Steel0.MouseDown, Ex_Steel1.MouseDown, Ex_Steel2.MouseDown, Ex_Steel3.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then newTile_MouseDown(CType(sender, PictureBox).Tag, e, TileTypes.Steel)
    End Sub

    ''' <summary>
    ''' Green fabric boxes 0 to 8 create Fabric_Green tiles.
    ''' </summary>
    Private Sub Ex_Fab_Green_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_Fab_Green1.MouseDown, Ex_Fab_Green2.MouseDown, Ex_Fab_Green3.MouseDown, _
    Ex_Fab_Green4.MouseDown, Ex_Fab_Green5.MouseDown, Ex_Fab_Green6.MouseDown, Ex_Fab_Green7.MouseDown, Ex_Fab_Green0.MouseDown, Ex_Fab_Green8.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then newTile_MouseDown(CType(sender, PictureBox).Tag, e, TileTypes.Fabric_Green)
    End Sub

    ''' <summary>
    ''' Chooses the type from the Name's last character in the same way as Ex_Technology_MouseDown,
    ''' but using the FabGreen technology types.
    ''' </summary>
    Private Sub Ex_Fab_Green_Tech_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_Fab_Green_Tech1.MouseDown, Ex_Fab_Green_Tech2.MouseDown, _
            Ex_Fab_Green_Tech3.MouseDown, Ex_Fab_Green_Tech4.MouseDown, Ex_Fab_Green_Tech5.MouseDown, Ex_Fab_Green_Tech6.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            Select Case cmm.LastChar(CType(sender, PictureBox).Name.ToString)
                Case "1", "4" : newTile_MouseDown(CType(sender, PictureBox).Tag, e, TileTypes.Technology_FabGreen_Dbl)
                Case "2", "5" : newTile_MouseDown(CType(sender, PictureBox).Tag, e, TileTypes.Technology_FabGreen_L)
                Case "3", "6" : newTile_MouseDown(CType(sender, PictureBox).Tag, e, TileTypes.Technology_FabGreen_R)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Laminate boxes 0 to 8 create Laminate tiles.
    ''' </summary>
    Private Sub Ex_Laminate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_Laminate0.MouseDown, Ex_Laminate1.MouseDown, Ex_Laminate2.MouseDown, _
        Ex_Laminate3.MouseDown, Ex_Laminate4.MouseDown, Ex_Laminate5.MouseDown, Ex_Laminate6.MouseDown, Ex_Laminate7.MouseDown, Ex_Laminate8.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then newTile_MouseDown(CType(sender, PictureBox).Tag, e, TileTypes.Laminate)
    End Sub


    ''' <summary>
    ''' A single box creates Open tiles; its Tag alone sets their height.
    ''' </summary>
    Private Sub Ex_Open_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles EX_Open1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then newTile_MouseDown(CType(sender, PictureBox).Tag, e, TileTypes.Open)
    End Sub

    ''' <summary>
    ''' A single box creates Glass tiles, with the height from its Tag.
    ''' </summary>
    Private Sub Ex_Glass_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_Glass1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then newTile_MouseDown(CType(sender, PictureBox).Tag, e, TileTypes.Glass)
    End Sub

    ''' <summary>
    ''' Uses the same name-ending rule as the other technology palettes: 1 or 4 gives Dbl, 2 or 5
    ''' gives L, 3 or 6 gives R.
    ''' </summary>
    Private Sub Ex_Laminate_Tech_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_Laminate_Tech1.MouseDown, Ex_Laminate_Tech2.MouseDown, Ex_Laminate_Tech3.MouseDown, _
        Ex_Laminate_Tech4.MouseDown, Ex_Laminate_Tech5.MouseDown, Ex_Laminate_Tech6.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            Select Case cmm.LastChar(CType(sender, PictureBox).Name.ToString)
                Case "1", "4" : newTile_MouseDown(CType(sender, PictureBox).Tag, e, TileTypes.Technology_Laminate_Dbl)
                Case "2", "5" : newTile_MouseDown(CType(sender, PictureBox).Tag, e, TileTypes.Technology_Laminate_L)
                Case "3", "6" : newTile_MouseDown(CType(sender, PictureBox).Tag, e, TileTypes.Technology_Laminate_R)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Only three slat-technology boxes exist, so each ending, 1, 2 or 3, maps to exactly one type
    ''' with no paired second box.
    ''' </summary>
    Private Sub Ex_Slat_Tech_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_Slat_Tech1.MouseDown, Ex_Slat_Tech2.MouseDown, Ex_Slat_Tech3.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            Select Case cmm.LastChar(CType(sender, PictureBox).Name.ToString)
                Case "1" : newTile_MouseDown(CType(sender, PictureBox).Tag, e, TileTypes.Technology_Slat_Dbl)
                Case "2" : newTile_MouseDown(CType(sender, PictureBox).Tag, e, TileTypes.Technology_Slat_L)
                Case "3" : newTile_MouseDown(CType(sender, PictureBox).Tag, e, TileTypes.Technology_Slat_R)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The Wood_Tech boxes use the name-ending rule. Endings 1 and 4 produce the same
    ''' Technology_Wood_Dbl type that Wood_Technology_MouseDown always produces.
    ''' </summary>
    Private Sub Ex_Wood_Tech_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Wood_Tech1.MouseDown, Wood_Tech2.MouseDown, Wood_Tech3.MouseDown, _
        Wood_Tech4.MouseDown, Wood_Tech5.MouseDown, Wood_Tech6.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            Select Case cmm.LastChar(CType(sender, PictureBox).Name.ToString)
                Case "1", "4" : newTile_MouseDown(CType(sender, PictureBox).Tag, e, TileTypes.Technology_Wood_Dbl)
                Case "2", "5" : newTile_MouseDown(CType(sender, PictureBox).Tag, e, TileTypes.Technology_Wood_L)
                Case "3", "6" : newTile_MouseDown(CType(sender, PictureBox).Tag, e, TileTypes.Technology_Wood_R)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Markerboard boxes 0 to 3 create Markerboard tiles.
    ''' </summary>
    Private Sub Ex_Markboard_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_Markboard_0.MouseDown, Ex_Markboard_1.MouseDown, Ex_Markboard_2.MouseDown, Ex_Markboard_3.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then newTile_MouseDown(CType(sender, PictureBox).Tag, e, TileTypes.Markerboard)
    End Sub

    ''' <summary>
    ''' Two slat boxes create Slat tiles.
    ''' </summary>
    Private Sub Ex_Slat_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_Slat_0.MouseDown, Ex_Slat_1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then newTile_MouseDown(CType(sender, PictureBox).Tag, e, TileTypes.Slat)
    End Sub

    ''' <summary>
    ''' A single leave handler covers every palette box except the Ex_Wood group, putting the
    ''' default cursor back whenever the pointer leaves any of them.
    ''' </summary>
    Private Sub Ex_Tiles_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
         Ex_WoodSet_2.MouseLeave, Ex_WoodSet_3.MouseLeave, Ex_WoodSet_4.MouseLeave, Ex_WoodSet_5.MouseLeave, Ex_WoodSet_6.MouseLeave, Ex_WoodSet_7.MouseLeave, _
         Ex_Special_0.MouseLeave, Ex_Special_1.MouseLeave, Ex_Special_2.MouseLeave, Ex_Special_3.MouseLeave, Ex_Special_4.MouseLeave, Ex_Special_5.MouseLeave, Ex_Special_6.MouseLeave, Ex_Special_7.MouseLeave, Ex_Special_8.MouseLeave, _
         Ex_Fabric_0.MouseLeave, Ex_Fabric_1.MouseLeave, Ex_Fabric_2.MouseLeave, Ex_Fabric_3.MouseLeave, Ex_Fabric_4.MouseLeave, Ex_Fabric_5.MouseLeave, Ex_Fabric_6.MouseLeave, Ex_Fabric_7.MouseLeave, Ex_Fabric_8.MouseLeave, _
         Ex_Technology_1.MouseLeave, Ex_Technology_2.MouseLeave, Ex_Technology_3.MouseLeave, Ex_Technology_4.MouseLeave, Ex_Technology_5.MouseLeave, Ex_Technology_6.MouseLeave, _
         Ex_Steel0.MouseLeave, Ex_Steel1.MouseLeave, Ex_Steel2.MouseLeave, Ex_Steel3.MouseLeave, _
         Ex_Fab_Green0.MouseLeave, Ex_Fab_Green1.MouseLeave, Ex_Fab_Green2.MouseLeave, Ex_Fab_Green3.MouseLeave, Ex_Fab_Green4.MouseLeave, Ex_Fab_Green5.MouseLeave, Ex_Fab_Green6.MouseLeave, Ex_Fab_Green7.MouseLeave, Ex_Fab_Green8.MouseLeave, Ex_Fab_Green_Tech1.MouseLeave, Ex_Fab_Green_Tech2.MouseLeave, Ex_Fab_Green_Tech3.MouseLeave, Ex_Fab_Green_Tech4.MouseLeave, Ex_Fab_Green_Tech5.MouseLeave, Ex_Fab_Green_Tech6.MouseLeave, _
         Ex_Laminate0.MouseLeave, Ex_Laminate1.MouseLeave, Ex_Laminate2.MouseLeave, Ex_Laminate3.MouseLeave, Ex_Laminate4.MouseLeave, Ex_Laminate5.MouseLeave, Ex_Laminate6.MouseLeave, Ex_Laminate7.MouseLeave, Ex_Laminate8.MouseLeave, _
         Wood_Tech1.MouseLeave, Wood_Tech2.MouseLeave, Wood_Tech3.MouseLeave, Wood_Tech4.MouseLeave, Wood_Tech5.MouseLeave, Wood_Tech6.MouseLeave, _
        Ex_Slat_0.MouseLeave, Ex_Slat_1.MouseLeave, _
        Ex_Slat_Tech1.MouseLeave, Ex_Slat_Tech2.MouseLeave, Ex_Slat_Tech3.MouseLeave, _
        Ex_Markboard_0.MouseLeave, Ex_Markboard_1.MouseLeave, Ex_Markboard_2.MouseLeave, Ex_Markboard_3.MouseLeave, _
        Ex_Glass1.MouseLeave, EX_Open1.MouseLeave, _
        Ex_Laminate_Tech1.MouseLeave, Ex_Laminate_Tech2.MouseLeave, Ex_Laminate_Tech3.MouseLeave, Ex_Laminate_Tech4.MouseLeave, Ex_Laminate_Tech5.MouseLeave, Ex_Laminate_Tech6.MouseLeave
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Shared move handler for the palette, excluding the Ex_Wood boxes. During a drag, moves are
    ''' sent to the reserved tile in IntcurrentTile. Otherwise the cursor shows whether the palette
    ''' is live: default while RunCatalog is True, when the MouseDown handlers ignore presses, and
    ''' the custom cursor otherwise.
    ''' </summary>
    Private Sub Ex_WoodSet_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
         Ex_WoodSet_2.MouseMove, Ex_WoodSet_3.MouseMove, Ex_WoodSet_4.MouseMove, Ex_WoodSet_5.MouseMove, Ex_WoodSet_6.MouseMove, Ex_WoodSet_7.MouseMove, _
         Ex_Special_0.MouseMove, Ex_Special_1.MouseMove, Ex_Special_2.MouseMove, Ex_Special_3.MouseMove, Ex_Special_4.MouseMove, Ex_Special_5.MouseMove, Ex_Special_6.MouseMove, Ex_Special_7.MouseMove, Ex_Special_8.MouseMove, _
         Ex_Fabric_0.MouseMove, Ex_Fabric_1.MouseMove, Ex_Fabric_2.MouseMove, Ex_Fabric_3.MouseMove, Ex_Fabric_4.MouseMove, Ex_Fabric_5.MouseMove, Ex_Fabric_6.MouseMove, Ex_Fabric_7.MouseMove, Ex_Fabric_8.MouseMove, _
         Ex_Technology_1.MouseMove, Ex_Technology_2.MouseMove, Ex_Technology_3.MouseMove, Ex_Technology_4.MouseMove, Ex_Technology_5.MouseMove, Ex_Technology_6.MouseMove, _
         Ex_Steel0.MouseMove, Ex_Steel1.MouseMove, Ex_Steel2.MouseMove, Ex_Steel3.MouseMove, _
         Ex_Fab_Green0.MouseMove, Ex_Fab_Green1.MouseMove, Ex_Fab_Green2.MouseMove, Ex_Fab_Green3.MouseMove, Ex_Fab_Green4.MouseMove, Ex_Fab_Green5.MouseMove, Ex_Fab_Green6.MouseMove, Ex_Fab_Green7.MouseMove, Ex_Fab_Green8.MouseMove, Ex_Fab_Green_Tech1.MouseMove, Ex_Fab_Green_Tech2.MouseMove, Ex_Fab_Green_Tech3.MouseMove, Ex_Fab_Green_Tech4.MouseMove, Ex_Fab_Green_Tech5.MouseMove, Ex_Fab_Green_Tech6.MouseMove, _
         Ex_Laminate0.MouseMove, Ex_Laminate1.MouseMove, Ex_Laminate2.MouseMove, Ex_Laminate3.MouseMove, Ex_Laminate4.MouseMove, Ex_Laminate5.MouseMove, Ex_Laminate6.MouseMove, Ex_Laminate7.MouseMove, Ex_Laminate8.MouseMove, _
         Wood_Tech1.MouseMove, Wood_Tech2.MouseMove, Wood_Tech3.MouseMove, Wood_Tech4.MouseMove, Wood_Tech5.MouseMove, Wood_Tech6.MouseMove, _
         Ex_Slat_0.MouseMove, Ex_Slat_1.MouseMove, _
         Ex_Slat_Tech1.MouseMove, Ex_Slat_Tech2.MouseMove, Ex_Slat_Tech3.MouseMove, _
         Ex_Markboard_0.MouseMove, Ex_Markboard_1.MouseMove, Ex_Markboard_2.MouseMove, Ex_Markboard_3.MouseMove, _
         Ex_Glass1.MouseMove, EX_Open1.MouseMove, _
         Ex_Laminate_Tech1.MouseMove, Ex_Laminate_Tech2.MouseMove, Ex_Laminate_Tech3.MouseMove, Ex_Laminate_Tech4.MouseMove, Ex_Laminate_Tech5.MouseMove, Ex_Laminate_Tech6.MouseMove

        If Dragging Then
            TileMouseMove(IntcurrentTile)
        Else
            If RunCatalog Then
                Cursor = Cursors.Default
            Else
                Cursor = cCursors.customCursors(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared release handler for the same set of palette boxes. A drag started from any of them
    ''' ends as a new-tile drop, with False passed to TileMouseUp.
    ''' </summary>
    Private Sub Ex_WoodSet_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
         Ex_WoodSet_2.MouseUp, Ex_WoodSet_3.MouseUp, Ex_WoodSet_4.MouseUp, Ex_WoodSet_5.MouseUp, Ex_WoodSet_6.MouseUp, Ex_WoodSet_7.MouseUp, _
         Ex_Special_0.MouseUp, Ex_Special_1.MouseUp, Ex_Special_2.MouseUp, Ex_Special_3.MouseUp, Ex_Special_4.MouseUp, Ex_Special_5.MouseUp, Ex_Special_6.MouseUp, Ex_Special_7.MouseUp, Ex_Special_8.MouseUp, _
         Ex_Fabric_0.MouseUp, Ex_Fabric_1.MouseUp, Ex_Fabric_2.MouseUp, Ex_Fabric_3.MouseUp, Ex_Fabric_4.MouseUp, Ex_Fabric_5.MouseUp, Ex_Fabric_6.MouseUp, Ex_Fabric_7.MouseUp, Ex_Fabric_8.MouseUp, _
         Ex_Technology_1.MouseUp, Ex_Technology_2.MouseUp, Ex_Technology_3.MouseUp, Ex_Technology_4.MouseUp, Ex_Technology_5.MouseUp, Ex_Technology_6.MouseUp, _
         Ex_Steel0.MouseUp, Ex_Steel1.MouseUp, Ex_Steel2.MouseUp, Ex_Steel3.MouseUp, _
         Ex_Fab_Green0.MouseUp, Ex_Fab_Green1.MouseUp, Ex_Fab_Green2.MouseUp, Ex_Fab_Green3.MouseUp, Ex_Fab_Green4.MouseUp, Ex_Fab_Green5.MouseUp, Ex_Fab_Green6.MouseUp, Ex_Fab_Green7.MouseUp, Ex_Fab_Green8.MouseUp, Ex_Fab_Green_Tech1.MouseUp, Ex_Fab_Green_Tech2.MouseUp, Ex_Fab_Green_Tech3.MouseUp, Ex_Fab_Green_Tech4.MouseUp, Ex_Fab_Green_Tech5.MouseUp, Ex_Fab_Green_Tech6.MouseUp, _
         Ex_Laminate0.MouseUp, Ex_Laminate1.MouseUp, Ex_Laminate2.MouseUp, Ex_Laminate3.MouseUp, Ex_Laminate4.MouseUp, Ex_Laminate5.MouseUp, Ex_Laminate6.MouseUp, Ex_Laminate7.MouseUp, Ex_Laminate8.MouseUp, _
         Wood_Tech1.MouseUp, Wood_Tech2.MouseUp, Wood_Tech3.MouseUp, Wood_Tech4.MouseUp, Wood_Tech5.MouseUp, Wood_Tech6.MouseUp, _
        Ex_Slat_0.MouseUp, Ex_Slat_1.MouseUp, _
        Ex_Slat_Tech1.MouseUp, Ex_Slat_Tech2.MouseUp, Ex_Slat_Tech3.MouseUp, _
        Ex_Markboard_0.MouseUp, Ex_Markboard_1.MouseUp, Ex_Markboard_2.MouseUp, Ex_Markboard_3.MouseUp, _
            Ex_Glass1.MouseUp, EX_Open1.MouseUp, _
        Ex_Laminate_Tech1.MouseUp, Ex_Laminate_Tech2.MouseUp, Ex_Laminate_Tech3.MouseUp, Ex_Laminate_Tech4.MouseUp, Ex_Laminate_Tech5.MouseUp, Ex_Laminate_Tech6.MouseUp

        ' Only acts while Dragging is set, so a release without a drag in progress does nothing.
        If Dragging Then TileMouseUp(IntcurrentTile, False)
    End Sub

    ''' <summary>
    ''' Tracks the pointer over an inside panel so it can judge whether the captured tile may be
    ''' inserted there. The panel's Tag, converted by cmm.ConvertStrToInt, becomes
    ''' selectedPanelIndex for later handlers. With no captured tile, the only effect is a status
    ''' hint.
    ''' </summary>
    Private Sub InsidePanel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles InsidePanel_0.MouseMove, InsidePanel_1.MouseMove, InsidePanel_2.MouseMove
        selectedPanelIndex = cmm.ConvertStrToInt(CType(sender, Panel).Tag)

        If Captured = False Then
            Status_Text_Icon("Right click for options.", Nothing)
            Exit Sub
        End If
        Insidepanel(selectedPanelIndex).Focus()
        Insidepanel(selectedPanelIndex).Cursor = Cursors.Default
        ' The pointer is converted from panel coordinates by adding the panel's position plus
        ' panelLeft and panelTop. The top edge is lifted 5 pixels, and the captured tile's height
        ' is added. Example: e.Y = 30, panel Top = 200, panelTop = 10 and a 48-high tile give Y1 =
        ' 235 and Y2 = 283.
        Dim X1 As Integer = e.X + Insidepanel(selectedPanelIndex).Left + panelLeft
        Dim X2 As Integer = X1 + cTile(Captured_Index).Width
        Dim Y1 As Integer = e.Y + Insidepanel(selectedPanelIndex).Top - 5 + panelTop
        Dim Y2 As Integer = Y1 + cTile(Captured_Index).Height

        ' The allowed vertical band runs from the top of the panel selected by the first cPanel's
        ' StackOnCount down to the bottom of Insidepanel(0), both offset by panelTop.
        Dim Panel_TopOfLevel1 As Integer = Insidepanel(cPanel(NavigationIndex.First).StackOnCount).Top + panelTop
        Dim Panel_Bottom As Integer = Insidepanel(0).Bottom + panelTop

        Dim Panel_LeftSide As Integer = Insidepanel(selectedPanelIndex).Left + panelLeft
        Dim Panel_RightSide As Integer = Panel_LeftSide + Insidepanel(selectedPanelIndex).Width

        ' The level check and the status updates happen only while Ctrl is held. Without Ctrl, the
        ' form simply shows an arrow.
        If CtrL_Down = True Then
            ' CheckTileLevel receives a point 5 pixels above Y1, which is 10 pixels above the
            ' pointer in total.
            Insert_Level = CheckTileLevel(Y1 - 5)
            ' The tile must start below the band's top and end on or above its bottom. Status item
            ' 2 then shows the level and item 1 shows the panel side.
            If Y1 > Panel_TopOfLevel1 And Y2 <= Panel_Bottom Then
                StatusBar.Items(2).Text = CStr(CInt(Insert_Level))
                StatusBar.Items(1).Text = "Inside"
                ' Inside the band, the panel's own cursor is set from BadInsertionPoint through
                ' InsertStatus. Outside the band, the form's cursor is set instead, and
                ' Ctrl_Insert is cleared.
                If BadInsertionPoint(X1, Y1, Y2) Then
                    Insidepanel(selectedPanelIndex).Cursor = InsertStatus(False)
                Else
                    Insidepanel(selectedPanelIndex).Cursor = InsertStatus(True)
                End If
            Else
                Cursor = InsertStatus(False)
            End If
        Else
            Cursor = Cursors.Arrow
        End If
    End Sub

    ''' <summary>
    ''' A left click passes the Inside location to InsertTile. The click itself checks neither Ctrl
    ''' nor Ctrl_Insert.
    ''' </summary>
    Private Sub InsidePanel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles InsidePanel_0.MouseDown, InsidePanel_1.MouseDown, InsidePanel_2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then InsertTile(PBDragButton.PanelLocations.Inside)
    End Sub

    ''' <summary>
    ''' Mirrors the inside handler, but passes the Outside location to InsertTile.
    ''' </summary>
    Private Sub OutsidePanel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles OutsidePanel_0.MouseDown, OutsidePanel_1.MouseDown, OutsidePanel_2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then InsertTile(PBDragButton.PanelLocations.Outside)
    End Sub

    ''' <summary>
    ''' Mirrors InsidePanel_MouseMove using the Outsidepanel array: the same coordinate offsets, the
    ''' same band from the first cPanel's StackOnCount panel down to Outsidepanel(0), and "Outside"
    ''' in status item 1.
    ''' </summary>
    Private Sub OutsidePanel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles OutsidePanel_0.MouseMove, OutsidePanel_1.MouseMove, OutsidePanel_2.MouseMove
        selectedPanelIndex = cmm.ConvertStrToInt(CType(sender, Panel).Tag)

        If Captured = False Then
            Status_Text_Icon("Right click for options.", Nothing)
            Exit Sub
        End If
        Outsidepanel(selectedPanelIndex).Cursor = Cursors.Default
        Outsidepanel(selectedPanelIndex).Focus()
        Dim X1 As Integer = e.X + Outsidepanel(selectedPanelIndex).Left + panelLeft
        Dim X2 As Integer = X1 + cTile(Captured_Index).Width
        Dim Y1 As Integer = e.Y + Outsidepanel(selectedPanelIndex).Top - 5 + panelTop
        Dim Y2 As Integer = Y1 + cTile(Captured_Index).Height

        Dim Panel_TopOfLevel1 As Integer = Outsidepanel(cPanel(NavigationIndex.First).StackOnCount).Top + panelTop
        Dim Panel_Bottom As Integer = Outsidepanel(0).Bottom + panelTop

        Dim Panel_LeftSide As Integer = Outsidepanel(selectedPanelIndex).Left + panelLeft
        Dim Panel_RightSide As Integer = Panel_LeftSide + Outsidepanel(selectedPanelIndex).Width

        If CtrL_Down = True Then
            Insert_Level = CheckTileLevel(Y1 - 5)
            If Y1 > Panel_TopOfLevel1 And Y2 <= Panel_Bottom Then
                StatusBar.Items(2).Text = CStr(CInt(Insert_Level))
                StatusBar.Items(1).Text = "Outside"
                If BadInsertionPoint(X1, Y1, Y2) Then
                    Outsidepanel(selectedPanelIndex).Cursor = InsertStatus(False)
                Else
                    Outsidepanel(selectedPanelIndex).Cursor = InsertStatus(True)
                End If
            Else
                Cursor = InsertStatus(False)
            End If
        Else
            Cursor = Cursors.Arrow
        End If
    End Sub

    ''' <summary>
    ''' Shows whether an insert is allowed and returns the cursor for the caller to assign. As a
    ''' side effect it sets Ctrl_Insert and the status text and icon, so whichever call ran last, on
    ''' a panel or over a placed tile, decides the current state.
    ''' </summary>
    Private Function InsertStatus(ByVal goodPoint As Boolean) As Cursor
        If goodPoint = False Then
            Ctrl_Insert = False
            Status_Text_Icon("Cannot insert tile.", My.Resources.Button_Red)
            Return Cursors.No
        End If
        Ctrl_Insert = True
        Status_Text_Icon("Click to insert tile.", My.Resources.Button_Green)
        Return Cursors.Default
    End Function

    ''' <summary>
    ''' Ctrl enters insert mode only while a tile is captured, and it cancels any drag in progress.
    ''' Any other key, or Ctrl with nothing captured, clears CtrL_Down. For example, pressing Shift
    ''' while Ctrl is still held leaves insert mode.
    ''' </summary>
    Private Sub frmBuilder_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.ControlKey And Captured Then
            CtrL_Down = True
            Dragging = False
        Else
            CtrL_Down = False
        End If
    End Sub

    ''' <summary>
    ''' Releasing any key, not only Ctrl, leaves insert mode. It also blanks the level and side
    ''' fields and the status message that the panel move handlers set.
    ''' </summary>
    Private Sub frmBuilder_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        CtrL_Down = False

        StatusBar.Items(2).Text = ""
        StatusBar.Items(1).Text = ""
        Status_Text_Icon("", Nothing)
    End Sub

    ''' <summary>
    ''' Records which tile is held for Ctrl insertion. Captured gates the panel move handlers and
    ''' frmBuilder_KeyDown, and Captured_Index supplies the tile size that those handlers use.
    ''' </summary>
    Public Sub CaptureTile(ByVal Index As Integer)
        Captured_Index = Index
        Captured = True
    End Sub

End Class
