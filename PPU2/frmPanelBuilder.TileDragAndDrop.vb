' Runs the drag-and-drop that creates new panel tiles from the palette labels for markerboard,
' translucent and fabric tiles. A press on a label claims a free tile slot through
' FindAvailableTileIndex and stores it in intCurrentTile. TileMouseDown then sets that tile's type
' and height, records the grab offset in mouseX and mouseY, and sets Dragging. While the button is
' held, WinForms keeps sending MouseMove to the pressed label, so the label handlers forward each
' move to TileMouseMove, which judges placement and keeps the tile on screen. MouseUp hands the
' same index to TileMouseUp, which snaps the tile into place or clears it, updates the up-insert
' counts and ends the drag.
Imports PPU2.cU2Panel

Partial Public Class frmPanelBuilder
    Inherits System.Windows.Forms.Form

#Region " Variables & Constants "

    'Drag And DropDropDown

    Public WithEvents Ex_Translucent_4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Translucent palette labels; WithEvents lets the Handles clauses below attach the shared
    ''' mouse handlers to each one.
    ''' </summary>
    Public WithEvents Ex_Translucent_3 As System.Windows.Forms.Label
    Public WithEvents Ex_Translucent_2 As System.Windows.Forms.Label
    Public WithEvents Ex_Translucent_1 As System.Windows.Forms.Label
    Public WithEvents Ex_Translucent_0 As System.Windows.Forms.Label

#End Region

#Region "Ex_Markerboard.................."

    ''' <summary>
    ''' One handler serves all four markerboard labels and tells them apart by the sender's Name, so
    ''' renaming a label silently breaks its case.
    ''' </summary>
    Private Sub Ex_Markerboard_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Ex_Markerboard_4.MouseDown, _
        Ex_Markerboard_3.MouseDown, Ex_Markerboard_2.MouseDown, Ex_Markerboard_1.MouseDown
        ' The drag cursor is shown only for a left press outside catalog mode, but a tile slot is
        ' still claimed below for any button.
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            Cursor = cCursors.customCursors(0)
        End If

        ' The result is kept in the form-level intCurrentTile because the later MouseMove and
        ' MouseUp events carry no tile index of their own.
        intCurrentTile = FindAvailableTileIndex()
        ' FindAvailableTileIndex returns 100 when every tile slot is taken, and TileMouseDown and
        ' TileMouseMove check for the same value.
        If intCurrentTile = 100 Then
            MsgBox("Run out tile.", MsgBoxStyle.Critical)
            Beep()
            Return
        End If

        ' Labels 1 and 3 give 16-high tiles and labels 2 and 4 give 32-high tiles; 1 and 2 set
        ' tray code "M", 3 and 4 set "N".
        Select Case CType(sender, Label).Name
            Case Is = "Ex_Markerboard_1"
                TileMouseDown(intCurrentTile, U2PAD.TileTypes.Markerboard_Upper, PanelHeights.PH_16, e, False, True)
                ' The tray code is set after TileMouseDown, so that call cannot see it yet.
                cTile(intCurrentTile).MarkerBoard_Tray = "M"
            Case Is = "Ex_Markerboard_2"
                TileMouseDown(intCurrentTile, U2PAD.TileTypes.Markerboard_Upper, PanelHeights.PH_32, e, False, True)
                cTile(intCurrentTile).MarkerBoard_Tray = "M"
            Case Is = "Ex_Markerboard_3"
                TileMouseDown(intCurrentTile, U2PAD.TileTypes.Markerboard_Upper, PanelHeights.PH_16, e, False, True)
                cTile(intCurrentTile).MarkerBoard_Tray = "N"
            Case Is = "Ex_Markerboard_4"
                TileMouseDown(intCurrentTile, U2PAD.TileTypes.Markerboard_Upper, PanelHeights.PH_32, e, False, True)
                cTile(intCurrentTile).MarkerBoard_Tray = "N"
            ' A name that matches no case leaves the claimed tile without a type or height.
            Case Else
        End Select
    End Sub

    Private Sub Ex_Markerboard_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Ex_Markerboard_4.MouseLeave, _
        Ex_Markerboard_3.MouseLeave, Ex_Markerboard_2.MouseLeave, Ex_Markerboard_1.MouseLeave
        ' Leaving a label always restores the default cursor, even during catalog mode.
        Cursor = Cursors.Default
    End Sub

    Private Sub Ex_Markerboard_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Ex_Markerboard_4.MouseMove, _
        Ex_Markerboard_3.MouseMove, Ex_Markerboard_2.MouseMove, Ex_Markerboard_1.MouseMove
        ' During a drag the label still receives moves because it holds the mouse capture;
        ' otherwise only the hover cursor is updated, and it stays plain while the catalog view is
        ' running.
        If Dragging = True Then
            TileMouseMove(intCurrentTile)
        Else
            If RunCatalog = True Then
                Cursor = Cursors.Default
            Else
                Cursor = cCursors.customCursors(1)
            End If
        End If
    End Sub

    Private Sub Ex_Markerboard_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Ex_Markerboard_4.MouseUp, _
        Ex_Markerboard_3.MouseUp, Ex_Markerboard_2.MouseUp, Ex_Markerboard_1.MouseUp
        ' TileEvent is False because a palette drag always brings in a new tile; TileMouseUp
        ' already clears Dragging, so the next line only repeats it.
        If Dragging = True Then
            TileMouseUp(intCurrentTile, False)
            Dragging = False
            Cursor = cCursors.customCursors(1)
        End If
    End Sub

#End Region

#Region "Ex_Translucent.................."

    ''' <summary>
    ''' Labels 0 to 2 give upper tiles of height 8, 16 and 32; labels 3 to 10 give base tiles of
    ''' height 16, 32, then 40 to 80 in steps of 8.
    ''' </summary>
    Private Sub Ex_Translucent_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Ex_Translucent_10.MouseDown, _
        Ex_Translucent_9.MouseDown, Ex_Translucent_8.MouseDown, Ex_Translucent_7.MouseDown, Ex_Translucent_6.MouseDown, _
        Ex_Translucent_5.MouseDown, Ex_Translucent_4.MouseDown, Ex_Translucent_3.MouseDown, Ex_Translucent_2.MouseDown, _
        Ex_Translucent_1.MouseDown, Ex_Translucent_0.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            Cursor = cCursors.customCursors(0)
        End If

        intCurrentTile = FindAvailableTileIndex()
        If intCurrentTile = 100 Then
            MsgBox("Run out tile.", MsgBoxStyle.Critical)
            Beep()
            Return
        End If

        ' Example: a press on "Ex_Translucent_5" matches its case and calls TileMouseDown with
        ' Translucent_Base and PH_40.
        Select Case CType(sender, Label).Name
            Case Is = "Ex_Translucent_0"
                TileMouseDown(intCurrentTile, U2PAD.TileTypes.Translucent_Upper, PanelHeights.PH_8, e, False, True)
            Case Is = "Ex_Translucent_1"
                TileMouseDown(intCurrentTile, U2PAD.TileTypes.Translucent_Upper, PanelHeights.PH_16, e, False, True)
            Case Is = "Ex_Translucent_2"
                TileMouseDown(intCurrentTile, U2PAD.TileTypes.Translucent_Upper, PanelHeights.PH_32, e, False, True)
            Case Is = "Ex_Translucent_3"
                TileMouseDown(intCurrentTile, U2PAD.TileTypes.Translucent_Base, PanelHeights.PH_16, e, False, True)
            Case Is = "Ex_Translucent_4"
                TileMouseDown(intCurrentTile, U2PAD.TileTypes.Translucent_Base, PanelHeights.PH_32, e, False, True)
            Case Is = "Ex_Translucent_5"
                TileMouseDown(intCurrentTile, U2PAD.TileTypes.Translucent_Base, PanelHeights.PH_40, e, False, True)
            Case Is = "Ex_Translucent_6"
                TileMouseDown(intCurrentTile, U2PAD.TileTypes.Translucent_Base, PanelHeights.PH_48, e, False, True)
            Case Is = "Ex_Translucent_7"
                TileMouseDown(intCurrentTile, U2PAD.TileTypes.Translucent_Base, PanelHeights.PH_56, e, False, True)
            Case Is = "Ex_Translucent_8"
                TileMouseDown(intCurrentTile, U2PAD.TileTypes.Translucent_Base, PanelHeights.PH_64, e, False, True)
            Case Is = "Ex_Translucent_9"
                TileMouseDown(intCurrentTile, U2PAD.TileTypes.Translucent_Base, PanelHeights.PH_72, e, False, True)
            Case Is = "Ex_Translucent_10"
                TileMouseDown(intCurrentTile, U2PAD.TileTypes.Translucent_Base, PanelHeights.PH_80, e, False, True)
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Same cursor reset as the markerboard labels.
    ''' </summary>
    Private Sub Ex_Translucent_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Ex_Translucent_10.MouseLeave, _
        Ex_Translucent_9.MouseLeave, Ex_Translucent_8.MouseLeave, Ex_Translucent_7.MouseLeave, Ex_Translucent_6.MouseLeave, _
        Ex_Translucent_5.MouseLeave, Ex_Translucent_4.MouseLeave, Ex_Translucent_3.MouseLeave, Ex_Translucent_2.MouseLeave, _
        Ex_Translucent_1.MouseLeave, Ex_Translucent_0.MouseLeave
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same forwarding as the markerboard move handler, using the tile claimed at MouseDown.
    ''' </summary>
    Private Sub Ex_Translucent_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Ex_Translucent_10.MouseMove, _
        Ex_Translucent_9.MouseMove, Ex_Translucent_8.MouseMove, Ex_Translucent_7.MouseMove, Ex_Translucent_6.MouseMove, _
        Ex_Translucent_5.MouseMove, Ex_Translucent_4.MouseMove, Ex_Translucent_3.MouseMove, Ex_Translucent_2.MouseMove, _
        Ex_Translucent_1.MouseMove, Ex_Translucent_0.MouseMove
        If Dragging = True Then
            TileMouseMove(intCurrentTile)
        Else
            If RunCatalog = True Then
                Cursor = Cursors.Default
            Else
                Cursor = cCursors.customCursors(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ends a translucent drag the same way as a markerboard drag.
    ''' </summary>
    Private Sub Ex_Translucent_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Ex_Translucent_10.MouseUp, _
        Ex_Translucent_9.MouseUp, Ex_Translucent_8.MouseUp, Ex_Translucent_7.MouseUp, Ex_Translucent_6.MouseUp, _
        Ex_Translucent_5.MouseUp, Ex_Translucent_4.MouseUp, Ex_Translucent_3.MouseUp, Ex_Translucent_2.MouseUp, _
        Ex_Translucent_1.MouseUp, Ex_Translucent_0.MouseUp
        If Dragging = True Then
            TileMouseUp(intCurrentTile, False)
            Dragging = False
            Cursor = cCursors.customCursors(1)
        End If
    End Sub

#End Region

#Region "Ex_Fabric......................."

    ''' <summary>
    ''' Fabric labels start at 1, not 0: labels 1 and 2 give upper tiles of height 8 and 16, and
    ''' labels 3 to 10 give the same base heights as translucent labels 3 to 10.
    ''' </summary>
    Private Sub Ex_Fabric_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Ex_Fabric_10.MouseDown, _
        Ex_Fabric_9.MouseDown, Ex_Fabric_8.MouseDown, Ex_Fabric_7.MouseDown, Ex_Fabric_6.MouseDown, _
        Ex_Fabric_5.MouseDown, Ex_Fabric_4.MouseDown, Ex_Fabric_3.MouseDown, Ex_Fabric_2.MouseDown, _
        Ex_Fabric_1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            Cursor = cCursors.customCursors(0)
        End If

        intCurrentTile = FindAvailableTileIndex()
        If intCurrentTile = 100 Then
            MsgBox("Run out tile.", MsgBoxStyle.Critical)
            Beep()
            Return
        End If

        ' Example: "Ex_Fabric_4" gives a Fabric_Base tile of PH_32, and TileMouseDown then colours
        ' it from the status bar swatch.
        Select Case CType(sender, Label).Name
            Case Is = "Ex_Fabric_1"
                TileMouseDown(intCurrentTile, U2PAD.TileTypes.Fabric_Upper, PanelHeights.PH_8, e, False, True)
            Case Is = "Ex_Fabric_2"
                TileMouseDown(intCurrentTile, U2PAD.TileTypes.Fabric_Upper, PanelHeights.PH_16, e, False, True)
            Case Is = "Ex_Fabric_3"
                TileMouseDown(intCurrentTile, U2PAD.TileTypes.Fabric_Base, PanelHeights.PH_16, e, False, True)
            Case Is = "Ex_Fabric_4"

                TileMouseDown(intCurrentTile, U2PAD.TileTypes.Fabric_Base, PanelHeights.PH_32, e, False, True)

            Case Is = "Ex_Fabric_5"
                TileMouseDown(intCurrentTile, U2PAD.TileTypes.Fabric_Base, PanelHeights.PH_40, e, False, True)
            Case Is = "Ex_Fabric_6"
                TileMouseDown(intCurrentTile, U2PAD.TileTypes.Fabric_Base, PanelHeights.PH_48, e, False, True)
            Case Is = "Ex_Fabric_7"
                TileMouseDown(intCurrentTile, U2PAD.TileTypes.Fabric_Base, PanelHeights.PH_56, e, False, True)
            Case Is = "Ex_Fabric_8"
                TileMouseDown(intCurrentTile, U2PAD.TileTypes.Fabric_Base, PanelHeights.PH_64, e, False, True)
            Case Is = "Ex_Fabric_9"
                TileMouseDown(intCurrentTile, U2PAD.TileTypes.Fabric_Base, PanelHeights.PH_72, e, False, True)
            Case Is = "Ex_Fabric_10"
                TileMouseDown(intCurrentTile, U2PAD.TileTypes.Fabric_Base, PanelHeights.PH_80, e, False, True)
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Same cursor reset as the other palette labels.
    ''' </summary>
    Private Sub Ex_Fabric_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Ex_Fabric_10.MouseLeave, _
        Ex_Fabric_9.MouseLeave, Ex_Fabric_8.MouseLeave, Ex_Fabric_7.MouseLeave, Ex_Fabric_6.MouseLeave, _
        Ex_Fabric_5.MouseLeave, Ex_Fabric_4.MouseLeave, Ex_Fabric_3.MouseLeave, Ex_Fabric_2.MouseLeave, _
        Ex_Fabric_1.MouseLeave
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same forwarding to TileMouseMove as the other palette groups.
    ''' </summary>
    Private Sub Ex_Fabric_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Ex_Fabric_10.MouseMove, _
        Ex_Fabric_9.MouseMove, Ex_Fabric_8.MouseMove, Ex_Fabric_7.MouseMove, Ex_Fabric_6.MouseMove, _
        Ex_Fabric_5.MouseMove, Ex_Fabric_4.MouseMove, Ex_Fabric_3.MouseMove, Ex_Fabric_2.MouseMove, _
        Ex_Fabric_1.MouseMove
        If Dragging = True Then
            TileMouseMove(intCurrentTile)
        Else
            If RunCatalog = True Then
                Cursor = Cursors.Default
            Else
                Cursor = cCursors.customCursors(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ends a fabric drag the same way as the other groups.
    ''' </summary>
    Private Sub Ex_Fabric_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Ex_Fabric_10.MouseUp, _
        Ex_Fabric_9.MouseUp, Ex_Fabric_8.MouseUp, Ex_Fabric_7.MouseUp, Ex_Fabric_6.MouseUp, _
        Ex_Fabric_5.MouseUp, Ex_Fabric_4.MouseUp, Ex_Fabric_3.MouseUp, Ex_Fabric_2.MouseUp, _
        Ex_Fabric_1.MouseUp
        If Dragging = True Then
            TileMouseUp(intCurrentTile, False)
            Dragging = False
            Cursor = cCursors.customCursors(1)
        End If
    End Sub

#End Region

#Region "Drag, Drop & Colors Procedures.."

    ''' <summary>
    ''' Starts a drag for tile Index. TileEvent False means a new tile whose type, index, height and
    ''' visibility are set here; TileEvent True means an existing tile, which keeps its settings and
    ''' is only raised to the front. NewTile controls the colour step.
    ''' </summary>
    Private Sub TileMouseDown(ByVal Index As Short, ByVal TP As U2PAD.TileTypes, ByVal TH As PanelHeights, ByVal e As MouseEventArgs, ByVal TileEvent As Boolean, ByVal NewTile As Boolean)
        ' A second guard against the out-of-tiles value, so a drag is never started on slot 100.
        If Index = 100 Then
            MsgBox("Run out of Tiles.")
            Dragging = False
        Else
            Dragging = True
            ' The press point is stored negated so that TileMouseMove can add it to the cursor
            ' position. Example: a press at (10,5) inside the label gives (-10,-5), and a cursor
            ' at client point (300,200) then places the tile at (292,197) after the extra 2
            ' pixels.
            mouseX = -e.X
            mouseY = -e.Y
            With cTile(Index)
                If TileEvent = False Then
                    .Type = TP
                    .Index = Index
                    .TileHeight = TH
                    .Visible = True
                End If
                ' Bringing the tile to the front keeps it above the panels while it is dragged.
                .BringToFront()
            End With

            'change tile to current catalog color
            If NewTile = True Then
                ' Only fabric and wallcovering tiles take the colour currently shown in
                ' picStatusBarColor; other types keep their own colour.
                If TP = U2PAD.TileTypes.Fabric_Base Or TP = U2PAD.TileTypes.Fabric_Upper Or _
                TP = U2PAD.TileTypes.WallCovering_Base Or TP = U2PAD.TileTypes.WallCovering_Upper Then
                    cTile(Index).ButtonColor = picStatusBarColor.BackColor
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Takes one off the up-insert count on cPanel(0) for the tile's side, inside or outside, when
    ''' the tile is not one of the seven base types. It is the reverse of the increment in
    ''' TileMouseUp, and each count is checked first so it never goes below zero.
    ''' </summary>
    Private Sub DecreaseUpInsertNumber(ByVal index As Short)
        With cTile(index)
            If .Type <> U2PAD.TileTypes.Fabric_Base Then
                If .Type <> U2PAD.TileTypes.Grasscloth_Base Then
                    If .Type <> U2PAD.TileTypes.Laminate_Base Then
                        If .Type <> U2PAD.TileTypes.Special_Base Then
                            If cTile(index).Type <> U2PAD.TileTypes.Translucent_Base Then
                                If .Type <> U2PAD.TileTypes.WallCovering_Base Then
                                    If .Type <> U2PAD.TileTypes.Wood_Base Then
                                        ' The count check comes before the side check, so a side
                                        ' whose count is already zero is left alone.
                                        If cPanel(0).pNumberOfUpInsert_inside > 0 Then
                                            If .PanelLocation = DragButton.PBDragButton.PanelLocations.Inside Then
                                                cPanel(0).pNumberOfUpInsert_inside = CType(cPanel(0).pNumberOfUpInsert_inside - 1, Short)
                                            End If
                                        End If
                                        If cPanel(0).pNumberOfUpInsert_outside > 0 Then
                                            If .PanelLocation = DragButton.PBDragButton.PanelLocations.Outside Then
                                                cPanel(0).pNumberOfUpInsert_outside = CType(cPanel(0).pNumberOfUpInsert_outside - 1, Short)
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End With

    End Sub

    ''' <summary>
    ''' Runs on every move of a drag. It first sets the tile's Placeable state from where the tile
    ''' sits now, then moves the tile toward the cursor while keeping it inside pnlGroup and above
    ''' the status bar.
    ''' </summary>
    Private Sub TileMouseMove(ByVal Index As Short)
        If Dragging = True Then
            Dim CatalogRight As Integer
            Dim CatalogBottom As Integer
            Dim InsideRight As Integer
            Dim InsideBottom As Integer
            ' An out-of-tiles drag has no tile to move, so the method returns before touching
            ' cTile.
            If Index = 100 Then  ' Out of Tiles Condition in TileMouseDown
                Exit Sub
            End If
            Dim p As Point
            ' MousePosition is in screen coordinates; PointToClient converts it to the form's
            ' client area, where the tiles are positioned.
            p = PointToClient(MousePosition)
            ' Adds the negative grab offset from TileMouseDown, plus 2 pixels, so the tile keeps
            ' the same position under the pointer.
            p.Offset(mouseX - 0 + 2, mouseY - 0 + 2)
            'Controls stick to the center of the mouse during drag

            Dim Tile_Bottom As Integer
            ' The bounds come from the tile's current position, before this move, so the placement
            ' test is always one move behind the new location.
            Tile_Bottom = cTile(Index).Top + cTile(Index).Height
            Dim Tile_Right As Integer
            Tile_Right = cTile(Index).Left + cTile(Index).Width
            With Outsidepanel(0)
                ' Panel edges are shifted by panelLeft and panelTop before being compared with
                ' tile coordinates. Example: Left 20, Width 200 and panelLeft 10 give a
                ' CatalogRight of 230.
                CatalogRight = .Left + .Width + panelLeft
                CatalogBottom = .Top + .Height + panelTop
            End With
            With Insidepanel(0)
                InsideRight = .Left + .Width + panelLeft
                InsideBottom = .Top + .Height + panelTop
            End With
            ' Outside panels are tested before inside panels and the first match wins. Each test
            ' allows 3 pixels of slack on every edge and needs the panel to be visible. Right and
            ' bottom limits come from panel 0 of each set, while left and top are tested against
            ' each panel in turn. With the numbers above, a tile fits if its right edge is under
            ' 233 and its Left is over 27.
            If Tile_Right < CatalogRight + 3 And Tile_Bottom < CatalogBottom + 3 And cTile(Index).Left > Outsidepanel(0).Left - 3 + panelLeft And cTile(Index).Top > Outsidepanel(0).Top - 3 + panelTop And Outsidepanel(0).Visible = True Then

                ' CheckIf_OK_ToPlaceTile decides whether the tile is allowed on this face; on a
                ' refusal CanNotPlace handles the tile.
                If CheckIf_OK_ToPlaceTile(Index, DragButton.PBDragButton.PanelLocations.Outside) = True Then
                    cTile(Index).Placeable = DragButton.PBDragButton.PlacementConstants.Place_OK
                Else
                    CanNotPlace(Index)
                End If

            ElseIf Tile_Right < CatalogRight + 3 And Tile_Bottom < CatalogBottom + 3 And cTile(Index).Left > Outsidepanel(1).Left - 3 + panelLeft And cTile(Index).Top > Outsidepanel(1).Top - 3 + panelTop And Outsidepanel(1).Visible = True Then
                If CheckIf_OK_ToPlaceTile(Index, DragButton.PBDragButton.PanelLocations.Outside) = True Then
                    cTile(Index).Placeable = DragButton.PBDragButton.PlacementConstants.Place_OK
                Else
                    CanNotPlace(Index)
                End If

            ElseIf Tile_Right < CatalogRight + 3 And Tile_Bottom < CatalogBottom + 3 And cTile(Index).Left > Outsidepanel(2).Left - 3 + panelLeft And cTile(Index).Top > Outsidepanel(2).Top - 3 + panelTop And Outsidepanel(2).Visible = True Then

                If CheckIf_OK_ToPlaceTile(Index, DragButton.PBDragButton.PanelLocations.Outside) = True Then
                    cTile(Index).Placeable = DragButton.PBDragButton.PlacementConstants.Place_OK
                Else
                    CanNotPlace(Index)
                End If

            ElseIf Tile_Right < InsideRight + 3 And Tile_Bottom < InsideBottom + 3 And cTile(Index).Left > Insidepanel(0).Left - 3 + panelLeft And cTile(Index).Top > Insidepanel(0).Top - 3 + panelTop And Insidepanel(0).Visible = True Then

                If CheckIf_OK_ToPlaceTile(Index, DragButton.PBDragButton.PanelLocations.Inside) = True Then
                    cTile(Index).Placeable = DragButton.PBDragButton.PlacementConstants.Place_OK
                Else
                    CanNotPlace(Index)
                End If


            ElseIf Tile_Right < InsideRight + 3 And Tile_Bottom < InsideBottom + 3 And cTile(Index).Left > Insidepanel(1).Left - 3 + panelLeft And cTile(Index).Top > Insidepanel(1).Top - 3 + panelTop And Insidepanel(1).Visible = True Then

                If CheckIf_OK_ToPlaceTile(Index, DragButton.PBDragButton.PanelLocations.Inside) = True Then
                    cTile(Index).Placeable = DragButton.PBDragButton.PlacementConstants.Place_OK
                Else
                    CanNotPlace(Index)
                End If


            ElseIf Tile_Right < InsideRight + 3 And Tile_Bottom < InsideBottom + 3 And cTile(Index).Left > Insidepanel(2).Left - 3 + panelLeft And cTile(Index).Top > Insidepanel(2).Top - 3 + panelTop And Insidepanel(2).Visible = True Then

                If CheckIf_OK_ToPlaceTile(Index, DragButton.PBDragButton.PanelLocations.Inside) = True Then
                    cTile(Index).Placeable = DragButton.PBDragButton.PlacementConstants.Place_OK
                Else
                    CanNotPlace(Index)
                End If


            Else
                ' A tile over no visible panel cannot be placed, so releasing it here will clear
                ' it or ask before deleting.
                CanNotPlace(Index)
            End If

            'Keep the tile inside pnlGroup and above the status bar
            If p.X < pnlGroup.Left Or cTile(Index).Left < pnlGroup.Left Then
                If p.Y < pnlGroup.Top Or cTile(Index).Top < pnlGroup.Top Then
                    ' Top-left corner case: both coordinates are pinned to pnlGroup's corner.
                    cTile(Index).TileMove(pnlGroup.Left, pnlGroup.Top)
                Else
                    ' The lowest allowed Top is StatusBar.Top minus the tile height, so the whole
                    ' tile stays above the status bar.
                    If p.Y > StatusBar.Top - cTile(Index).Height Or cTile(Index).Top > StatusBar.Top - cTile(Index).Height Then
                        cTile(Index).TileMove(pnlGroup.Left, StatusBar.Top - cTile(Index).Height)
                    Else
                        cTile(Index).TileMove(pnlGroup.Left, p.Y)
                    End If
                End If

            ElseIf p.Y < pnlGroup.Top Or cTile(Index).Top < pnlGroup.Top Then
                If p.X < pnlGroup.Left Or cTile(Index).Left < pnlGroup.Left Then
                    cTile(Index).TileMove(pnlGroup.Left, pnlGroup.Top)
                Else
                    ' The right limit keeps the whole tile inside pnlGroup. Example: Left 0, Width
                    ' 800 and a 100-wide tile give a limit of 700, so p.X 750 becomes 700.
                    If p.X > pnlGroup.Width + pnlGroup.Left - cTile(Index).Width Or cTile(Index).Left > pnlGroup.Width + pnlGroup.Left - cTile(Index).Width Then
                        cTile(Index).TileMove(pnlGroup.Width + pnlGroup.Left - cTile(Index).Width, pnlGroup.Top)
                    Else
                        cTile(Index).TileMove(p.X, pnlGroup.Top)
                    End If
                End If

            ElseIf p.Y > StatusBar.Top - cTile(Index).Height Or cTile(Index).Top > StatusBar.Top - cTile(Index).Height Then
                If p.X > pnlGroup.Width + pnlGroup.Left - cTile(Index).Width Or cTile(Index).Left > pnlGroup.Width + pnlGroup.Left - cTile(Index).Width Then
                    cTile(Index).TileMove(pnlGroup.Width + pnlGroup.Left - cTile(Index).Width, StatusBar.Top - cTile(Index).Height)
                Else
                    cTile(Index).TileMove(p.X, StatusBar.Top - cTile(Index).Height)
                End If

            ElseIf p.X > pnlGroup.Width + pnlGroup.Left - cTile(Index).Width Or cTile(Index).Left > pnlGroup.Width + pnlGroup.Left - cTile(Index).Width Then
                cTile(Index).TileMove(pnlGroup.Width + pnlGroup.Left - cTile(Index).Width, p.Y)
            Else
                ' Within all limits the tile follows the cursor directly.
                cTile(Index).Location = p
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ends a drag. A tile that cannot be placed is cleared; an existing tile (TileEvent True) asks
    ''' for confirmation first. A placeable tile is snapped into place, counted, captured, and for
    ''' new tiles either opened in the catalog view or marked incomplete. Calls made while no drag
    ''' is active do nothing.
    ''' </summary>
    Private Sub TileMouseUp(ByVal Index As Short, ByVal TileEvent As Boolean)
        If Dragging Then
            ' Dragging is cleared first so that moves arriving while the dialogs below are open do
            ' not move the tile.
            Dragging = False
            If cTile(Index).Placeable = DragButton.PBDragButton.PlacementConstants.Place_NotOK Then
                If TileEvent Then
                    Dim Response As Integer
                    Response = MsgBox("Are you sure you want to delete this tile?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "  Confirm Delete")
                    ' Answering No restores the level and face the tile was placed on and snaps it
                    ' back; Yes clears it.
                    If Response = MsgBoxResult.No Then
                        cTile(Index).Level = cTile(Index).PlacedLevel
                        cTile(Index).PanelLocation = cTile(Index).PlacedLocation
                        SnapTileIntoPlace(Index, cTile(Index).PanelLocation)
                    Else
                        ClearTile(Index)
                    End If
                Else
                    ' A new tile dropped in an invalid spot is removed without asking.
                    ClearTile(Index)
                End If
            ElseIf cTile(Index).Placeable = DragButton.PBDragButton.PlacementConstants.Place_OK Then

                ' The type list is emptied before the tile is snapped and captured.
                cboTypes.Items.Clear()
                SnapTileIntoPlace(Index, cTile(Index).PanelLocation)

                ' Only non-base tiles add to the up-insert count for their side. Example: a
                ' Fabric_Upper tile dropped on the inside face raises pNumberOfUpInsert_inside by
                ' 1, while a Fabric_Base tile changes neither count. DecreaseUpInsertNumber undoes
                ' this.
                With cTile(Index)
                    If .Type <> U2PAD.TileTypes.Fabric_Base Then
                        If .Type <> U2PAD.TileTypes.Grasscloth_Base Then
                            If .Type <> U2PAD.TileTypes.Laminate_Base Then
                                If .Type <> U2PAD.TileTypes.Special_Base Then
                                    If cTile(Index).Type <> U2PAD.TileTypes.Translucent_Base Then
                                        If .Type <> U2PAD.TileTypes.WallCovering_Base Then
                                            If .Type <> U2PAD.TileTypes.Wood_Base Then
                                                If cTile(Index).PanelLocation = DragButton.PBDragButton.PanelLocations.Inside Then
                                                    cPanel(0).pNumberOfUpInsert_inside = CType(cPanel(0).pNumberOfUpInsert_inside + 1, Short)
                                                End If
                                                If cTile(Index).PanelLocation = DragButton.PBDragButton.PanelLocations.Outside Then
                                                    cPanel(0).pNumberOfUpInsert_outside = CType(cPanel(0).pNumberOfUpInsert_outside + 1, Short)
                                                End If

                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End With
                ' CaptureTile runs after snapping, so it sees the tile's final position.
                CaptureTile(Index)
                typeChanged = True
                ' Only tiles newly brought in from the palette go through the catalog or options
                ' step; moving an existing tile skips it.
                If TileEvent = False Then
                    'if triangle Catalog View is ON
                    If boolCatalogView Then
                        ' RunCatalog stays True while the catalog view runs, and the palette
                        ' handlers check it to keep the plain cursor. TopMost is turned off around
                        ' the call and set again afterward.
                        RunCatalog = True
                        TopMost = False
                        GetTileCatalogView()
                        TopMost = True
                        RunCatalog = False
                        ' A tile whose TileON_Counter is still 0 after the catalog view is marked
                        ' incomplete.
                        If cTile(Index).TileON_Counter = 0 Then
                            cTile(Index).Complete = False
                        End If
                    Else  'IF Triangle Catalog View or Options is closed.
                        ' Without the catalog view, the new tile goes to IncompleteOptions with
                        ' False.
                        IncompleteOptions(False, Index)
                    End If
                End If
            End If
            ' The status bar icon and text are reset whatever the drop result, but only when a
            ' drag was active.
            IconRed = False
            IconGreen = False
            Status_Text_Icon(StatusBar, "", My.Resources.Button_Default)
        End If
    End Sub

#End Region

End Class
