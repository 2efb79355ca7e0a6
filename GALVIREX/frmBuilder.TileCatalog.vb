' Lets the user drag tiles onto the inside and outside faces of up to three stacked panels, then
' commits, discards or mirrors them. TileMouseMove runs during a drag: it judges whether the tile
' sits over a panel that accepts it, sets the tile's Placeable state, and keeps the tile inside
' pnlGroup and above the status bar. TileMouseUp reads that Placeable state to snap the tile into
' place or clear it. Open and Glass tiles are copied to the opposite face by
' SnaptileIntoOtherSide, and CheckForStrays removes any of them left without a partner. All
' methods share the Dragging flag, the cPanel array and the cTile slots, which the loops walk as 0
' to 19, with 100 meaning no tile.
Option Strict Off
Option Explicit On

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form
#Region "Dimensions"

#End Region

#Region "Tile Catalog Subs and Functions"
    ''' <summary>
    ''' Runs on each mouse move while Dragging is set. Placement is judged from where the tile sits
    ''' before this call moves it, and the tile is then repositioned from the current mouse point.
    ''' </summary>
    Private Sub TileMouseMove(ByVal Index As Integer)
        If Dragging Then
            ' Index 100 is the no-tile value used throughout this code, so there is nothing to
            ' move.
            If Index = 100 Then Exit Sub

            Dim TilePt As System.Drawing.Point
            TilePt = New System.Drawing.Point
            ' The mouse position is converted to form coordinates and shifted by the grab offset
            ' plus 2 pixels, so the tile follows the cursor at the point where it was picked up.
            TilePt = Me.PointToClient(System.Windows.Forms.Control.MousePosition)
            TilePt.Offset(mouseX + 2, mouseY + 2)

            Dim tileX As Integer
            Dim tileY As Integer
            Dim panelX As Integer
            Dim panelY As Integer
            ' These are the right and bottom edges of the tile, compared against the right and
            ' bottom edges of the panel below.
            tileX = cTile(Index).Left + cTile(Index).Width
            tileY = cTile(Index).Top + cTile(Index).Height
            ' The bottom-right limits are measured from panel 0 and shifted by panelLeft and
            ' panelTop into form coordinates. For example, Left 10, Width 200 and panelLeft 5 give
            ' panelX 215, so a tile's right edge must be under 218.
            panelX = Outsidepanel(0).Left + Outsidepanel(0).Width + panelLeft
            panelY = Outsidepanel(0).Top + Outsidepanel(0).Height + panelTop
            Dim panelinX As Integer
            Dim panelinY As Integer
            ' The inside face shares the outside face's bottom limit until its own raceway
            ' adjustment below.
            panelinX = Insidepanel(0).Left + Insidepanel(0).Width + panelLeft
            panelinY = panelY
            ' When a face has no raceway cover ("N"), any tile that is not TH_8 may also extend
            ' down over the raceway, so the bottom limit grows by the raceway's height.
            If cPanel(0).pRacewayCover_Outside = "N" And cTile(Index).TileHeight <> HCPAD.TileHeights.TH_8 Then
                panelY = panelY + OutsidePanel_raceway.Height
            End If
            If cPanel(0).pRacewayCover_Inside = "N" And cTile(Index).TileHeight <> HCPAD.TileHeights.TH_8 Then
                panelinY = panelinY + InsidePanel_raceway.Height
            End If

            ' Each branch tests whether the tile lies within a visible panel with 3 pixels of
            ' slack on every side. The first panel that matches wins, and outside faces are tested
            ' before inside faces.
            If tileX < (panelX + 3) And tileY < (panelY + 3) And cTile(Index).Left > (Outsidepanel(0).Left - 3) + panelLeft And cTile(Index).Top > (Outsidepanel(0).Top - 3 + panelTop) And Outsidepanel(0).Visible = True Then
                ' Panel 0 refuses tiles when it is glass, glass without raceway, or a sliding
                ' door. If the type allows a tile, CheckIf_OK_ToPlaceTile makes the final decision
                ' for this face.
                If cPanel(0).Type <> cHCPanel.PanelTypes.PT_Glass And cPanel(0).Type <> cHCPanel.PanelTypes.PT_Glass_NoRaceway And cPanel(0).Type <> cHCPanel.PanelTypes.PT_SlidingDoor Then
                    If CheckIf_OK_ToPlaceTile(Index, DragButton.PBDragButton.PanelLocations.Outside) Then
                        cTile(Index).Placeable = DragButton.PBDragButton.PlacementConstants.Place_OK
                    Else
                        CanNotPlace(Index)
                    End If
                Else
                    CanNotPlace(Index)
                End If
            ElseIf tileX < (panelX + 3) And tileY < (panelY + 3) And cTile(Index).Left > (Outsidepanel(1).Left - 3) + panelLeft And cTile(Index).Top > (Outsidepanel(1).Top - 3 + panelTop) And Outsidepanel(1).Visible = True Then
                If cPanel(1).Type <> cHCPanel.PanelTypes.PT_GlassStack Then
                    If CheckIf_OK_ToPlaceTile(Index, DragButton.PBDragButton.PanelLocations.Outside) Then
                        cTile(Index).Placeable = DragButton.PBDragButton.PlacementConstants.Place_OK
                    Else
                        CanNotPlace(Index)
                    End If
                Else
                    CanNotPlace(Index)
                End If
            ElseIf tileX < (panelX + 3) And tileY < (panelY + 3) And cTile(Index).Left > (Outsidepanel(2).Left - 3) + panelLeft And cTile(Index).Top > (Outsidepanel(2).Top - 3 + panelTop) And Outsidepanel(2).Visible = True Then
                If cPanel(2).Type <> cHCPanel.PanelTypes.PT_GlassStack Then
                    If CheckIf_OK_ToPlaceTile(Index, DragButton.PBDragButton.PanelLocations.Outside) Then
                        cTile(Index).Placeable = DragButton.PBDragButton.PlacementConstants.Place_OK
                    Else
                        CanNotPlace(Index)
                    End If
                Else
                    CanNotPlace(Index)
                End If
            ElseIf tileX < (panelinX + 3) And tileY < (panelinY + 3) And cTile(Index).Left > (Insidepanel(0).Left - 3) + panelLeft And cTile(Index).Top > (Insidepanel(0).Top - 3 + panelTop) And Insidepanel(0).Visible = True Then
                If cPanel(0).Type <> cHCPanel.PanelTypes.PT_Glass And cPanel(0).Type <> cHCPanel.PanelTypes.PT_Glass_NoRaceway And cPanel(0).Type <> cHCPanel.PanelTypes.PT_SlidingDoor Then
                    If CheckIf_OK_ToPlaceTile(Index, DragButton.PBDragButton.PanelLocations.Inside) Then
                        cTile(Index).Placeable = DragButton.PBDragButton.PlacementConstants.Place_OK
                    Else
                        CanNotPlace(Index)
                    End If
                Else
                    CanNotPlace(Index)
                End If
            ElseIf tileX < (panelinX + 3) And tileY < (panelinY + 3) And cTile(Index).Left > (Insidepanel(1).Left - 3) + panelLeft And cTile(Index).Top > (Insidepanel(1).Top - 3 + panelTop) And Insidepanel(1).Visible = True Then
                If cPanel(1).Type <> cHCPanel.PanelTypes.PT_GlassStack Then
                    If CheckIf_OK_ToPlaceTile(Index, DragButton.PBDragButton.PanelLocations.Inside) Then
                        cTile(Index).Placeable = DragButton.PBDragButton.PlacementConstants.Place_OK
                    Else
                        CanNotPlace(Index)
                    End If
                Else
                    CanNotPlace(Index)
                End If
            ElseIf tileX < (panelinX + 3) And tileY < (panelinY + 3) And cTile(Index).Left > (Insidepanel(2).Left - 3) + panelLeft And cTile(Index).Top > (Insidepanel(2).Top - 3 + panelTop) And Insidepanel(2).Visible = True Then
                If cPanel(2).Type <> cHCPanel.PanelTypes.PT_GlassStack Then
                    If CheckIf_OK_ToPlaceTile(Index, DragButton.PBDragButton.PanelLocations.Inside) Then
                        cTile(Index).Placeable = DragButton.PBDragButton.PlacementConstants.Place_OK
                    Else
                        CanNotPlace(Index)
                    End If
                Else
                    CanNotPlace(Index)
                End If
            Else
                ' A tile that is over no accepting panel is marked as not placeable, which
                ' TileMouseUp later treats as a delete.
                CanNotPlace(Index)
            End If

            ' Position is clamped first on the left edge, then the top, then the bottom, then the
            ' right. Each branch also clamps the other axis so that a corner drag stops at the
            ' corner.
            If TilePt.X < pnlGroup.Left Or cTile(Index).Left < pnlGroup.Left Then
                If TilePt.Y < pnlGroup.Top Or cTile(Index).Top < pnlGroup.Top Then
                    cTile(Index).TileMove(pnlGroup.Left, pnlGroup.Top)
                ElseIf TilePt.Y > (StatusBar.Top - cTile(Index).Height) Or cTile(Index).Top > (StatusBar.Top - cTile(Index).Height) Then
                    cTile(Index).TileMove(pnlGroup.Left, StatusBar.Top - cTile(Index).Height)
                Else
                    cTile(Index).TileMove(pnlGroup.Left, TilePt.Y)
                End If
            ElseIf TilePt.Y < pnlGroup.Top Or cTile(Index).Top < pnlGroup.Top Then
                If TilePt.X < pnlGroup.Left Or cTile(Index).Left < pnlGroup.Left Then
                    cTile(Index).TileMove(pnlGroup.Left, pnlGroup.Top)
                ElseIf TilePt.X > (pnlGroup.Width + pnlGroup.Left - cTile(Index).Width) Or cTile(Index).Left > (pnlGroup.Width + pnlGroup.Left - cTile(Index).Width) Then
                    cTile(Index).TileMove(pnlGroup.Width + pnlGroup.Left - cTile(Index).Width, pnlGroup.Top)
                Else
                    cTile(Index).TileMove(TilePt.X, pnlGroup.Top)
                End If
            ElseIf TilePt.Y > (StatusBar.Top - cTile(Index).Height) Or cTile(Index).Top > (StatusBar.Top - cTile(Index).Height) Then
                If TilePt.X > (pnlGroup.Width + pnlGroup.Left - cTile(Index).Width) Or cTile(Index).Left > (pnlGroup.Width + pnlGroup.Left - cTile(Index).Width) Then
                    cTile(Index).TileMove(pnlGroup.Width + pnlGroup.Left - cTile(Index).Width, StatusBar.Top - cTile(Index).Height)
                Else
                    cTile(Index).TileMove(TilePt.X, StatusBar.Top - cTile(Index).Height)
                End If
            Else
                If TilePt.X > (pnlGroup.Width + pnlGroup.Left - cTile(Index).Width) Or cTile(Index).Left > (pnlGroup.Width + pnlGroup.Left - cTile(Index).Width) Then
                    cTile(Index).TileMove(pnlGroup.Width + pnlGroup.Left - cTile(Index).Width, TilePt.Y)
                Else
                    ' Only when no edge is crossed does the tile take the mouse point exactly.
                    cTile(Index).Location = TilePt
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ends a drag. TileEvent is True when an already placed tile was being dragged. When it is
    ''' False, the tile came fresh from the catalog and still needs its technology flag, part number
    ''' and options set.
    ''' </summary>
    Private Sub TileMouseUp(ByVal Index As Integer, ByVal TileEvent As Boolean)
        ' Starts at No so that, if no prompt is shown, the code does not count as a confirmed
        ' delete.
        Dim response As MsgBoxResult = MsgBoxResult.No
        If Dragging Then
            ' Clearing Dragging first stops any further TileMouseMove calls from moving this tile
            ' while the prompts below are open.
            Dragging = False
            If cTile(Index).Placeable = DragButton.PBDragButton.PlacementConstants.Place_NotOK Then
                ' Only a tile already on the panel asks for confirmation. A new catalog tile
                ' dropped in a bad spot is cleared without a prompt.
                If TileEvent Then
                    response = MsgBox("Are you sure you want to delete this tile?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "  Confirm Delete")
                    ' Declining the delete restores the level and face the tile had when it was
                    ' last placed, snaps it back there, and recreates the mirrored partner for
                    ' Open and Glass tiles.
                    If response = MsgBoxResult.No Then
                        cTile(Index).Level = cTile(Index).PlacedLevel
                        cTile(Index).PanelLocation = cTile(Index).PlacedLocation
                        SnapTileIntoPlace(Index, cTile(Index).PanelLocation)
                        If cTile(Index).Type = HCPAD.TileTypes.Open Or cTile(Index).Type = HCPAD.TileTypes.Glass Then
                            SnaptileIntoOtherSide(Index)
                        End If
                    Else
                        ' After a delete, CheckForStrays removes any Open or Glass tile that has
                        ' just lost its partner at the same height.
                        ClearTile(Index)
                        CheckForStrays()
                    End If
                Else
                    ClearTile(Index)
                    CheckForStrays()
                End If
                ' Any capture is dropped after a delete or restore, and the captured index is set
                ' back to 100.
                Captured = False
                Captured_Index = 100
            ElseIf cTile(Index).Placeable = DragButton.PBDragButton.PlacementConstants.Place_OK Then
                ' StackOnLevel comes from the first inside panel whose top is at or above the
                ' tile's top, testing panel 0 first. A tile higher than Insidepanel(2) keeps its
                ' earlier StackOnLevel.
                If cTile(Index).Top >= (Insidepanel(0).Top + panelTop) Then
                    cTile(Index).StackOnLevel = 0
                ElseIf cTile(Index).Top >= (Insidepanel(1).Top + panelTop) Then
                    cTile(Index).StackOnLevel = 1
                ElseIf cTile(Index).Top >= (Insidepanel(2).Top + panelTop) Then
                    cTile(Index).StackOnLevel = 2
                End If
                SnapTileIntoPlace(Index, cTile(Index).PanelLocation)
                ' Only new catalog tiles get their technology flag and part number here. A moved
                ' tile keeps the values it already has.
                If TileEvent = False Then
                    If cTile(Index).Type = HCPAD.TileTypes.Technology_Fab_Dbl Or cTile(Index).Type = HCPAD.TileTypes.Technology_Fab_L Or cTile(Index).Type = HCPAD.TileTypes.Technology_Fab_R Or _
                   cTile(Index).Type = HCPAD.TileTypes.Technology_FabGreen_Dbl Or cTile(Index).Type = HCPAD.TileTypes.Technology_FabGreen_L Or cTile(Index).Type = HCPAD.TileTypes.Technology_FabGreen_R Or _
                   cTile(Index).Type = HCPAD.TileTypes.Technology_Laminate_Dbl Or cTile(Index).Type = HCPAD.TileTypes.Technology_Laminate_L Or cTile(Index).Type = HCPAD.TileTypes.Technology_Laminate_R Or _
                   cTile(Index).Type = HCPAD.TileTypes.Technology_Slat_Dbl Or cTile(Index).Type = HCPAD.TileTypes.Technology_Slat_L Or cTile(Index).Type = HCPAD.TileTypes.Technology_Slat_R Or _
                   cTile(Index).Type = HCPAD.TileTypes.Technology_Wood_Dbl Or cTile(Index).Type = HCPAD.TileTypes.Technology_Wood_L Or cTile(Index).Type = HCPAD.TileTypes.Technology_Wood_R Then
                        cTile(Index).Technology = True
                    Else
                        cTile(Index).Technology = False
                    End If
                    ' The part number is looked up from the tile's height text with "XX" as the
                    ' last argument, then handed to AssignTilePartnumber.
                    cTile(Index).PartNumber = FindPartNumber_Tile(Index, ConvertTileHeight_TH_STR(cTile(Index).TileHeight), "XX")
                    Call AssignTilePartnumber(Index)
                End If
                ' DoEvents lets the form repaint the snapped and captured tile before the
                ' technology prompt can appear.
                CaptureTile(Index)
                intcurrentTile = 100
                Application.DoEvents()

                ' Placement goes ahead even at a level that is not preferred, but only after the
                ' user confirms.
                If TechnologyTilePlacedError(Index) Then
                    response = MsgBox("You have selected a non manufacture preferred location for this technology tile." & vbCr & _
                                      "Additional parts may be needed (i.e. electrical components), to properly install the tile at this location." & vbCr & vbCr & _
                                      "Do you want to place it here anyway?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2)
                    ' Declining clears the tile and returns before mirroring, so no partner is
                    ' created. The cursor and status are reset before returning.
                    If response = MsgBoxResult.No Then
                        ClearTile(Index)
                        Me.Cursor = cCursors.customCursors(1)
                        Status_Text_Icon("", My.Resources.Button_Default)
                        Exit Sub
                    End If
                End If
                ' New tiles get their options either from the catalog view or as an INCOMPLETE
                ' OPTIONS placeholder. In catalog view, a tile whose option count is still 0 is
                ' marked incomplete.
                If TileEvent = False Then
                    If boolCatalogView Then
                        CatalogView_Tile(Index, False, False, False)
                        If cTile(Index).TileON_Counter = 0 Then cTile(Index).Complete = False
                    Else
                        IncompleteOptions(Index)
                    End If
                End If
                ' Open and Glass tiles need a partner on the opposite face, so one is created
                ' after every successful drop, whether the tile is new or moved.
                If cTile(Index).Type = HCPAD.TileTypes.Open Or cTile(Index).Type = HCPAD.TileTypes.Glass Then
                    SnaptileIntoOtherSide(Index)
                End If
            End If
        End If
        ' The cursor and status are reset on every call, even when no drag was under way.
        Me.Cursor = cCursors.customCursors(1)
        Status_Text_Icon("", My.Resources.Button_Default)
    End Sub

    ''' <summary>
    ''' Rebuilds the inside face as a copy of the outside face. Every placed inside tile is cleared
    ''' first, then each placed outside tile is cloned into a free slot at the inside panel's left
    ''' edge and at the same height.
    ''' </summary>
    Private Sub MatchInside2Outside()
        'loop thru tiles and if tile outside Active True
        'place corresponding tile to inside
        Dim response As MsgBoxResult
        Dim index As Integer
        ' The prompt is shown only when the two raceway covers differ. Otherwise response keeps
        ' its default value, which is not No, so the match goes ahead without asking.
        If cPanel(0).pRacewayCover_Inside <> cPanel(0).pRacewayCover_Outside Then
            response = MsgBox("Are you sure you want to match the inside of this panel to the outside?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "  Confirm Match Inside To Outside")
        End If
        If response = MsgBoxResult.No Then Exit Sub
        ' Clearing the inside face before copying ensures the copies never overlap old inside
        ' tiles.
        For index = 0 To 19
            If cTile(index).PanelLocation = DragButton.PBDragButton.PanelLocations.Inside Then
                If cTile(index).Placed = True Then
                    ClearTile(index)
                End If
            End If
        Next index
        ' Copies are given the Inside location, so this loop skips them even when a free slot
        ' comes later in the same loop.
        For index = 0 To 19
            If cTile(index).Placed = True And cTile(index).PanelLocation = DragButton.PBDragButton.PanelLocations.Outside Then
                Dim i As Short = FindAvailableTileIndex()

                If i <> 100 Then
                    With cTile(i)
                        .Index = i
                        .Enabled = True
                        .Placed = True
                        ' Place_Default keeps the copy from being treated as part of a drag.
                        .Placeable = DragButton.PBDragButton.PlacementConstants.Place_Default
                        .Type = cTile(index).Type
                        .Height = cTile(index).Height
                        .TileHeight = cTile(index).TileHeight
                        .Caption = cTile(index).Caption
                        .ButtonColor = cTile(index).ButtonColor
                        .ACADColor = cTile(index).ACADColor
                        .StackOnLevel = cTile(index).StackOnLevel
                        .Level = cTile(index).Level
                        .PanelLocation = DragButton.PBDragButton.PanelLocations.Inside
                        .Top = cTile(index).Top
                        ' Only the horizontal position changes. Top, level and stack level are
                        ' taken from the outside tile.
                        .Left = insidepanelleft
                        .PlacedLeft = .Left
                        .PlacedLevel = cTile(index).Level
                        .PlacedLocation = .PanelLocation
                        .PlacedTop = cTile(index).Top
                        .Place_Type = cTile(index).Type
                        .PartNumber = cTile(index).PartNumber
                        .Caption = cTile(index).Caption
                        .Picture = cTile(index).Picture
                        .Preconfigured = cTile(index).Preconfigured
                        .Set1Color = cTile(index).Set1Color
                        .Set2Color = cTile(index).Set2Color
                        .Set3Color = cTile(index).Set3Color
                        .Set4Color = cTile(index).Set4Color
                        .Set1ACADColor = cTile(index).Set1ACADColor
                        .Set2ACADColor = cTile(index).Set2ACADColor
                        .Set3ACADColor = cTile(index).Set3ACADColor
                        .Set4ACADColor = cTile(index).Set4ACADColor
                        .Technology = cTile(index).Technology
                        .TileON_Counter = cTile(index).TileON_Counter
                        .TileON_Level = cTile(index).TileON_Level
                        .TileOptionDescriptions = cTile(index).TileOptionDescriptions
                        .TileOptions = cTile(index).TileOptions
                        .GTable_Counter = cTile(index).GTable_Counter
                        .sifData = cTile(index).sifData
                        .Complete = cTile(index).Complete
                        .BringToFront()
                        .Visible = True
                    End With
                Else
                    ' If the slots run out partway through, the copies already made are kept, and
                    ' the raceway cover below is not updated.
                    MsgBox("Ran out of tiles to place", vbCritical, "  No More Tiles Available") : Exit Sub
                End If
            End If
        Next index

        ' The inside raceway cover is set to match the outside one, so a later call on the same
        ' panel will not prompt again.
        cPanel(0).pRacewayCover_Inside = cPanel(0).pRacewayCover_Outside
    End Sub

    ''' <summary>
    ''' Creates the opposite-face partner of tile Index in a free slot and returns that slot's
    ''' index, or 100 when no slot is free, in which case nothing is created.
    ''' </summary>
    Private Function SnaptileIntoOtherSide(ByVal Index As Integer) As Integer
        ' The new tile takes the source's type, height, levels, colours and technology flag before
        ' it is snapped, so SnapTileIntoPlace positions it from those values.
        Dim i As Short = FindAvailableTileIndex()
        If i <> 100 Then
            With cTile(i)
                With cTile(i)
                    .Index = i
                    .Enabled = True
                    .BringToFront()
                    .Visible = True
                    .Type = cTile(Index).Type
                    .TileHeight = cTile(Index).TileHeight
                    .StackOnLevel = cTile(Index).StackOnLevel
                    .Level = cTile(Index).Level
                    .Preconfigured = cTile(Index).Preconfigured
                    .Set1Color = cTile(Index).Set1Color
                    .Set2Color = cTile(Index).Set2Color
                    .Set3Color = cTile(Index).Set3Color
                    .Set4Color = cTile(Index).Set4Color
                    .Set1ACADColor = cTile(Index).Set1ACADColor
                    .Set2ACADColor = cTile(Index).Set2ACADColor
                    .Set3ACADColor = cTile(Index).Set3ACADColor
                    .Set4ACADColor = cTile(Index).Set4ACADColor
                    .Technology = cTile(Index).Technology
                End With
                ' The partner goes on the face opposite the source. If the source is on neither
                ' face, the slot's previous location is left unchanged.
                If cTile(Index).PanelLocation = DragButton.PBDragButton.PanelLocations.Inside Then
                    .PanelLocation = DragButton.PBDragButton.PanelLocations.Outside
                ElseIf cTile(Index).PanelLocation = DragButton.PBDragButton.PanelLocations.Outside Then
                    .PanelLocation = DragButton.PBDragButton.PanelLocations.Inside
                End If
                SnapTileIntoPlace(i, .PanelLocation)

                ' The option counters, option data and completion state are copied after the snap,
                ' so the partner carries the same selections as the source.
                .TileON_Counter = cTile(Index).TileON_Counter
                .TileON_Level = cTile(Index).TileON_Level
                .TileOptionDescriptions = cTile(Index).TileOptionDescriptions
                .TileOptions = cTile(Index).TileOptions
                .GTable_Counter = cTile(Index).GTable_Counter
                .sifData = cTile(Index).sifData
                .Complete = cTile(Index).Complete
            End With
        End If
        Return i
    End Function

    ''' <summary>
    ''' Clears every placed Open or Glass tile that has no other placed Open or Glass tile at the
    ''' same height. This keeps such tiles in pairs across the two faces.
    ''' </summary>
    Public Sub CheckForStrays()
        Dim index As Integer
        Dim Flag As Boolean
        For index = 0 To 19
            If cTile(index).Type = HCPAD.TileTypes.Glass Or cTile(index).Type = HCPAD.TileTypes.Open Then
                If cTile(index).Placed = True Then
                    Dim i As Integer
                    For i = 0 To 19
                        If i <> index And cTile(i).Placed Then
                            ' "Same height" means the tops differ by at most 1 pixel. For example,
                            ' tops of 120 and 121 count as a pair, while 120 and 122 do not.
                            If cTile(i).Top > (cTile(index).Top - 2) And cTile(i).Top < (cTile(index).Top + 2) Then
                                If cTile(i).Type = HCPAD.TileTypes.Glass Or cTile(i).Type = HCPAD.TileTypes.Open Then
                                    Flag = True
                                    Exit For
                                End If
                            End If
                        End If
                    Next i
                    ' Flag is reset after each match, so the next tile starts its search with no
                    ' leftover result.
                    If Flag = False Then
                        ClearTile(index)
                    Else
                        Flag = False
                    End If
                End If
            End If
        Next index
    End Sub

    ''' <summary>
    ''' Replaces a panel's top trim options (isFrame False) or frame options (isFrame True) with a
    ''' single INCOMPLETE OPTIONS placeholder. It also marks the matching indicator with the
    ''' Incomplete image.
    ''' </summary>
    Private Sub IncompleteOptions(ByVal isFrame As Boolean, ByVal Index As Integer)
        With cPanel(Index)
            If isFrame = False Then
                .TopTrimON_Counter = 1
                .TopTrim_Gtable_Counter = 1
                .TopTrimOption.PD = "Top Cap"
                .TopTrimOptionComplete = False
                ' ReDim without Preserve drops any earlier options. The arrays are sized (1,1),
                ' and only element 1 is filled, matching the counters set to 1.
                ReDim .TopTrimON_Level(1)
                ReDim .TopTrimOption.ONs(1, 1)
                ReDim .TopTrimOption.ODs(1, 1)
                ReDim .TopTrimOption.OGs(1, 1)
                ReDim .TopTrimOption.OLs(1, 1)
                .TopTrimON_Level(1) = 1
                .TopTrimOption.ONs(1, 1) = "??"
                .TopTrimOption.ODs(1, 1) = "INCOMPLETE OPTIONS"
                .TopTrimOption.OGs(1, 1) = ""
                .TopTrimOption.OLs(1, 1) = ""
                picTopTrimOption.Image = My.Resources.Incomplete
            Else
                ' The frame branch also sets the panel's Complete flag to False. The top trim
                ' branch sets TopTrimOptionComplete to False instead.
                .FrameON_Counter = 1
                .GTable_Counter = 1
                ReDim .FrameON_Level(1)
                ReDim .sifData.ONs(1, 1)
                ReDim .sifData.ODs(1, 1)
                ReDim .sifData.OGs(1, 1)
                ReDim .sifData.OLs(1, 1)
                .FrameON_Level(1) = 1
                .sifData.ONs(1, 1) = "??"
                .sifData.ODs(1, 1) = "INCOMPLETE OPTIONS"
                .Complete = False
                .sifData.OGs(1, 1) = ""
                .sifData.OLs(1, 1) = ""
                lblFrameOPT(Index).Image = My.Resources.Incomplete
            End If
        End With
    End Sub

    ''' <summary>
    ''' Gives tile Index a single placeholder option in slot 1, with both counters set to 1,
    ''' replacing any options it had before.
    ''' </summary>
    Private Sub IncompleteOptions(ByVal Index As Integer)
        With cTile(Index)
            .TileON_Counter = 1
            .GTable_Counter = 1
            ReDim .TileON_Level(1)
            ReDim .sifData.ONs(1, 1)
            ReDim .sifData.ODs(1, 1)
            ReDim .sifData.OGs(1, 1)
            ReDim .sifData.OLs(1, 1)
            .TileON_Level(1) = 1
            .sifData.OGs(1, 1) = ""
            ' Special tiles have no options to choose, so they are marked complete with a "No
            ' options available." line. Every other type stays incomplete until options are
            ' picked.
            If cTile(Index).Type = HCPAD.TileTypes.Special Then
                .sifData.ONs(1, 1) = ""
                .sifData.ODs(1, 1) = "No options available."
                .Complete = True
            Else
                .sifData.ONs(1, 1) = "??"
                .sifData.ODs(1, 1) = "INCOMPLETE OPTIONS"
                .Complete = False
            End If
            .sifData.OLs(1, 1) = ""
            ' The product description is the tile's caption followed by " Tile".
            .sifData.PD = .Caption & " Tile"
        End With
    End Sub

    ''' <summary>
    ''' Returns True only when the user answers Yes. Any other answer leaves the default of False.
    ''' </summary>
    Private Function SpecifingTechnologyTile(ByVal Index As Integer) As Boolean
        If MsgBox("Do you want to specify Technology Tile?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Preconfigured Tile Sepecification") = MsgBoxResult.Yes Then
            SpecifingTechnologyTile = True
        End If
    End Function

    ''' <summary>
    ''' Returns True for a placed technology tile (Fab, FabGreen, Laminate, Slat or Wood, in Dbl, L
    ''' or R form) whose Level is not 2, 4 or 6. It returns False for unplaced tiles and for all
    ''' other types.
    ''' </summary>
    Private Function TechnologyTilePlacedError(ByVal Index As Integer) As Boolean
        If cTile(Index).Placed Then
            If cTile(Index).Type = HCPAD.TileTypes.Technology_Fab_Dbl Or cTile(Index).Type = HCPAD.TileTypes.Technology_Fab_L Or cTile(Index).Type = HCPAD.TileTypes.Technology_Fab_R Or _
                cTile(Index).Type = HCPAD.TileTypes.Technology_FabGreen_Dbl Or cTile(Index).Type = HCPAD.TileTypes.Technology_FabGreen_L Or cTile(Index).Type = HCPAD.TileTypes.Technology_FabGreen_R Or _
                cTile(Index).Type = HCPAD.TileTypes.Technology_Laminate_Dbl Or cTile(Index).Type = HCPAD.TileTypes.Technology_Laminate_L Or cTile(Index).Type = HCPAD.TileTypes.Technology_Laminate_R Or _
                cTile(Index).Type = HCPAD.TileTypes.Technology_Slat_Dbl Or cTile(Index).Type = HCPAD.TileTypes.Technology_Slat_L Or cTile(Index).Type = HCPAD.TileTypes.Technology_Slat_R Or _
                cTile(Index).Type = HCPAD.TileTypes.Technology_Wood_Dbl Or cTile(Index).Type = HCPAD.TileTypes.Technology_Wood_L Or cTile(Index).Type = HCPAD.TileTypes.Technology_Wood_R Then

                ' For example, a placed technology tile at Level 3 returns True, which triggers
                ' the confirm prompt in TileMouseUp, while one at Level 4 returns False.
                If cTile(Index).Level <> 2 And cTile(Index).Level <> 4 And cTile(Index).Level <> 6 Then
                    TechnologyTilePlacedError = True
                End If
            End If
        End If
    End Function

#End Region
End Class
