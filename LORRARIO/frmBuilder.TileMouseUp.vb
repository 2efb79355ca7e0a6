' Validates, snaps and commits pad tiles dropped onto the panel layout, and keeps structural
' crossbars and cross braces in step with them. A mouse-up on a palette item or tile goes to
' TileMouseUp, which reads the Placeable state set earlier during dragging. It then deletes or
' restores the tile, or snaps it through SnapTileIntoPlace. Snapping fixes the tile's position
' from the Tile_Level rows built by SetupLevel, records the placed state, may ask about structural
' pads, and recomputes part numbers. CheckIf_OK_ToPlaceTile runs the placement checks in order and
' hands the outcome to PlaceResult. The value 100 serves throughout as the "no tile" marker for
' indexes such as Captured_Index, GlazedBackIndex and PadOriginalOppositeIndex.
Option Explicit On
Imports DragButton
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    Private a() As Integer



    ''' <summary>
    ''' Checks for existing pads for pad height placement issues.
    ''' </summary>
    ''' <param name="index">The index of the cTile array </param>
    ''' <returns>True or False</returns>
    Private Function CheckPadPlacement(ByVal index As Integer) As Boolean
        ''Checks for Pad Placement
        Dim CheckTop As Integer
        Dim CheckBottom As Integer
        Dim OutsidePanelTop As Integer

        ' A True result means the position is rejected and False means it is allowed, so
        ' CheckIf_OK_ToPlaceTile fails the drop when this returns True. Tops grow downward on
        ' screen, and SetupLevel gives each higher row a smaller top, so a band such as "CheckTop
        ' >= Tile_Level2 And CheckTop < Tile_Level1" means the tile's top sits between the level 2
        ' row and the level 1 row.
        CheckTop = cTile(index).Top
        CheckBottom = cTile(index).Bottom

        ' OutsidePanelTop is read here but none of the checks below use it; they rely on the
        ' Tile_Level rows and the Outsidepanel of the tile's stack-on level.
        OutsidePanelTop = Me.Outsidepanel(0).Top

        ' Monolithic removable and wood set pads are accepted only on a super panel whose total
        ' height suits the pad height, and only while their top lies in the band for that height.
        If (cTile(index).Type = HWPAD.TileTypes.Monolithic_Removable) Or (cTile(index).Type = HWPAD.TileTypes.Wood_Sets) Then
            If cPanel(0).Type <> cHWPanel.PanelTypes.PT_Super Then
                Return True
            End If

            ' Worked example: if Insidepanel(0).Top is 200 and panelTop is 10, then Tile_Level1 is
            ' 211. With cPanel(1).pHeight at 42, Tile_Level2 is 169. A 42in pad with top 180
            ' satisfies 169 <= 180 < 211 and returns False (accepted), while a top of 211 returns
            ' True.
            Select Case cTile(index).TileHeight
                Case HWPAD.TileHeights.height_42in
                    If (cPanel(0).pHeightTotal <> cHWPanel.PanelHeights.PH_42) Then
                        Return True
                    End If
                    If (CheckTop >= Tile_Level2 And CheckTop < Tile_Level1) Then
                        Return False
                    Else
                        Return True
                    End If
                Case HWPAD.TileHeights.height_48in
                    ' The 48, 64, 74 and 80 inch cases compare the panel's numeric pHeightTotal
                    ' with fixed totals instead of a PanelHeights member. Any total below the
                    ' threshold rejects the pad.
                    If (cPanel(0).pHeightTotal >= 96) Then
                        If (CheckTop >= Tile_Level2 And CheckTop < Tile_Level1) Then
                            Return False
                        Else
                            Return True
                        End If
                    End If
                    Return True
                Case HWPAD.TileHeights.height_58in
                    If cPanel(0).pHeightTotal <> cHWPanel.PanelHeights.PH_58 Then
                        Return True
                    End If
                    If (CheckTop >= Tile_Level3 And CheckTop < Tile_Level1) Then
                        Return False
                    Else
                        Return True
                    End If
                Case HWPAD.TileHeights.height_64in
                    If (cPanel(0).pHeightTotal >= 128) Then
                        If (CheckTop >= Tile_Level3 And CheckTop < Tile_Level1) Then
                            Return False
                        Else
                            Return True
                        End If
                    End If
                    Return True
                Case HWPAD.TileHeights.height_74in
                    If (cPanel(0).pHeightTotal >= 148) Then
                        If (CheckTop >= Tile_Level4 And CheckTop < Tile_Level1) Then
                            Return False
                        Else
                            Return True
                        End If
                    End If
                    Return True
                Case HWPAD.TileHeights.height_80in
                    If (cPanel(0).pHeightTotal >= 160) Then
                        If (CheckTop >= Tile_Level4 And CheckTop < Tile_Level1) Then
                            Return False
                        Else
                            Return True
                        End If
                    End If
                    Return True
            End Select
        ElseIf cTile(index).TileHeight = HWPAD.TileHeights.height_24in Then
            ' A 24in pad needs the stack-on panel under it to be 24 high. Its top must lie between
            ' that outside panel's top and a point half a tile height above its bottom, with both
            ' offset by panelTop.
            If cPanel(cTile(index).StackOnLevel).pHeight <> cHWPanel.PanelHeights.PH_24 Then
                Return True
            ElseIf (CheckTop >= Me.Outsidepanel(cTile(index).StackOnLevel).Top + panelTop And CheckTop < Me.Outsidepanel(cTile(index).StackOnLevel).Bottom + panelTop - cTile(index).TileHeight / 2) Then
                Return False
            Else
                Return True
            End If
        ElseIf cTile(index).TileHeight = HWPAD.TileHeights.height_32in Then
            ' A 32in markerboard is rejected once its top reaches 16 below the level 2 row, or
            ' when it sits on a 10 or 24 stack-on. Other 32in pads are accepted only on a super
            ' panel and only at or below the level 1 row.
            If (cTile(index).Type = HWPAD.TileTypes.Markerboard) Then
                If (CheckTop >= Tile_Level2 - 16) Then
                    Return True
                ElseIf cPanel(cTile(index).StackOnLevel).pHeight = cHWPanel.PanelHeights.PH_10 Or cPanel(cTile(index).StackOnLevel).pHeight = cHWPanel.PanelHeights.PH_24 Then
                    Return True
                Else
                    Return False
                End If
            ElseIf (cPanel(0).Type = cHWPanel.PanelTypes.PT_Super) Then
                If (CheckTop >= Tile_Level1) Then
                    Return False
                Else
                    Return True
                End If
            Else
                Return True
            End If

        ElseIf cTile(index).TileHeight = HWPAD.TileHeights.Height_16in Then

            ' For 16in and 10in pads, a top at or below half a tile height above the level 1 row
            ' is rejected, and so are the listed stack-on heights. The 16in case accepts every
            ' other position, while the 10in case must also lie inside its stack-on panel's
            ' vertical band.
            If CheckTop >= Tile_Level1 - cTile(index).TileHeight / 2 Then
                Return True
            ElseIf cPanel(cTile(index).StackOnLevel).pHeight = cHWPanel.PanelHeights.PH_10 Or cPanel(cTile(index).StackOnLevel).pHeight = cHWPanel.PanelHeights.PH_24 Then
                Return True
            Else
                Return False
            End If

        ElseIf cTile(index).TileHeight = HWPAD.TileHeights.Height_10in Then

            If CheckTop >= Tile_Level1 - cTile(index).TileHeight / 2 Then
                Return True
            ElseIf cPanel(cTile(index).StackOnLevel).pHeight = cHWPanel.PanelHeights.PH_16 Or cPanel(cTile(index).StackOnLevel).pHeight = cHWPanel.PanelHeights.PH_24 Then
                Return True
            Else
                If CheckTop >= Outsidepanel(cTile(index).StackOnLevel).Top + panelTop And CheckTop <= Outsidepanel(cTile(index).StackOnLevel).Bottom - cTile(index).Height / 2 + panelTop Then
                    Return False
                Else
                    Return True
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' determines if a pad can be placed using all sub checks
    ''' </summary>
    ''' <param name="Index">The index of the cTile array </param>
    ''' <returns>Boolean</returns>
    Private Function CheckIf_OK_ToPlaceTile(ByVal Index As Integer, ByVal Location As DragButton.PBDragButton.PanelLocations) As Boolean
        ' The stack-on level must be refreshed first, because CheckPadPlacement and the later
        ' checks index cPanel and Outsidepanel by StackOnLevel. The checks then run in order and
        ' stop at the first one that reports a conflict, and nothing is accepted unless both base
        ' panels are visible.
        SetTileStackonLevel(Index)

        If Not (Outsidepanel(0).Visible And Insidepanel(0).Visible) Then Return PlaceResult(Index, False, Location)

        If CheckIfPadOverPad(Index) Then Return PlaceResult(Index, False, Location)

        If CheckPadPlacement(Index) Then Return PlaceResult(Index, False, Location)

        If CheckIfPadOnOppositeSide(Index) Then Return PlaceResult(Index, False, Location)

        If CheckSpecialPadPlacement(Index) Then Return PlaceResult(Index, False, Location)

        If CheckOffModularPlacement(Index) Then Return PlaceResult(Index, False, Location)

        Return PlaceResult(Index, True, Location)

    End Function

    ''' <summary>
    ''' Sets final data that can help indicate what tiles can be placed.
    ''' </summary>
    ''' <param name="Index">The index of the cTile array </param>
    ''' <param name="Result">The boolean of the validation process.</param>
    ''' <returns>Boolean</returns>
    Private Function PlaceResult(ByVal Index As Integer, ByVal Result As Boolean, ByVal Location As DragButton.PBDragButton.PanelLocations) As Boolean
        ' PlaceResult always returns the Result it was given, so callers can return it directly. A
        ' rejected drop drops the tile's location to None_TL and its level to 0, and blanks the
        ' location and level cells of the status bar.
        If Not Result Then
            cTile(Index).PanelLocation = PBDragButton.PanelLocations.None_TL
            cTile(Index).Level = 0

            Me.StatusBar.Items.Item(1).Text = "" '' if Plcement is no then Location is clr
            Me.StatusBar.Items.Item(2).Text = "" '' if Plcement is no then Level is clr

        Else
            cTile(Index).PanelLocation = Location
            ' On acceptance the level comes from the tile's current top, so it follows where the
            ' pad is being dragged.
            cTile(Index).Level = CheckTileLevel(cTile(Index).Top)

            If cTile(Index).PanelLocation = PBDragButton.PanelLocations.Inside Then
                ' The status text is written only when it changes, which avoids needless redraws
                ' while this runs on every drag step.
                If Me.StatusBar.Items.Item(1).Text <> "Inside" Then
                    Me.StatusBar.Items.Item(1).Text = "Inside"
                End If
            ElseIf cTile(Index).PanelLocation = PBDragButton.PanelLocations.Outside Then
                If Me.StatusBar.Items.Item(1).Text <> "Outside" Then
                    Me.StatusBar.Items.Item(1).Text = "Outside"
                End If

            End If

            With Me.StatusBar
                .Items.Item(2).Text = CStr(cTile(Index).Level) '' FORMAT LEVEL INFO
                ' The IconGreen and IconRed flags record which status icon is showing, so the
                ' green image is assigned only once while placement stays valid. TileMouseUp
                ' clears both flags when the drag ends.
                If IconGreen = False Then
                    .Items.Item(0).Image = My.Resources.Button_Green
                    IconGreen = True
                    IconRed = False
                End If
            End With

        End If
        Return Result
    End Function

    ''' <summary>
    ''' Contains all of the mouse up processes for a tile.
    ''' </summary>
    ''' <param name="Index">The index of the cTile array </param>
    ''' <param name="TileEvent">Is the user trying to remove a tile or move one.</param>
    Private Sub TileMouseUp(ByVal Index As Integer, ByVal TileEvent As Boolean)

        ' TileEvent is True when an already placed tile is being moved and False when a new tile
        ' is dropped from the palette. The opposite-side pad is looked up before any change,
        ' because a delete or move below can alter it.
        Dim answer As Microsoft.VisualBasic.MsgBoxResult = MsgBoxResult.No
        Dim OppositeSideIndex As Integer = FindPad_OppositeSide_Idx(Index)

        ' Nothing happens unless a drag is in progress, and the flag is cleared at once so that a
        ' repeated mouse-up cannot run this twice.
        If Dragging = True Then
            Dragging = False
            If cTile(Index).Placeable = PBDragButton.PlacementConstants.Place_NotOK Then
                If TileEvent Then
                    answer = MsgBox("Are you sure you want to delete this tile?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "  Confirm Delete")
                    ' Declining the delete puts the tile back at its recorded PlacedLevel and
                    ' PlacedLocation. The snap passes tileEvent True, so the structural prompt
                    ' appears only if the level differs from the placed one. Any glazed or open
                    ' back is rebuilt for the restored position.
                    If answer = vbNo Then

                        cTile(Index).Level = cTile(Index).PlacedLevel
                        cTile(Index).PanelLocation = cTile(Index).PlacedLocation
                        SnapTileIntoPlace(Index, cTile(Index).PanelLocation, True)
                        If GlazedBackIndex <> 100 Then
                            ClearPad(GlazedBackIndex)
                            PlaceGlazeOpenBack(Index)
                        End If
                    Else
                        ' Deleting any 24in pad clears every placed 24in pad and removes the
                        ' topmost stack-on panel, whose number is cPanel(0).StackOnCount.
                        If cTile(Index).TileHeight = HWPAD.TileHeights.height_24in Then
                            Dim i As Integer
                            For i = 0 To Idx_Tile14
                                If cTile(i).Placed = True Then
                                    If cTile(i).TileHeight = HWPAD.TileHeights.height_24in Then ClearPad(i)
                                End If
                            Next i
                            StackOn_Remove(cPanel(0).StackOnCount)
                        Else
                            ' In kit mode, a pad that was paired with an in-kit pad on the
                            ' opposite side before the drag marks both pads' options incomplete
                            ' before it is cleared.
                            If (bool_ShowKitPartNumbers) AndAlso (PadOriginalOppositeIndex <> 100) Then
                                If cTile(PadOriginalOppositeIndex).Placed And cTile(PadOriginalOppositeIndex).PanelInKit Then
                                    IncompleteOptions_tile(PadOriginalOppositeIndex, False)
                                    IncompleteOptions_tile(Index, False)
                                End If
                            End If
                            ClearPad(Index)
                        End If

                        AssignAllPartNumbers()
                    End If
                Else
                    ' A new palette tile dropped in an invalid spot is simply discarded, with no
                    ' confirmation.
                    ClearPad(Index)
                End If

                ' Every not-OK path ends by sweeping stray tiles and releasing the capture, with
                ' Captured_Index set back to the 100 marker.
                CheckForStrays()
                Captured = False
                Captured_Index = 100
            ElseIf cTile(Index).Placeable = PBDragButton.PlacementConstants.Place_OK Then

                ' An accepted drop is snapped first, so level, location and part number are final
                ' before the catalog and kit logic below reads them.
                SnapTileIntoPlace(Index, cTile(Index).PanelLocation, TileEvent)

                If TileEvent = False Then

                    If boolCatalogView Then
                        ' RunCatalog stays True while catalog data is fetched. During that time
                        ' the palette MouseDown handler ignores clicks and the MouseMove handler
                        ' shows the default cursor.
                        RunCatalog = True
                        If cTile(Index).Type = HWPAD.TileTypes.Special Then
                            IncompleteOptions_tile(Index, False)
                        Else
                            GetCatalogReader(Index, cTile(Index).PartNumber, "36", False, False, False)
                        End If


                        ' An in-kit pad already placed outside, directly opposite the new pad,
                        ' takes a copy of the new pad's option and catalog fields. This keeps both
                        ' faces of a kit panel described alike.
                        If OppositeSideIndex <> 100 Then
                            If cTile(OppositeSideIndex).Placed Then
                                If (cTile(OppositeSideIndex).PanelLocation = PBDragButton.PanelLocations.Outside) Then
                                    If (cTile(OppositeSideIndex).PanelInKit) Then

                                        cTile(OppositeSideIndex).TileON_Counter = cTile(Index).TileON_Counter
                                        cTile(OppositeSideIndex).TileON_Level = cTile(Index).TileON_Level
                                        cTile(OppositeSideIndex).TileOptionDescriptions = cTile(Index).TileOptionDescriptions
                                        cTile(OppositeSideIndex).Complete = cTile(Index).Complete
                                        cTile(OppositeSideIndex).TileOptions = cTile(Index).TileOptions
                                        cTile(OppositeSideIndex).GTable_Counter = cTile(Index).GTable_Counter
                                        cTile(OppositeSideIndex).sifData = cTile(Index).sifData

                                    End If
                                End If
                            End If
                        End If
                        RunCatalog = False
                    Else
                        IncompleteOptions_tile(Index, False)
                        If OppositeSideIndex <> 100 Then
                            If cTile(OppositeSideIndex).Placed AndAlso cTile(OppositeSideIndex).PanelInKit Then IncompleteOptions_tile(OppositeSideIndex, False)

                        End If

                    End If

                ElseIf bool_ShowKitPartNumbers Then

                    ' When an existing pad is moved in kit mode, its opposite before the move
                    ' (PadOriginalOppositeIndex) is compared with its opposite now. If the pairing
                    ' changed, the pads that lost or gained a partner drop their PanelOnceInkit
                    ' flag and have their options marked incomplete.
                    If OppositeSideIndex <> 100 Then
                        If PadOriginalOppositeIndex <> 100 Then

                            If PadOriginalOppositeIndex <> OppositeSideIndex Then

                                If cTile(PadOriginalOppositeIndex).PanelOnceInkit Then
                                    cTile(PadOriginalOppositeIndex).PanelOnceInkit = False
                                    IncompleteOptions_tile(PadOriginalOppositeIndex, False)
                                End If

                                If cTile(OppositeSideIndex).Placed And cTile(OppositeSideIndex).PanelInKit Then
                                    IncompleteOptions_tile(OppositeSideIndex, False)
                                End If

                                If cTile(Index).PanelOnceInkit Then
                                    cTile(Index).PanelOnceInkit = False
                                    IncompleteOptions_tile(Index, False)
                                End If

                            End If

                        Else
                            If cTile(OppositeSideIndex).Placed And cTile(OppositeSideIndex).PanelInKit Then
                                IncompleteOptions_tile(OppositeSideIndex, False)
                                IncompleteOptions_tile(Index, False)
                            End If
                        End If

                    Else

                        If PadOriginalOppositeIndex <> 100 Then
                            If cTile(PadOriginalOppositeIndex).PanelOnceInkit Then
                                cTile(PadOriginalOppositeIndex).PanelOnceInkit = False
                                IncompleteOptions_tile(PadOriginalOppositeIndex, False)
                            End If
                        End If

                        If cTile(Index).PanelOnceInkit Then
                            cTile(Index).PanelOnceInkit = False
                            IncompleteOptions_tile(Index, False)
                        End If


                    End If
                    ' The original-opposite marker is reset after each kit-mode move, so the next
                    ' move starts from a clean state.
                    PadOriginalOppositeIndex = 100
                End If


                ' Open and clear glazed pads carry a companion back pad on the inside. Any
                ' previous back is cleared before a new one is built, so only one exists per drop.
                If cTile(Index).Type = HWPAD.TileTypes.Open_PT Or cTile(Index).Type = HWPAD.TileTypes.Glazed_SnglClear Or cTile(Index).Type = HWPAD.TileTypes.Glazed_DblClear Then
                    If GlazedBackIndex <> 100 Then
                        ClearPad(GlazedBackIndex)
                    End If

                    PlaceGlazeOpenBack(Index)
                End If

                ' After a successful drop the tile stays captured, while IntcurrentTile goes back
                ' to the 100 marker. DoEvents lets pending redraws run before typeChanged is
                ' raised.
                CaptureTile(Index)
                IntcurrentTile = 100

                System.Windows.Forms.Application.DoEvents()
                typeChanged = True

            End If
            ' The icon flags and status icon reset after both an accepted and a rejected drop.
            IconRed = False
            IconGreen = False
            Status_Text_Icon("", My.Resources.Button_Default)
        End If
        ' GlazedBackIndex is reset even when no drag was active, so a stale back index can never
        ' carry into the next mouse-up.
        GlazedBackIndex = 100
    End Sub

    ''' <summary>
    ''' Prompt the drag of a structural tile in place.
    ''' </summary>
    ''' <param name="Index">The index of the cTile array </param>
    ''' <param name="Prompt">Promtp for Structural</param>
    Private Sub PromtForStructural(ByVal Index As Integer, ByVal Prompt As Boolean)
        Dim MsgResult As Integer
        Dim prmpt As Boolean = Prompt
        Dim OppositeIndex As Integer

        ' The prompt is suppressed when a pad on the other face, at the same level, already has a
        ' structural crossbar or is itself a slat, technology slat or hard fabric pad.
        OppositeIndex = FindPad_OppositeSide_Idx(Index)
        If OppositeIndex <> 100 Then
            If cTile(Index).PanelLocation <> cTile(OppositeIndex).PanelLocation Then
                If cTile(Index).Level = cTile(OppositeIndex).Level Then
                    If StructuralCrossbar(cTile(OppositeIndex).Level) = True Or _
                    cTile(OppositeIndex).Type = HWPAD.TileTypes.Slat Or _
                    cTile(OppositeIndex).Type = HWPAD.TileTypes.Fabric_Hard Or _
                    cTile(OppositeIndex).Type = HWPAD.TileTypes.Technolegy_Slat Then prmpt = False
                End If
            End If

        End If

        ' Only slat, technology slat and hard fabric pads take part; every other type leaves the
        ' structural state untouched.
        Select Case cTile(Index).Type

            Case HWPAD.TileTypes.Technolegy_Slat, HWPAD.TileTypes.Slat, HWPAD.TileTypes.Fabric_Hard

                If prmpt = True Then
                    ' Answering Yes marks the pad structural and raises the crossbar for its
                    ' level. Answering No leaves the pad standard.
                    MsgResult = MsgBox("Do You Want a Structural Pad ?", MsgBoxStyle.YesNo, "Structural or Standard")
                    If MsgResult = vbYes Then
                        cTile(Index).TileStructural = True
                        SetStructuralCrossBar(cTile(Index).Level, Index)
                    End If

                Else
                    ' When no prompt is shown, the pad becomes structural only if it has an
                    ' opposite pad at the same level on the other face. Without one, nothing
                    ' changes.
                    OppositeIndex = FindPad_OppositeSide_Idx(Index)
                    If OppositeIndex <> 100 Then
                        If cTile(Index).PanelLocation <> cTile(OppositeIndex).PanelLocation Then
                            If cTile(Index).Level = cTile(OppositeIndex).Level Then
                                cTile(Index).TileStructural = True
                            End If

                        End If

                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Clear all structural crossbraces.
    ''' </summary>
    Private Sub ClearStructuralCrossBar()
        Dim level As Integer

        UtilityStructural = 0
        UtilityNoneStructural = 0
        ' Crossbar labels 2 to 7 match levels 2 to 7 and stack-on panels 1 to 6 (cPanel(level - 1)).
        ' Level 1 has no crossbar. Both utility counters are reset as well.
        For level = 2 To 7
            SCrossBar(level).Visible = False
            StructuralCrossbar(level) = False
            With cPanel(level - 1)
                .StructuralCrossBar_PN = False
                .CrosBarKit_PN = False
                ' The part number is looked up again after the flags are cleared, so it reflects
                ' the panel without a crossbar.
                .PartNumber = FindPartNumber_StackOn(level - 1)
            End With
        Next level

    End Sub

    ''' <summary>
    ''' Remove's a structural crossbar
    ''' </summary>
    Private Sub RemoveStructuralcrossBar(ByVal Index As Integer)

        ' Index is a level number. The check keeps cPanel(Index - 1) in range, since level 1 maps
        ' to stack-on panel 0.
        If Index > 0 Then
            SCrossBar(Index).Visible = False
            StructuralCrossbar(Index) = False

            cPanel(Index - 1).StructuralCrossBar_PN = False
            ' Unlike ClearStructuralCrossBar, this marks the panel's CrosBarKit_PN True before the
            ' stack-on part number is recomputed.
            cPanel(Index - 1).CrosBarKit_PN = True
            cPanel(Index - 1).PartNumber = FindPartNumber_StackOn(Index - 1)

            AssignAllPartNumbers()
        End If
    End Sub

    ''' <summary>
    ''' Set a structural crossbar
    ''' </summary>
    Private Sub SetStructuralCrossBar(ByVal SCBar As Integer, ByVal I As Integer)
        ' SCBar is the level whose crossbar is raised. Part numbers are reassigned after the flag
        ' is set, so they see the new crossbar. The label is then lined up with the top of the
        ' outside panel at the pad's stack-on level.
        StructuralCrossbar(SCBar) = True
        AssignAllPartNumbers()
        With SCrossBar(SCBar)
            .Visible = True
            .Top = Outsidepanel(cTile(I).StackOnLevel).Top
        End With
    End Sub


    ''' <summary>
    ''' Set cross braces on a panel if it be kit build or custom build.
    ''' </summary>
    Private Sub SetCrossBraces(ByVal index As Integer)
        Dim crossBarCount As Integer
        Dim CrossStartCount As Boolean
        Dim i As Integer
        Dim StartCount As Integer
        Dim StrctrlPadCount As Integer

        ' Without kit part numbers, counting always runs. In kit mode it runs only when a placed
        ' 32in markerboard exists.
        If bool_ShowKitPartNumbers = False Then
            CrossStartCount = True
        Else
            For i = 0 To Idx_Tile14
                If cTile(i).Placed = True Then
                    If cTile(i).TileHeight = HWPAD.TileHeights.height_32in And cTile(i).Type = HWPAD.TileTypes.Markerboard Then
                        CrossStartCount = True
                        Exit For
                    End If
                End If
            Next

        End If
        StrctrlPadCount = Placed_StructuralPads()
        If CrossStartCount Then
            ' The start count is the sum of the two stack-on indicator labels. CInt raises an
            ' InvalidCastException if either label does not hold a number. Example: labels showing
            ' 2 and 1 give 3, and two outside in-kit 16in pads bring it to 1.
            crossBarCount = CInt(lblStackOn_Indicator(1).Text) + CInt(lblStackOn_Indicator(0).Text)
            StartCount = crossBarCount
            For i = 0 To Idx_Tile14
                If cTile(i).Placed = True Then

                    If cTile(i).PanelLocation = DragButton.PBDragButton.PanelLocations.Outside Then
                        If cTile(i).PanelInKit And cTile(i).TileHeight <> HWPAD.TileHeights.height_32in And cTile(i).TileHeight <> HWPAD.TileHeights.height_24in Then
                            crossBarCount -= 1
                        End If
                    End If
                End If
            Next
        Else
            ' In this branch the count starts at zero and only rises, so each placed 10in or 16in
            ' wood set or special pad marks its stack-on panel as needing a kit crossbar.
            For i = 0 To Idx_Tile14
                If cTile(i).Placed = True Then
                    If cTile(i).TileHeight = HWPAD.TileHeights.Height_10in Or cTile(i).TileHeight = HWPAD.TileHeights.Height_16in Then

                        If cTile(i).Type = HWPAD.TileTypes.Wood_Sets Or cTile(i).Type = HWPAD.TileTypes.Special Then
                            crossBarCount += 1
                            If crossBarCount > 0 Then cPanel(cTile(i).StackOnLevel).CrosBarKit_PN = True
                        End If
                    End If
                End If
            Next
        End If
        crossBarCount -= PlacedTechnologySlatPad() + PlacedTechnologyFabricPad() + StrctrlPadCount
        ' Index is a stack-on level. Level 0 is the base panel and uses the panel part-number
        ' lookup, and higher levels use the stack-on lookup.
        If index = 0 Then
            cPanel(index).PartNumber = FindPartNumber_Panel()
        Else
            cPanel(index).PartNumber = FindPartNumber_StackOn(index)
        End If
    End Sub

    ''' <summary>
    ''' Sets Capture 
    ''' </summary>
    ''' <param name="Index">The Tile Index Number to set as Captured</param>
    Public Sub CaptureTile(ByVal Index As Integer)
        ' The captured tile is tracked by index only. TileMouseUp releases it by setting the 100
        ' marker.
        Captured_Index = Index
        Captured = True
    End Sub

    ''' <summary>
    ''' Place Glaze or Open Back for a Tile
    ''' </summary>
    Private Sub PlaceGlazeOpenBack(ByVal Index As Integer)
        Dim tempindex As Short
        ' The back pad takes a free slot in cTile and copies height, level and color from the
        ' front pad. It is always placed on the inside and kept out of the kit.
        tempindex = FindAvailableTileIndex()
        With cTile(tempindex)
            .Index = tempindex
            .TileHeight = cTile(Index).TileHeight
            .Level = cTile(Index).Level
            .PanelLocation = DragButton.PBDragButton.PanelLocations.Inside
            ' Open pads get an open back, double glazed pads a double clear back, and single
            ' glazed pads a single clear back.
            If cTile(Index).Type = HWPAD.TileTypes.Open_PT Then
                .Type = HWPAD.TileTypes.Open_PT_Back
            ElseIf cTile(Index).Type = HWPAD.TileTypes.Glazed_DblClear Then
                .Type = HWPAD.TileTypes.Glazed_Back_DblClr
            ElseIf cTile(Index).Type = HWPAD.TileTypes.Glazed_SnglClear Then
                .Type = HWPAD.TileTypes.Glazed_Back_SnglClr
            End If

            .ButtonColor = cTile(Index).ButtonColor
            .picOption.Visible = False
            .PanelInKit = False
            ' The back pad snaps with the defaults, so it is treated as a new, unsaved pad and any
            ' strays are swept right after.
            SnapTileIntoPlace(tempindex, .PanelLocation)
            Call CheckForStrays()
        End With
    End Sub

    ''' <summary>
    ''' Set up Pad Level parameters
    ''' </summary>
    Private Sub SetupLevel()

        ' Row 1 lies one pixel below the base inside panel's top, offset by panelTop. Each visible
        ' stack-on panel raises the next row by its pHeight. Example: a row 1 of 211 with 42 and
        ' 24 high stack-ons gives rows 2 and 3 at 169 and 145.
        Tile_Level1 = Insidepanel(0).Top + panelTop + 1
        With cPanel(1)
            ' The cascade stops at the first stack-on panel that is hidden, and rows above it keep
            ' whatever values they held before.
            If .Visible Then
                Tile_Level2 = Tile_Level1 - .pHeight
                With cPanel(2)
                    If .Visible Then
                        Tile_Level3 = Tile_Level2 - .pHeight
                        With cPanel(3)
                            If .Visible Then
                                Tile_Level4 = Tile_Level3 - .pHeight
                                With cPanel(4)
                                    If .Visible Then
                                        Tile_Level5 = Tile_Level4 - .pHeight
                                        With cPanel(5)
                                            If .Visible Then
                                                Tile_Level6 = Tile_Level5 - .pHeight
                                                With cPanel(6)
                                                    If .Visible Then
                                                        Tile_Level7 = Tile_Level6 - .pHeight
                                                    End If
                                                End With
                                            End If
                                        End With
                                    End If
                                End With
                            End If
                        End With
                    End If
                End With
            End If
        End With

    End Sub

    ''' <summary>
    ''' Snaps a Tile into place.
    ''' </summary>
    Sub SnapTileIntoPlace(ByVal Index As Integer, ByVal TileLocation As PBDragButton.PanelLocations, Optional ByVal tileEvent As Boolean = False, Optional ByVal Saved As Boolean = False)

        With cTile(Index)
            ' The horizontal position comes from the chosen face and the vertical position from
            ' the tile's level. A location that is neither inside nor outside leaves the position
            ' unchanged.
            If TileLocation = PBDragButton.PanelLocations.Inside Then
                .Left = insidepanelleft
                Select Case .Level
                    Case 0
                        ' Level 0 means the tile has no valid row, so the method returns before
                        ' the tile is marked placed and before the status bar is cleared.
                        Exit Sub
                    Case 1
                        .Top = Tile_Level1
                    Case 2
                        .Top = Tile_Level2
                    Case 3
                        .Top = Tile_Level3
                    Case 4
                        .Top = Tile_Level4
                    Case 5
                        .Top = Tile_Level5
                    Case 6
                        .Top = Tile_Level6
                    Case 7
                        .Top = Tile_Level7
                End Select
            ElseIf TileLocation = PBDragButton.PanelLocations.Outside Then
                .Left = outsidepanelleft

                Select Case .Level
                    Case 0
                        Exit Sub
                    Case 1
                        .Top = Tile_Level1
                    Case 2
                        .Top = Tile_Level2
                    Case 3
                        .Top = Tile_Level3
                    Case 4
                        .Top = Tile_Level4
                    Case 5
                        .Top = Tile_Level5
                    Case 6
                        .Top = Tile_Level6
                    Case 7
                        .Top = Tile_Level7
                End Select
            End If

            .Visible = True

            .Placeable = PBDragButton.PlacementConstants.Place_Default
            .Placed = True
            .Placed_Type = .Type


            ' The placed left and top are kept so the tile can be found or restored at its
            ' committed spot later.
            .PlacedLeft = .Left
            .PlacedTop = .Top


            ' The stack-on level is updated from the snapped top before the structural check and
            ' SetCrossBraces read it.
            Call SetTileStackonLevel(Index)

            ''If a Change isn't being made to the layout
            ''And it's NOT a SAVED Configuration THEN
            ''Check for Structural Pad.
            If Saved = False Then

                ' Only 16in slat, technology slat and hard fabric pads are asked about structural
                ' use: always for new pads, and only after a level change for moved pads. This
                ' must run before PlacedLevel is overwritten, which the level comparison depends
                ' on.
                Select Case cTile(Index).Type
                    Case HWPAD.TileTypes.Fabric_Hard, HWPAD.TileTypes.Technolegy_Slat, HWPAD.TileTypes.Slat

                        If cTile(Index).TileHeight = HWPAD.TileHeights.Height_16in Then

                            If tileEvent = False Then
                                Call PromtForStructural(Index, True)
                            Else
                                If cTile(Index).PlacedLevel <> cTile(Index).Level Then
                                    Call PromtForStructural(Index, True)
                                End If
                            End If

                        End If

                End Select
            End If
            ''Set the FORMAL PLACED LEVEL
            .PlacedLevel = .Level

            ''Set Pad ACAD Color.
            .ACADColor = cColor.FindACAD_Color(.ButtonColor)

            ''Set FORMAL FINAL PLACEMENT LOCATION
            .PlacedLocation = .PanelLocation
            ''Set Final Placement Part Number
            .PartNumber = FindPartNumber_Pad(Index)

            .BringToFront()

            ' Cross braces are recomputed for the pad's own stack-on panel before every part
            ' number is reassigned. The tile image is refreshed last.
            Call SetCrossBraces(cTile(Index).StackOnLevel)
            Call AssignAllPartNumbers()

            Call AssignTileImage(Index)

        End With

        With Me.StatusBar
            .Items.Item(1).Text = ""
            .Items.Item(2).Text = ""
        End With

    End Sub

    ''' <summary>
    ''' Sets Tile's Stack On level based on Top position.
    ''' </summary>
    ''' <param name="Index">Tile Index value</param>
    Private Sub SetTileStackonLevel(ByVal Index As Integer)

        ' The panels are tested from the base upward, so the first match is the lowest panel whose
        ' top, plus panelTop, lies at or above the tile's top. If that panel is hidden, or the
        ' tile sits above panel 7, StackOnLevel keeps its previous value.
        If cTile(Index).Top >= Insidepanel(0).Top + panelTop Then
            If Insidepanel(0).Visible Then cTile(Index).StackOnLevel = 0

        ElseIf cTile(Index).Top >= Insidepanel(1).Top + panelTop Then
            If Insidepanel(1).Visible Then cTile(Index).StackOnLevel = 1

        ElseIf cTile(Index).Top >= Insidepanel(2).Top + panelTop Then
            If Insidepanel(2).Visible Then cTile(Index).StackOnLevel = 2

        ElseIf cTile(Index).Top >= Insidepanel(3).Top + panelTop Then
            If Insidepanel(3).Visible Then cTile(Index).StackOnLevel = 3

        ElseIf cTile(Index).Top >= Insidepanel(4).Top + panelTop Then
            If Insidepanel(4).Visible Then cTile(Index).StackOnLevel = 4

        ElseIf cTile(Index).Top >= Insidepanel(5).Top + panelTop Then
            If Insidepanel(5).Visible Then cTile(Index).StackOnLevel = 5

        ElseIf cTile(Index).Top >= Insidepanel(6).Top + panelTop Then
            If Insidepanel(6).Visible Then cTile(Index).StackOnLevel = 6

        ElseIf cTile(Index).Top >= Insidepanel(7).Top + panelTop Then
            If Insidepanel(7).Visible Then cTile(Index).StackOnLevel = 7
        End If

    End Sub

    Private Sub Ex_Fabric_MouseDown(ByVal sender As Object, _
                            ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_Fabric0.MouseDown, _
                            Ex_Fabric1.MouseDown, _
                            Ex_Fabric2.MouseDown, _
                            Ex_Fabric3.MouseDown
        ' Only a left click starts a new tile, and not while catalog data is loading. Every
        ' control wired here passes its Tag text and creates a fabric-type tile.
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            Call newTile_MouseDown(CStr(DirectCast(sender, System.Windows.Forms.PictureBox).Tag), e, HWPAD.TileTypes.Fabric)
        End If


    End Sub


    Private Sub Ex_Fabric24_MouseMove(ByVal sender As Object,
                                   ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_Wood1.MouseMove,
                                   Ex_Fabric1.MouseMove, Ex_Open1.MouseMove

        ' These palette items show the hand cursor only when the topmost panel is a 24 high
        ' stack-on. Otherwise they show custom cursor 6.
        If (cPanel(cPanel(0).StackOnCount).Type = cHWPanel.PanelTypes.PT_StackOn) And (cPanel(cPanel(0).StackOnCount).pHeight = cHWPanel.PanelHeights.PH_24) Then
            DirectCast(sender, System.Windows.Forms.PictureBox).Cursor = Cursors.Hand
        Else
            DirectCast(sender, System.Windows.Forms.PictureBox).Cursor = cCursors.customCursors(6)
        End If

    End Sub

    Private Sub Ex_Fabric_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
                                        Handles Ex_WoodSet4.MouseMove, Ex_WoodSet5.MouseMove,
                                                Ex_WoodSet6.MouseMove, Ex_WoodSet7.MouseMove,
                                                Ex_WoodSet8.MouseMove, Ex_WoodSet9.MouseMove,
                                                Ex_OffModularWood0.MouseMove, Ex_OffModularTrans0.MouseMove,
                                                Ex_OffModularPerfo0.MouseMove, Ex_OffModularFab0.MouseMove,
                                                Ex_OffModularPnt0.MouseMove, Ex_OffModularAco0.MouseMove,
                                                Ex_Monolithic4.MouseMove, Ex_Monolithic5.MouseMove,
                                                Ex_Monolithic6.MouseMove, Ex_Monolithic7.MouseMove,
                                                Ex_Wood0.MouseMove, Ex_Wood2.MouseMove,
                                                Ex_Wood3.MouseMove, Ex_Acoustic0.MouseMove,
                                                Ex_Acoustic2.MouseMove, Ex_Acoustic3.MouseMove,
                                                Ex_Markerboard0.MouseMove, Ex_Markerboard2.MouseMove,
                                                Ex_Markerboard3.MouseMove, Ex_Painted0.MouseMove,
                                                Ex_Painted2.MouseMove, Ex_Painted3.MouseMove,
                                                Ex_Perforated0.MouseMove, Ex_Perforated2.MouseMove,
                                                Ex_Special0.MouseMove, Ex_Special2.MouseMove,
                                                Ex_Special3.MouseMove, Ex_PortedFab2.MouseMove,
                                                Ex_PortedFab3.MouseMove, Ex_PortedSlat2.MouseMove,
                                                Ex_Slat2.MouseMove, Ex_Slat3.MouseMove,
                                                Ex_Open2.MouseMove, Ex_SngGlazed2.MouseMove,
                                                Ex_DblGlazed2.MouseMove, Ex_FabHard2.MouseMove,
                                                Ex_Translucent0.MouseMove, Ex_Translucent2.MouseMove,
                                                Ex_Translucent3.MouseMove, Ex_Fabric0.MouseMove,
                                                Ex_Fabric2.MouseMove, Ex_Fabric3.MouseMove
        ' During a drag, moves are sent to TileMouseMove for the tile currently being dragged,
        ' whichever palette control raised the event.
        If Dragging Then
            TileMouseMove(IntcurrentTile)
        Else
            If RunCatalog Then
                Me.Cursor = Cursors.Default
            Else
                Me.Cursor = cCursors.customCursors(1)
            End If
        End If

    End Sub

    Private Sub Ex_Fabric3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
                            Handles Ex_WoodSet4.MouseUp, Ex_WoodSet5.MouseUp,
                                    Ex_WoodSet6.MouseUp, Ex_WoodSet7.MouseUp,
                                    Ex_WoodSet8.MouseUp, Ex_WoodSet9.MouseUp,
                                    Ex_OffModularWood0.MouseUp, Ex_OffModularTrans0.MouseUp,
                                    Ex_OffModularPerfo0.MouseUp, Ex_OffModularFab0.MouseUp,
                                    Ex_OffModularPnt0.MouseUp, Ex_OffModularAco0.MouseUp,
                                    Ex_Monolithic4.MouseUp, Ex_Monolithic5.MouseUp,
                                    Ex_Monolithic6.MouseUp, Ex_Monolithic7.MouseUp,
                                    Ex_Wood0.MouseUp, Ex_Wood2.MouseUp,
                                    Ex_Wood3.MouseUp, Ex_Acoustic0.MouseUp,
                                    Ex_Acoustic2.MouseUp, Ex_Acoustic3.MouseUp,
                                    Ex_Markerboard0.MouseUp, Ex_Markerboard2.MouseUp,
                                    Ex_Markerboard3.MouseUp, Ex_Painted0.MouseUp,
                                    Ex_Painted2.MouseUp, Ex_Painted3.MouseUp,
                                    Ex_Perforated0.MouseUp, Ex_Perforated2.MouseUp,
                                    Ex_Special0.MouseUp, Ex_Special2.MouseUp,
                                    Ex_Special3.MouseUp, Ex_PortedFab2.MouseUp,
                                    Ex_PortedFab3.MouseUp, Ex_PortedSlat2.MouseUp,
                                    Ex_Slat2.MouseUp, Ex_Slat3.MouseUp,
                                    Ex_Open2.MouseUp, Ex_SngGlazed2.MouseUp,
                                    Ex_DblGlazed2.MouseUp, Ex_FabHard2.MouseUp,
                                    Ex_Translucent0.MouseUp, Ex_Translucent2.MouseUp,
                                    Ex_Translucent3.MouseUp, Ex_Fabric0.MouseUp,
                                    Ex_Fabric2.MouseUp, Ex_Fabric3.MouseUp
        ' A drop from the palette always counts as a new tile (TileEvent False). An invalid spot
        ' therefore discards the tile without asking.
        If Dragging = True Then
            TileMouseUp(IntcurrentTile, False)
        End If

    End Sub

    Private Sub Ex_Fabric3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
                            Handles Ex_WoodSet4.MouseLeave, Ex_WoodSet5.MouseLeave,
                                    Ex_WoodSet6.MouseLeave, Ex_WoodSet7.MouseLeave,
                                    Ex_WoodSet8.MouseLeave, Ex_WoodSet9.MouseLeave,
                                    Ex_OffModularWood0.MouseLeave, Ex_OffModularTrans0.MouseLeave,
                                    Ex_OffModularPerfo0.MouseLeave, Ex_OffModularFab0.MouseLeave,
                                    Ex_OffModularPnt0.MouseLeave, Ex_OffModularAco0.MouseLeave,
                                    Ex_Monolithic4.MouseLeave, Ex_Monolithic5.MouseLeave,
                                    Ex_Monolithic6.MouseLeave, Ex_Monolithic7.MouseLeave,
                                    Ex_Wood0.MouseLeave, Ex_Wood2.MouseLeave,
                                    Ex_Wood3.MouseLeave, Ex_Acoustic0.MouseLeave,
                                    Ex_Acoustic2.MouseLeave, Ex_Acoustic3.MouseLeave,
                                    Ex_Markerboard0.MouseLeave, Ex_Markerboard2.MouseLeave,
                                    Ex_Markerboard3.MouseLeave, Ex_Painted0.MouseLeave,
                                    Ex_Painted2.MouseLeave, Ex_Painted3.MouseLeave,
                                    Ex_Perforated0.MouseLeave, Ex_Perforated2.MouseLeave,
                                    Ex_Special0.MouseLeave, Ex_Special2.MouseLeave,
                                    Ex_Special3.MouseLeave, Ex_PortedFab2.MouseLeave,
                                    Ex_PortedFab3.MouseLeave, Ex_PortedSlat2.MouseLeave,
                                    Ex_Slat2.MouseLeave, Ex_Slat3.MouseLeave,
                                    Ex_Open1.MouseLeave, Ex_Open2.MouseLeave,
                                    Ex_DblGlazed2.MouseLeave, Ex_SngGlazed2.MouseLeave,
                                    Ex_Translucent0.MouseLeave, Ex_Translucent2.MouseLeave,
                                    Ex_Translucent3.MouseLeave, Ex_FabHard2.MouseLeave,
                                    Ex_Wood1.MouseLeave, Ex_Fabric1.MouseLeave,
                                    Ex_Fabric0.MouseLeave, Ex_Fabric2.MouseLeave,
                                    Ex_Fabric3.MouseLeave

        ' Leaving any palette item resets the form cursor that the MouseMove handlers changed.
        Me.Cursor = Cursors.Default

    End Sub
End Class
