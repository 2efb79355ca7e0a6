' Keeps the panel options form's raceway cover, base raceway power, beltline power and work-height
' controls consistent with each other and with the first panel record, cPanel(0). Event handlers
' do almost all the work. Checking a base raceway group shows its group box and picks a variant. A
' variant's handler clears the other variant families, passes a one-letter code to
' BeltlinePowerOption_ON to enable and show the matching beltline buttons, and then calls
' WorkHeightEnabled depending on whether no beltline power is selected. Disabling a control also
' counts as a signal: the EnabledChanged handlers uncheck disabled options, so enable changes
' cascade into further CheckedChanged handlers. RacewayCoverOK separately writes the inside and
' outside cover codes to cPanel(0) after confirming with the user and clearing or re-seating the
' tiles that the new cover affects.
Partial Public Class frmOptions_Panel
    Inherits Form

    ''' <summary>
    ''' Applies the chosen inside and outside raceway covers to cPanel(0) in a fixed order: find
    ''' affected tiles, confirm with the user, remove matched wood tile sets, write the cover codes,
    ''' clear tiles that reach the floor, then re-seat the remaining bottom tiles. Cancelling or
    ''' answering No at either prompt exits before any tile or cover code is changed.
    ''' </summary>
    Private Sub RacewayCoverOK()
        ' For each side, floorTile_* marks a tile reported by TileToFloor, foundTile_Wood_* marks
        ' a tile reported by TileAtBottom, and removeTile_Wood_* marks a bottom tile that is a
        ' matched wood set and will be cleared.
        Dim floorTile_I, floorTile_O As Boolean
        Dim removeTile_Wood_I, removeTile_Wood_O As Boolean
        Dim foundTile_Wood_I, foundTile_Wood_O As Boolean
        ' x is a new frmBuilder instance, used only to call SnapTileIntoPlace on bottom tiles that
        ' are kept.
        Dim x As New frmBuilder
        ' i1 and i2 hold TileAtBottom indexes and i3 and i4 hold TileToFloor indexes, for inside
        ' and outside. A Short starts at 0, which passes the > -1 tests, so the Boolean flags
        ' decide which tiles are touched. Example: with an inside cover still chosen, i1 is never
        ' assigned and stays 0, but foundTile_Wood_I stays False, so cTile(0) is left alone.
        Dim i1, i2, i3, i4 As Short
        Dim result As MsgBoxResult
        ' When a cover is chosen on this side, look for a tile reaching the floor. When no cover
        ' is chosen, look for a tile at the bottom instead. A result of -1 or less leaves the flag
        ' False.
        If Not optNoCover_Inside.Checked Then
            i3 = mPanelBuilder.TileToFloor(DragButton.PBDragButton.PanelLocations.Inside)
            If i3 > -1 Then
                floorTile_I = True
            End If
        Else
            i1 = mPanelBuilder.TileAtBottom(DragButton.PBDragButton.PanelLocations.Inside)
            If i1 > -1 Then
                foundTile_Wood_I = True
            Else
                foundTile_Wood_I = False
            End If
        End If
        ' Same lookup for the outside face.
        If Not optNoCover_Outside.Checked Then
            i4 = mPanelBuilder.TileToFloor(DragButton.PBDragButton.PanelLocations.Outside)
            If i4 > -1 Then
                floorTile_O = True
            End If
        Else
            i2 = mPanelBuilder.TileAtBottom(DragButton.PBDragButton.PanelLocations.Outside)
            If i2 > -1 Then
                foundTile_Wood_O = True
            Else
                foundTile_Wood_O = False
            End If
        End If
        ' Only a floor tile on either side triggers the OK/Cancel prompt. Otherwise result is
        ' preset to Ok so the method continues without asking.
        If floorTile_I Or floorTile_O Then
            result = MsgBox("Changing the no raceway cover option will result in the removal of the tile placed to the floor." & vbCr & vbCr & _
                            "Are you sure you want to change the raceway cover?", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, STITLE)
        Else
            result = MsgBoxResult.Ok
        End If
        If Not result = MsgBoxResult.Ok Then Exit Sub
        ' A bottom tile is marked for removal only if it is a MatchedWoodSet. Other bottom tiles
        ' are kept and re-snapped at the end.
        If i1 > -1 And foundTile_Wood_I Then
            If cTile(i1).Type = HCPAD.TileTypes.MatchedWoodSet Then removeTile_Wood_I = True
        End If
        If i2 > -1 And foundTile_Wood_O Then
            If cTile(i2).Type = HCPAD.TileTypes.MatchedWoodSet Then removeTile_Wood_O = True
        End If
        ' One Yes/No prompt covers both sides. Yes clears the outside tile before the inside one.
        ' No exits with nothing changed, even if the earlier floor-tile prompt was accepted.
        If removeTile_Wood_I Or removeTile_Wood_O Then
            If MsgBox("Changing the raceway cover option will result in the removal of the Matched Natural Wood Tile Set." & vbCr & vbCr & _
                      "Are you sure you want to change the raceway cover to no raceway cover?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                If removeTile_Wood_O = True Then ClearTile(i2)
                If removeTile_Wood_I = True Then ClearTile(i1)
            Else
                Exit Sub
            End If
        End If
        ' Cover codes per side: no cover is N, with holes is H, without holes is B, single gang is
        ' G. If none of the four buttons is checked, the stored code keeps its old value.
        If optNoCover_Inside.Checked Then
            cPanel(0).pRacewayCover_Inside = "N"
        ElseIf optCoverWithHoles_Inside.Checked Then
            cPanel(0).pRacewayCover_Inside = "H"
        ElseIf optCoverWithoutHoles_Inside.Checked Then
            cPanel(0).pRacewayCover_Inside = "B"
        ElseIf optSingleGangInside.Checked Then
            cPanel(0).pRacewayCover_Inside = "G"
        End If
        If optNoCover_Outside.Checked Then
            cPanel(0).pRacewayCover_Outside = "N"
        ElseIf optCoverWithHoles_Outside.Checked Then
            cPanel(0).pRacewayCover_Outside = "H"
        ElseIf optCoverWithoutHoles_Outside.Checked Then
            cPanel(0).pRacewayCover_Outside = "B"
        ElseIf optSingleGangOutside.Checked Then
            cPanel(0).pRacewayCover_Outside = "G"
        End If
        ' Floor-reaching tiles are cleared only after the new cover codes are stored, outside
        ' first.
        If i4 > -1 And floorTile_O Then
            ClearTile(i4)
        End If
        If i3 > -1 And floorTile_I Then
            ClearTile(i3)
        End If
        ' A bottom tile that was found but not removed has its Level lowered by one before
        ' snapping. For example, a tile at Level 2 is snapped on its own face at Level 1.
        If foundTile_Wood_O And Not removeTile_Wood_O Then
            cTile(i2).Level -= 1
            x.SnapTileIntoPlace(i2, DragButton.PBDragButton.PanelLocations.Outside)
        End If
        If foundTile_Wood_I And Not removeTile_Wood_I Then
            cTile(i1).Level -= 1
            x.SnapTileIntoPlace(i1, DragButton.PBDragButton.PanelLocations.Inside)
        End If
    End Sub
#Region "PowerOptionSelected"
    ''' <summary>
    ''' Runs for the seven beltline power buttons on both check and uncheck. Whenever no beltline
    ''' power is not selected, the work-height boxes are enabled. This handler never disables them;
    ''' optNoBeltlinePower_CheckedChanged does that.
    ''' </summary>
    Private Sub optBeltlinePower_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles optBeltlinePower_3CNYC.CheckedChanged, optBeltlinePower_3C.CheckedChanged, optBeltlinePower_Hardwire.CheckedChanged, optBeltlinePower_4C3plus1NYC.CheckedChanged, _
optBeltlinePower_4C3plus1.CheckedChanged, optBeltlinePower_4C2plus2NYC.CheckedChanged, optBeltlinePower_4C2plus2.CheckedChanged
        If Not optNoBeltlinePower.Checked Then
            WorkHeightEnabled(True)
        End If
    End Sub
    ''' <summary>
    ''' Acts only when no beltline power becomes checked. The uncheck event is left to the beltline
    ''' option handler, which re-enables work heights.
    ''' </summary>
    Private Sub optNoBeltlinePower_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles optNoBeltlinePower.CheckedChanged
        If optNoBeltlinePower.Checked Then
            If optHardwire.Checked Then 'keep workheight options enabled for hardwire option
                WorkHeightEnabled(True)
            Else
                WorkHeightEnabled(False)
            End If
        End If
    End Sub
#End Region
#Region "BeltlineHeightOptions"
    ''' <summary>
    ''' Stops all three height boxes from being checked at once. Checking standing height while
    ''' beltline and below-worksurface are both checked unchecks those two, leaving standing height
    ''' alone. If only one of them was checked, both stay as they are.
    ''' </summary>
    Private Sub chkStandingHeight_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles chkStandingHeight.CheckedChanged
        If chkStandingHeight.Checked Then
            If chkBeltlineHeight.Checked And chkBelowWorksurface.Checked Then
                chkBeltlineHeight.Checked = False
                chkBelowWorksurface.Checked = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Recomputes whether standing height may be enabled, then applies the same three-way rule as
    ''' the standing handler. With a non-powered or hardwire base raceway, standing height is
    ''' enabled only when beltline or below-worksurface is checked and the panel height is not
    ''' PH_34, PH_42 or PH_50. Otherwise only the height test applies. Disabling standing height
    ''' also unchecks it through chkBeltlineHeight_EnabledChanged.
    ''' </summary>
    Private Sub chkBeltlineHeight_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles chkBeltlineHeight.CheckedChanged
        If optNonPoweredBaseRaceway.Checked Or optHardwire.Checked Then
            If chkBeltlineHeight.Checked = True Then
                ' Example: on a PH_42 panel, standing height is disabled even though beltline
                ' height was just checked.
                If (cPanel(0).pHeight = cHCPanel.PanelHeights.PH_34) _
            Or (cPanel(0).pHeight = cHCPanel.PanelHeights.PH_42) _
            Or (cPanel(0).pHeight = cHCPanel.PanelHeights.PH_50) Then
                    chkStandingHeight.Enabled = False
                Else
                    chkStandingHeight.Enabled = True
                End If
            Else
                ' Beltline height was just unchecked, so standing height stays available only if
                ' below-worksurface is still checked.
                If chkBelowWorksurface.Checked = False Then
                    chkStandingHeight.Enabled = False
                Else
                    If (cPanel(0).pHeight = cHCPanel.PanelHeights.PH_34) _
               Or (cPanel(0).pHeight = cHCPanel.PanelHeights.PH_42) _
               Or (cPanel(0).pHeight = cHCPanel.PanelHeights.PH_50) Then
                        chkStandingHeight.Enabled = False
                    Else
                        chkStandingHeight.Enabled = True
                    End If
                End If
            End If
        Else
            ' With a powered base raceway, only the panel height decides.
            If (cPanel(0).pHeight = cHCPanel.PanelHeights.PH_34) _
           Or (cPanel(0).pHeight = cHCPanel.PanelHeights.PH_42) _
           Or (cPanel(0).pHeight = cHCPanel.PanelHeights.PH_50) Then
                chkStandingHeight.Enabled = False
            Else
                chkStandingHeight.Enabled = True
            End If
        End If
        ' If all three boxes end up checked, checking beltline height keeps it and unchecks the
        ' other two.
        If chkBeltlineHeight.Checked Then
            If chkStandingHeight.Checked And chkBelowWorksurface.Checked Then
                chkStandingHeight.Checked = False
                chkBelowWorksurface.Checked = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Mirrors chkBeltlineHeight_CheckedChanged, with the roles of beltline and below-worksurface
    ''' swapped.
    ''' </summary>
    Private Sub chkBelowWorksurface_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles chkBelowWorksurface.CheckedChanged
        If optNonPoweredBaseRaceway.Checked Or optHardwire.Checked Then
            If chkBelowWorksurface.Checked Then
                If (cPanel(0).pHeight = cHCPanel.PanelHeights.PH_34) _
           Or (cPanel(0).pHeight = cHCPanel.PanelHeights.PH_42) _
           Or (cPanel(0).pHeight = cHCPanel.PanelHeights.PH_50) Then
                    chkStandingHeight.Enabled = False
                Else
                    chkStandingHeight.Enabled = True
                End If
            Else
                ' Below-worksurface was just unchecked, so standing height stays available only if
                ' beltline height is still checked.
                If chkBeltlineHeight.Checked = False Then
                    chkStandingHeight.Enabled = False
                Else
                    If (cPanel(0).pHeight = cHCPanel.PanelHeights.PH_34) _
               Or (cPanel(0).pHeight = cHCPanel.PanelHeights.PH_42) _
               Or (cPanel(0).pHeight = cHCPanel.PanelHeights.PH_50) Then
                        chkStandingHeight.Enabled = False
                    Else
                        chkStandingHeight.Enabled = True
                    End If
                End If
            End If
        Else
            If (cPanel(0).pHeight = cHCPanel.PanelHeights.PH_34) _
           Or (cPanel(0).pHeight = cHCPanel.PanelHeights.PH_42) _
           Or (cPanel(0).pHeight = cHCPanel.PanelHeights.PH_50) Then
                chkStandingHeight.Enabled = False
            Else
                chkStandingHeight.Enabled = True
            End If
        End If

        ' Three-way rule: checking below-worksurface while both others are checked unchecks
        ' beltline height first, then standing height.
        If chkBelowWorksurface.Checked Then
            If chkStandingHeight.Checked And chkBeltlineHeight.Checked Then
                chkBeltlineHeight.Checked = False
                chkStandingHeight.Checked = False
            End If
        End If
    End Sub
#End Region
#Region "EnabledOptions"
    ''' <summary>
    ''' Disabling the no beltline power button also unchecks it.
    ''' </summary>
    Private Sub optNoBeltlinePower_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles optNoBeltlinePower.EnabledChanged
        With DirectCast(sender, RadioButton)
            If .Enabled = False Then
                .Checked = False
            End If
        End With
    End Sub
    ''' <summary>
    ''' Each of the three height boxes is unchecked when it is disabled. That runs its
    ''' CheckedChanged handler, which can in turn disable standing height.
    ''' </summary>
    Private Sub chkBeltlineHeight_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles chkBeltlineHeight.EnabledChanged, chkBelowWorksurface.EnabledChanged, chkStandingHeight.EnabledChanged
        With DirectCast(sender, CheckBox)
            If .Enabled = False Then
                .Checked = False
            End If
        End With
    End Sub
    ''' <summary>
    ''' When the currently checked beltline option is disabled, the selection falls back to no
    ''' beltline power, whose own handler then updates the work-height boxes. Disabling an unchecked
    ''' option changes nothing.
    ''' </summary>
    Private Sub optBeltlinePower_3C_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles optBeltlinePower_3CNYC.EnabledChanged, optBeltlinePower_3C.EnabledChanged, optBeltlinePower_Hardwire.EnabledChanged, optBeltlinePower_4C3plus1NYC.EnabledChanged, optBeltlinePower_4C3plus1.EnabledChanged, optBeltlinePower_4C2plus2NYC.EnabledChanged, optBeltlinePower_4C2plus2.EnabledChanged
        With DirectCast(sender, RadioButton)
            If .Enabled = False Then
                If .Checked = True Then
                    optNoBeltlinePower.Checked = True
                End If
            End If
        End With
    End Sub
#End Region
#Region "Base Raceway"
    ''' <summary>
    ''' Shows only the variant groups whose flag is True. Calling it with no arguments hides all
    ''' three groups.
    ''' </summary>
    Private Sub SetBaseRacewayPower(Optional ByVal p3 As Boolean = False, Optional ByVal p4plus2 As Boolean = False, Optional ByVal p4plus1 As Boolean = False)
        grp3circuit.Visible = p3
        grp4circuit2pluse2.Visible = p4plus2
        grp4circuit3pluse1.Visible = p4plus1
    End Sub

    ''' <summary>
    ''' Enables and shows exactly the beltline power buttons a base raceway code allows, and
    ''' disables and hides the rest. N allows all seven, C allows only hardwire, and 3, Y, 2, W, 4
    ''' and V each allow the single matching button. Any other string turns all seven off. Disabling
    ''' a checked button moves the selection to no beltline power through
    ''' optBeltlinePower_3C_EnabledChanged. Panel types other than full and open are left unchanged.
    ''' </summary>
    Private Sub BeltlinePowerOption_ON(ByVal baseRacewayPower As String)
        If cPanel(0).Type = cHCPanel.PanelTypes.PT_Full Or cPanel(0).Type = cHCPanel.PanelTypes.PT_Open Then
            Select Case baseRacewayPower
                Case "N"
                    optBeltlinePower_3C.Enabled = True
                    optBeltlinePower_3CNYC.Enabled = True
                    optBeltlinePower_4C2plus2.Enabled = True
                    optBeltlinePower_4C2plus2NYC.Enabled = True
                    optBeltlinePower_4C3plus1.Enabled = True
                    optBeltlinePower_4C3plus1NYC.Enabled = True
                    optBeltlinePower_Hardwire.Enabled = True
                    optBeltlinePower_3C.Visible = True
                    optBeltlinePower_3CNYC.Visible = True
                    optBeltlinePower_4C2plus2.Visible = True
                    optBeltlinePower_4C2plus2NYC.Visible = True
                    optBeltlinePower_4C3plus1.Visible = True
                    optBeltlinePower_4C3plus1NYC.Visible = True
                    optBeltlinePower_Hardwire.Visible = True
                Case "C"
                    optBeltlinePower_3C.Enabled = False
                    optBeltlinePower_3CNYC.Enabled = False
                    optBeltlinePower_4C2plus2.Enabled = False
                    optBeltlinePower_4C2plus2NYC.Enabled = False
                    optBeltlinePower_4C3plus1.Enabled = False
                    optBeltlinePower_4C3plus1NYC.Enabled = False
                    optBeltlinePower_Hardwire.Enabled = True
                    optBeltlinePower_3C.Visible = False
                    optBeltlinePower_3CNYC.Visible = False
                    optBeltlinePower_4C2plus2.Visible = False
                    optBeltlinePower_4C2plus2NYC.Visible = False
                    optBeltlinePower_4C3plus1.Visible = False
                    optBeltlinePower_4C3plus1NYC.Visible = False
                    optBeltlinePower_Hardwire.Visible = True
                Case "3"
                    optBeltlinePower_3C.Enabled = True
                    optBeltlinePower_3CNYC.Enabled = False
                    optBeltlinePower_4C2plus2.Enabled = False
                    optBeltlinePower_4C2plus2NYC.Enabled = False
                    optBeltlinePower_4C3plus1.Enabled = False
                    optBeltlinePower_4C3plus1NYC.Enabled = False
                    optBeltlinePower_Hardwire.Enabled = False
                    optBeltlinePower_3C.Visible = True
                    optBeltlinePower_3CNYC.Visible = False
                    optBeltlinePower_4C2plus2.Visible = False
                    optBeltlinePower_4C2plus2NYC.Visible = False
                    optBeltlinePower_4C3plus1.Visible = False
                    optBeltlinePower_4C3plus1NYC.Visible = False
                    optBeltlinePower_Hardwire.Visible = False
                Case "Y"
                    optBeltlinePower_3C.Enabled = False
                    optBeltlinePower_3CNYC.Enabled = True
                    optBeltlinePower_4C2plus2.Enabled = False
                    optBeltlinePower_4C2plus2NYC.Enabled = False
                    optBeltlinePower_4C3plus1.Enabled = False
                    optBeltlinePower_4C3plus1NYC.Enabled = False
                    optBeltlinePower_Hardwire.Enabled = False
                    optBeltlinePower_3C.Visible = False
                    optBeltlinePower_3CNYC.Visible = True
                    optBeltlinePower_4C2plus2.Visible = False
                    optBeltlinePower_4C2plus2NYC.Visible = False
                    optBeltlinePower_4C3plus1.Visible = False
                    optBeltlinePower_4C3plus1NYC.Visible = False
                    optBeltlinePower_Hardwire.Visible = False
                Case "2"
                    optBeltlinePower_3C.Enabled = False
                    optBeltlinePower_3CNYC.Enabled = False
                    optBeltlinePower_4C2plus2.Enabled = True
                    optBeltlinePower_4C2plus2NYC.Enabled = False
                    optBeltlinePower_4C3plus1.Enabled = False
                    optBeltlinePower_4C3plus1NYC.Enabled = False
                    optBeltlinePower_Hardwire.Enabled = False
                    optBeltlinePower_3C.Visible = False
                    optBeltlinePower_3CNYC.Visible = False
                    optBeltlinePower_4C2plus2.Visible = True
                    optBeltlinePower_4C2plus2NYC.Visible = False
                    optBeltlinePower_4C3plus1.Visible = False
                    optBeltlinePower_4C3plus1NYC.Visible = False
                    optBeltlinePower_Hardwire.Visible = False
                Case "W"
                    optBeltlinePower_3C.Enabled = False
                    optBeltlinePower_3CNYC.Enabled = False
                    optBeltlinePower_4C2plus2.Enabled = False
                    optBeltlinePower_4C2plus2NYC.Enabled = True
                    optBeltlinePower_4C3plus1.Enabled = False
                    optBeltlinePower_4C3plus1NYC.Enabled = False
                    optBeltlinePower_Hardwire.Enabled = False
                    optBeltlinePower_3C.Visible = False
                    optBeltlinePower_3CNYC.Visible = False
                    optBeltlinePower_4C2plus2.Visible = False
                    optBeltlinePower_4C2plus2NYC.Visible = True
                    optBeltlinePower_4C3plus1.Visible = False
                    optBeltlinePower_4C3plus1NYC.Visible = False
                    optBeltlinePower_Hardwire.Visible = False
                Case "4"
                    optBeltlinePower_3C.Enabled = False
                    optBeltlinePower_3CNYC.Enabled = False
                    optBeltlinePower_4C2plus2.Enabled = False
                    optBeltlinePower_4C2plus2NYC.Enabled = False
                    optBeltlinePower_4C3plus1.Enabled = True
                    optBeltlinePower_4C3plus1NYC.Enabled = False
                    optBeltlinePower_Hardwire.Enabled = False
                    optBeltlinePower_3C.Visible = False
                    optBeltlinePower_3CNYC.Visible = False
                    optBeltlinePower_4C2plus2.Visible = False
                    optBeltlinePower_4C2plus2NYC.Visible = False
                    optBeltlinePower_4C3plus1.Visible = True
                    optBeltlinePower_4C3plus1NYC.Visible = False
                    optBeltlinePower_Hardwire.Visible = False
                Case "V"
                    optBeltlinePower_3C.Enabled = False
                    optBeltlinePower_3CNYC.Enabled = False
                    optBeltlinePower_4C2plus2.Enabled = False
                    optBeltlinePower_4C2plus2NYC.Enabled = False
                    optBeltlinePower_4C3plus1.Enabled = False
                    optBeltlinePower_4C3plus1NYC.Enabled = True
                    optBeltlinePower_Hardwire.Enabled = False
                    optBeltlinePower_3C.Visible = False
                    optBeltlinePower_3CNYC.Visible = False
                    optBeltlinePower_4C2plus2.Visible = False
                    optBeltlinePower_4C2plus2NYC.Visible = False
                    optBeltlinePower_4C3plus1.Visible = False
                    optBeltlinePower_4C3plus1NYC.Visible = True
                    optBeltlinePower_Hardwire.Visible = False
                ' Reached by the string passed from opt3CircuitArchitectural_CheckedChanged and by
                ' any other unmatched code.
                Case Else
                    optBeltlinePower_3C.Enabled = False
                    optBeltlinePower_3CNYC.Enabled = False
                    optBeltlinePower_4C2plus2.Enabled = False
                    optBeltlinePower_4C2plus2NYC.Enabled = False
                    optBeltlinePower_4C3plus1.Enabled = False
                    optBeltlinePower_4C3plus1NYC.Enabled = False
                    optBeltlinePower_Hardwire.Enabled = False
                    optBeltlinePower_3C.Visible = False
                    optBeltlinePower_3CNYC.Visible = False
                    optBeltlinePower_4C2plus2.Visible = False
                    optBeltlinePower_4C2plus2NYC.Visible = False
                    optBeltlinePower_4C3plus1.Visible = False
                    optBeltlinePower_4C3plus1NYC.Visible = False
                    optBeltlinePower_Hardwire.Visible = False
            End Select
        End If
    End Sub


    ''' <summary>
    ''' Sets which work-height boxes are available, for full and open panels only. PH_34 offers only
    ''' below-worksurface, and PH_42 and PH_50 add beltline height. Standing height is disabled for
    ''' all three of those heights. At any other height, every box follows E, except standing height
    ''' with a non-powered or hardwire base raceway.
    ''' </summary>
    Private Sub WorkHeightEnabled(ByVal E As Boolean)
        If cPanel(0).Type = cHCPanel.PanelTypes.PT_Full Or cPanel(0).Type = cHCPanel.PanelTypes.PT_Open Then
            If (cPanel(0).pHeight = cHCPanel.PanelHeights.PH_34) Then
                chkBelowWorksurface.Enabled = E
                chkBeltlineHeight.Enabled = False
                chkStandingHeight.Enabled = False
            ElseIf (cPanel(0).pHeight = cHCPanel.PanelHeights.PH_42) _
           Or (cPanel(0).pHeight = cHCPanel.PanelHeights.PH_50) Then
                chkBelowWorksurface.Enabled = E
                chkBeltlineHeight.Enabled = E
                chkStandingHeight.Enabled = False
            Else
                ' With a non-powered or hardwire base raceway, standing height depends on whether
                ' the other two boxes are checked, not on E. Standing height is set first. When E
                ' is False, the lines after it disable and uncheck the other two boxes, and their
                ' CheckedChanged handlers then switch standing height off once both are clear.
                If optNonPoweredBaseRaceway.Checked _
            Or optHardwire.Checked Then
                    If chkBelowWorksurface.Checked = False _
                And chkBeltlineHeight.Checked = False Then
                        chkStandingHeight.Enabled = False
                    Else
                        chkStandingHeight.Enabled = True
                    End If
                Else
                    chkStandingHeight.Enabled = E
                End If
                chkBelowWorksurface.Enabled = E
                chkBeltlineHeight.Enabled = E
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets all four 2+2 base raceway variants at once. Every call in this code passes False,
    ''' clearing the family when another family is chosen.
    ''' </summary>
    Private Sub BaseRaceway_4C2plus2_Checked(ByVal C As Boolean)
        optBaseRaceway_4C2plus2.Checked = C
        optBaseRaceway_4C2plus2NYC.Checked = C
        optBaseRaceway_4C2plus2Arch.Checked = C
        optBaseRaceway_4C2plus2NYCA.Checked = C
    End Sub
    ''' <summary>
    ''' Same for the four 3+1 variants.
    ''' </summary>
    Private Sub BaseRaceway_4C3plus1_Checked(ByVal C As Boolean)
        optBaseRaceway_4C3plus1.Checked = C
        optBaseRaceway_4C3plus1NYC.Checked = C
        optBaseRaceway_4C3plus1Arch.Checked = C
        optBaseRaceway_4C3plus1NYCA.Checked = C
    End Sub
    ''' <summary>
    ''' Same for the four 3-circuit variants.
    ''' </summary>
    Private Sub BaseRaceway_3C_Checked(ByVal C As Boolean)
        optBaseRaceway_3C.Checked = C
        optBaseRaceway_3CNYC.Checked = C
        optBaseRaceway_3CArch.Checked = C
        optBaseRaceway_3CNYCA.Checked = C
    End Sub
    ''' <summary>
    ''' Acts only when the plain 3-circuit variant becomes checked. It clears the two 4-circuit
    ''' families, applies code 3 to the beltline buttons, and then disables work heights if no
    ''' beltline power is selected or enables them otherwise. The five handlers below follow the
    ''' same pattern, each with its own code.
    ''' </summary>
    Private Sub optBaseRaceway_3C_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles optBaseRaceway_3C.CheckedChanged
        If optBaseRaceway_3C.Checked Then
            BaseRaceway_4C2plus2_Checked(False)
            BaseRaceway_4C3plus1_Checked(False)
            BeltlinePowerOption_ON("3")
            If optNoBeltlinePower.Checked Then
                WorkHeightEnabled(False)
            Else
                WorkHeightEnabled(True)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Plain 2+2 variant, code 2.
    ''' </summary>
    Private Sub optBaseRaceway_4C2plus2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles optBaseRaceway_4C2plus2.CheckedChanged
        If optBaseRaceway_4C2plus2.Checked Then
            BaseRaceway_3C_Checked(False)
            BaseRaceway_4C3plus1_Checked(False)
            BeltlinePowerOption_ON("2")
            If optNoBeltlinePower.Checked Then
                WorkHeightEnabled(False)
            Else
                WorkHeightEnabled(True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Plain 3+1 variant, code 4.
    ''' </summary>
    Private Sub optBaseRaceway_4C3plus1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles optBaseRaceway_4C3plus1.CheckedChanged
        If optBaseRaceway_4C3plus1.Checked Then
            BaseRaceway_3C_Checked(False)
            BaseRaceway_4C2plus2_Checked(False)
            BeltlinePowerOption_ON("4")
            If optNoBeltlinePower.Checked Then
                WorkHeightEnabled(False)
            Else
                WorkHeightEnabled(True)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Code Y. The 3-circuit family is not cleared because this button belongs to it.
    ''' </summary>
    Private Sub optBaseRaceway_3CNYC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles optBaseRaceway_3CNYC.CheckedChanged
        If optBaseRaceway_3CNYC.Checked Then
            BaseRaceway_4C2plus2_Checked(False)
            BaseRaceway_4C3plus1_Checked(False)
            BeltlinePowerOption_ON("Y")
            If optNoBeltlinePower.Checked Then
                WorkHeightEnabled(False)
            Else
                WorkHeightEnabled(True)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Code W for this 2+2 variant.
    ''' </summary>
    Private Sub optBaseRaceway_4C2plus2NYC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles optBaseRaceway_4C2plus2NYC.CheckedChanged
        If optBaseRaceway_4C2plus2NYC.Checked Then
            BaseRaceway_3C_Checked(False)
            BaseRaceway_4C3plus1_Checked(False)
            BeltlinePowerOption_ON("W")
            If optNoBeltlinePower.Checked Then
                WorkHeightEnabled(False)
            Else
                WorkHeightEnabled(True)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Code V for this 3+1 variant.
    ''' </summary>
    Private Sub optBaseRaceway_4C3plus1NYC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles optBaseRaceway_4C3plus1NYC.CheckedChanged
        If optBaseRaceway_4C3plus1NYC.Checked Then
            BaseRaceway_3C_Checked(False)
            BaseRaceway_4C2plus2_Checked(False)
            BeltlinePowerOption_ON("V")
            If optNoBeltlinePower.Checked Then
                WorkHeightEnabled(False)
            Else
                WorkHeightEnabled(True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checking any of the six Arch or NYCA variants forces no beltline power and passes an
    ''' unmatched code, so all seven beltline buttons are disabled and hidden.
    ''' </summary>
    Private Sub opt3CircuitArchitectural_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles optBaseRaceway_3CArch.CheckedChanged, optBaseRaceway_3CNYCA.CheckedChanged, optBaseRaceway_4C2plus2Arch.CheckedChanged, optBaseRaceway_4C2plus2NYCA.CheckedChanged, optBaseRaceway_4C3plus1Arch.CheckedChanged, optBaseRaceway_4C3plus1NYCA.CheckedChanged
        If DirectCast(sender, RadioButton).Checked Then
            optNoBeltlinePower.Checked = True
            BeltlinePowerOption_ON("Non Beltline Power")
        End If
    End Sub

    ''' <summary>
    ''' A non-powered base raceway hides all three variant groups, clears all twelve variant buttons
    ''' and offers every beltline power button through code N.
    ''' </summary>
    Private Sub ptNonPoweredBaseRaceway_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles optNonPoweredBaseRaceway.CheckedChanged
        If DirectCast(sender, RadioButton).Checked Then
            SetBaseRacewayPower()
            BaseRaceway_3C_Checked(False)
            BaseRaceway_4C2plus2_Checked(False)
            BaseRaceway_4C3plus1_Checked(False)
            BeltlinePowerOption_ON("N")
            If optNoBeltlinePower.Checked Then
                WorkHeightEnabled(False)
            Else
                WorkHeightEnabled(True)
            End If
        End If


    End Sub
    ''' <summary>
    ''' Hardwire does the same but applies code C, which leaves only the hardwire beltline button.
    ''' </summary>
    Private Sub ptHardwire_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles optHardwire.CheckedChanged
        If DirectCast(sender, RadioButton).Checked Then
            SetBaseRacewayPower()
            BaseRaceway_3C_Checked(False)
            BaseRaceway_4C2plus2_Checked(False)
            BaseRaceway_4C3plus1_Checked(False)
            BeltlinePowerOption_ON("C")
            If optNoBeltlinePower.Checked Then
                WorkHeightEnabled(False)
            Else
                WorkHeightEnabled(True)
            End If
        End If


    End Sub
    ''' <summary>
    ''' Shows the 3-circuit group, clears the 4-circuit families, then picks a variant. If the
    ''' stored power type is not Circuit_3, the plain variant is checked and its own handler applies
    ''' code 3. Otherwise the stored pRacewayPower restores 3 or Y. The explicit
    ''' BeltlinePowerOption_ON call is needed because checking a button that is already checked
    ''' raises no CheckedChanged. Any other stored code leaves no variant chosen.
    ''' </summary>
    Private Sub opt3CircuitPowerBaseRacewayOptions_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles opt3CircuitPowerBaseRacewayOptions.CheckedChanged
        If opt3CircuitPowerBaseRacewayOptions.Checked Then
            SetBaseRacewayPower(True, False, False)
            BaseRaceway_4C2plus2_Checked(False)
            BaseRaceway_4C3plus1_Checked(False)
            If Not cPanel(0).pRacewayPowerType = cHCPanel.BaseRacewayPowerType.Circuit_3 Then
                optBaseRaceway_3C.Checked = True
            Else
                If cPanel(0).pRacewayPower = "3" Then
                    optBaseRaceway_3C.Checked = True
                    BeltlinePowerOption_ON("3")
                ElseIf cPanel(0).pRacewayPower = "Y" Then
                    optBaseRaceway_3CNYC.Checked = True
                    BeltlinePowerOption_ON("Y")
                End If
            End If
            If optNoBeltlinePower.Checked Then
                WorkHeightEnabled(False)
            Else
                WorkHeightEnabled(True)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same steps for the 2+2 group, using Circuit_4_2_2 and codes 2 or W.
    ''' </summary>
    Private Sub opt4Circuit2plus2PowerBaseRacewayOptions_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles opt4Circuit2plus2PowerBaseRacewayOptions.CheckedChanged
        If opt4Circuit2plus2PowerBaseRacewayOptions.Checked Then
            SetBaseRacewayPower(False, True, False)
            BaseRaceway_3C_Checked(False)
            BaseRaceway_4C3plus1_Checked(False)
            If Not cPanel(0).pRacewayPowerType = cHCPanel.BaseRacewayPowerType.Circuit_4_2_2 Then
                optBaseRaceway_4C2plus2.Checked = True
            Else
                If cPanel(0).pRacewayPower = "2" Then
                    optBaseRaceway_4C2plus2.Checked = True
                    BeltlinePowerOption_ON("2")
                ElseIf cPanel(0).pRacewayPower = "W" Then
                    optBaseRaceway_4C2plus2NYC.Checked = True
                    BeltlinePowerOption_ON("W")
                End If

            End If
            If optNoBeltlinePower.Checked Then
                WorkHeightEnabled(False)
            Else
                WorkHeightEnabled(True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps for the 3+1 group, using Circuit_4_3_1 and codes 4 or V.
    ''' </summary>
    Private Sub opt4Circuit3plus1PowerBaseRacewayOptions_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles opt4Circuit3plus1PowerBaseRacewayOptions.CheckedChanged
        If opt4Circuit3plus1PowerBaseRacewayOptions.Checked Then
            SetBaseRacewayPower(False, False, True)
            BaseRaceway_3C_Checked(False)
            BaseRaceway_4C2plus2_Checked(False)
            If Not cPanel(0).pRacewayPowerType = cHCPanel.BaseRacewayPowerType.Circuit_4_3_1 Then
                optBaseRaceway_4C3plus1.Checked = True
            Else
                If cPanel(0).pRacewayPower = "4" Then
                    optBaseRaceway_4C3plus1.Checked = True
                    BeltlinePowerOption_ON("4")
                ElseIf cPanel(0).pRacewayPower = "V" Then
                    optBaseRaceway_4C3plus1NYC.Checked = True
                    BeltlinePowerOption_ON("V")
                End If

            End If
            If optNoBeltlinePower.Checked Then
                WorkHeightEnabled(False)
            Else
                WorkHeightEnabled(True)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Disabling any base raceway choice unchecks it, so a disabled option does not stay selected.
    ''' </summary>
    Private Sub optNonPoweredBaseRaceway_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles opt3CircuitPowerBaseRacewayOptions.EnabledChanged, opt4Circuit2plus2PowerBaseRacewayOptions.EnabledChanged, opt4Circuit3plus1PowerBaseRacewayOptions.EnabledChanged, optNonPoweredBaseRaceway.EnabledChanged
        With DirectCast(sender, RadioButton)
            If .Enabled = False Then
                .Checked = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same rule for all twelve variant buttons.
    ''' </summary>
    Private Sub optBaseRaceway_3C_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles optBaseRaceway_4C2plus2NYCA.EnabledChanged, optBaseRaceway_3C.EnabledChanged, optBaseRaceway_3CNYC.EnabledChanged, optBaseRaceway_4C3plus1NYC.EnabledChanged, optBaseRaceway_4C2plus2NYC.EnabledChanged, _
optBaseRaceway_4C3plus1.EnabledChanged, optBaseRaceway_4C2plus2.EnabledChanged, optBaseRaceway_3CArch.EnabledChanged, optBaseRaceway_3CNYCA.EnabledChanged, optBaseRaceway_4C3plus1Arch.EnabledChanged, optBaseRaceway_4C2plus2Arch.EnabledChanged, optBaseRaceway_4C3plus1NYCA.EnabledChanged
        With DirectCast(sender, RadioButton)
            If .Enabled = False Then
                .Checked = False
            End If
        End With
    End Sub
#End Region
#Region "cover"
    ''' <summary>
    ''' The single-gang cover buttons are unchecked when disabled.
    ''' </summary>
    Private Sub optSingleGangOutside_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles optSingleGangOutside.EnabledChanged, optSingleGangInside.EnabledChanged
        With DirectCast(sender, RadioButton)
            If .Enabled = False Then
                .Checked = False
            End If
        End With
    End Sub
    ''' <summary>
    ''' Despite the method name, this handles the inside no-cover button. When that button is
    ''' disabled, it is unchecked and the inside cover-with-holes option is checked in its place, so
    ''' the inside face still has a cover selected.
    ''' </summary>
    Private Sub optNoCover_Outside_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles optNoCover_Inside.EnabledChanged
        With DirectCast(sender, RadioButton)
            If .Enabled = False Then
                .Checked = False
                optCoverWithHoles_Inside.Checked = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' Outside counterpart: falls back to the outside cover-with-holes option.
    ''' </summary>
    Private Sub optNoCover_Inside_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles optNoCover_Outside.EnabledChanged
        With DirectCast(sender, RadioButton)
            If .Enabled = False Then
                .Checked = False
                optCoverWithHoles_Outside.Checked = True
            End If
        End With
    End Sub
#End Region

End Class
