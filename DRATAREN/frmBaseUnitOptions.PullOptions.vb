' Controls which pull, finished-back and combo-box options the base unit options form offers for
' the unit at currentBaseIndex in cBase. Choosing a laminate or wood front sorts the unit's
' configuration into groups and calls SetPull, which enables or disables the pull radio buttons by
' configuration and width. Each pull button's EnabledChanged handler then unchecks that button
' when it is disabled, so SetPull never clears selections itself. The finished-back checkbox
' writes HasFinishedBack into cBase and seeds the back material from the unit at
' PreviousBaseIndex. The combo boxes reject typed keys and fall back to "0" when disabled.
Partial Public Class frmBaseUnitOptions
    Inherits System.Windows.Forms.Form

    'Private Declarations

    Private Sub SetPull(ByVal Nopull As Boolean, ByVal hingedDoor As Boolean, ByVal steelDrawer As Boolean)
        ' Nopull disables every pull option, None included, and the EnabledChanged handlers below
        ' then uncheck each one, so no pull stays selected. hingedDoor is tested before
        ' steelDrawer, so when both are True the hinged-door rules apply.
        If Nopull = True Then
            optJ_Pull.Enabled = False
            optBladePull.Enabled = False
            optElips.Enabled = False
            optRadius.Enabled = False
            optTaper.Enabled = False
            optCrescent.Enabled = False
            optLinear.Enabled = False
            optClassic.Enabled = False
            optNonePull.Enabled = False
        Else
            ' Each branch sets its own default: None for hinged doors, and J for the other two
            ' cases. Blade is enabled only in the last case, with neither flag set.
            If hingedDoor = True Then
                optJ_Pull.Enabled = False
                optBladePull.Enabled = False
                optNonePull.Enabled = True
                optNonePull.Checked = True
            ElseIf steelDrawer = True Then
                optJ_Pull.Enabled = True
                optJ_Pull.Checked = True
                optBladePull.Enabled = False
                optNonePull.Enabled = False
            Else
                optJ_Pull.Enabled = True
                optJ_Pull.Checked = True
                optBladePull.Enabled = True
                optNonePull.Enabled = False
            End If

            ' Elips is withheld only for the listed hinged-door configurations at widths BW_24 and
            ' BW_48. At any other width, or for any other configuration, it is enabled. Example:
            ' Single_HingedDoor at BW_48 disables Elips, while the same configuration at another
            ' width keeps it enabled.
            If cBase(currentBaseIndex).BUWidth = cStorage.StorageWidth.BW_24 Or cBase(currentBaseIndex).BUWidth = cStorage.StorageWidth.BW_48 Then
                Select Case cBase(currentBaseIndex).BaseUnitConfigurationType
                    Case cStorage.BaseUnitConfiguration.Single_HingedDoor, _
                         cStorage.BaseUnitConfiguration.Double_HingedDoor_Open, _
                         cStorage.BaseUnitConfiguration.Triple_HingedDoor_Open_HingedDoor_Open, _
                         cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_Open_HingedDoor, _
                         cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor, _
                         cStorage.BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor, _
                         cStorage.BaseUnitConfiguration.Double_HingedDoorOpenStorage_OpenHingedDoor_Open, _
                         cStorage.BaseUnitConfiguration.Single_HingedDoorDrawerCombination_DrawerHingedDoor, _
                         cStorage.BaseUnitConfiguration.Double_HingedDoorDrawerCombination_BoxHingedDoor_Open, _
                         cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_LateralFile_HingedDoor, _
                         cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_Open_BoxHingedDoor_Open, _
                         cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxHingedDoor_HingedDoor, _
                         cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxLateral_HingedDoor
                        optElips.Enabled = False
                    Case Else
                        optElips.Enabled = True
                End Select
            Else
                optElips.Enabled = True
            End If
            ' The remaining shapes are enabled whatever the width or configuration, whenever a
            ' pull is allowed at all.
            optRadius.Enabled = True
            optTaper.Enabled = True
            optCrescent.Enabled = True
            optLinear.Enabled = True
            optClassic.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Handlers on this form write to cBase as soon as options change, and Cancel does not undo
    ''' those writes. It only clears oK before closing.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'Cancel button was pressed
        oK = False
        Me.Close()
    End Sub

    Private Sub SetBackOptionbutton(ByVal I As Integer)
        With cBase(I)
            Select Case .FinishedBack
                Case cStorage.MaterialOption.Laminate
                    optLamBack.Checked = True
                Case cStorage.MaterialOption.Wood
                    optWoodBack.Checked = True
                Case cStorage.MaterialOption.Steel
                    optSteelBack.Checked = True
                Case Else
                    optNoneBack.Checked = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Writes HasFinishedBack straight into the current cBase entry on every toggle, so the flag
    ''' follows the checkbox without waiting for OK.
    ''' </summary>
    Private Sub chkAddFinishedBack_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAddFinishedBack.CheckedChanged
        If chkAddFinishedBack.Checked = True Then
            cBase(currentBaseIndex).HasFinishedBack = True
            grpBackOption.Visible = True
            ' None is unchecked and disabled while a back is requested, so that one of the three
            ' materials ends up selected.
            optNoneBack.Checked = False
            optNoneBack.Enabled = False
            ' The new back starts with the previous unit's material when that unit has one.
            ' Otherwise it defaults to Steel.
            If PreviousBaseIndex >= 0 Then
                SetBackOptionbutton(PreviousBaseIndex)
                ' SetBackOptionbutton can still check the disabled None button when the previous
                ' unit's FinishedBack is not one of the three materials. This line replaces that
                ' with Steel. Example: a previous Wood back gives Wood, and a previous unit with
                ' no material gives Steel.
                If optNoneBack.Checked = True Then optSteelBack.Checked = True
            Else
                optSteelBack.Checked = True
            End If
        Else
            ' Turning the back off hides the material group and selects None. The None button's
            ' Enabled state is left as the checked branch set it.
            cBase(currentBaseIndex).HasFinishedBack = False
            grpBackOption.Visible = False
            optNoneBack.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' One handler serves every combo box in the Handles clause. To bring another combo under the
    ''' no-typing rule, add it to that clause.
    ''' </summary>
    Private Sub cboSingleSlidingDoor_DoorSide24_42_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboSingleOpenAndFunctional_1.KeyPress, cboSingleSlidingDoor_OpenSide_2.KeyPress, cboSingleSlidingDoor_DoorSide48_72_1.KeyPress, cboSingleSlidingDoor_DoorSide24_42_1.KeyPress, cboDouble_SlidingDoor_InsetSide_2.KeyPress, cboDoubleSlidingDoorProundSide_1.KeyPress, cboDoubleOpenAndOpen_1.KeyPress, cboDoubleOpenAndFunctional_OpenSide_1.KeyPress, cboTriple_OpenHindgedDoorWings_2.KeyPress, cboTriple_Funct_Center_1.KeyPress, cboTripleHingedDoorWings.KeyPress, cboTripleOpenCenter_1.KeyPress, cboDoubleOpenAndFunctional_FunctionalSide_2.KeyPress
        e.Handled = True    'Disable any manual entry in the Combo box
    End Sub

    ''' <summary>
    ''' In the BackToBack planning model the checkbox is set checked again after each click, so the
    ''' user cannot clear it. In other models, clicks toggle it freely.
    ''' </summary>
    Private Sub chkFacing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFacing.Click
        If AppPlanningModel = cStorage.PlanningModel.BackToBack Then
            chkFacing.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Keeps a disabled pull from staying selected. SetPull depends on this, and every pull button
    ''' below follows the same pattern.
    ''' </summary>
    Private Sub optblade_Pull_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optBladePull.EnabledChanged
        If Me.optBladePull.Enabled = False Then Me.optBladePull.Checked = False
    End Sub

    Private Sub optoptElipsPull_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optElips.EnabledChanged
        If Me.optElips.Enabled = False Then Me.optElips.Checked = False
    End Sub

    Private Sub optradPull_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRadius.EnabledChanged
        If Me.optRadius.Enabled = False Then Me.optRadius.Checked = False
    End Sub

    Private Sub optTprPull_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optTaper.EnabledChanged
        If Me.optTaper.Enabled = False Then Me.optTaper.Checked = False
    End Sub

    Private Sub optCRSCTPull_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCrescent.EnabledChanged
        If Me.optCrescent.Enabled = False Then Me.optCrescent.Checked = False
    End Sub

    Private Sub optlnrPull_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLinear.EnabledChanged
        If Me.optLinear.Enabled = False Then Me.optLinear.Checked = False
    End Sub

    Private Sub optCLscPull_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optClassic.EnabledChanged
        If Me.optClassic.Enabled = False Then Me.optClassic.Checked = False
    End Sub

    Private Sub optNonePull_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optNonePull.EnabledChanged
        If Me.optNonePull.Enabled = False Then Me.optNonePull.Checked = False
    End Sub

    Private Sub optJ_Pull_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optJ_Pull.EnabledChanged
        If Me.optJ_Pull.Enabled = False Then Me.optJ_Pull.Checked = False
    End Sub

    ''' <summary>
    ''' A second handler on optCrescent.EnabledChanged with the same effect as the one above; both
    ''' run when Crescent is disabled.
    ''' </summary>
    Private Sub optCRSCTtCH_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCrescent.EnabledChanged
        If Me.optCrescent.Enabled = False Then Me.optCrescent.Checked = False
    End Sub

    ''' <summary>
    ''' Switches the six pull-shape captions to numeric suffixes when optchDrawerPull is checked and
    ''' to letter suffixes when it is not. Only Text changes, not which option is checked, and J,
    ''' Blade and None keep their captions.
    ''' </summary>
    Private Sub optchDrawerPull_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optchDrawerPull.CheckedChanged
        If Me.optchDrawerPull.Checked = True Then
            Me.optElips.Text = "Elips (1)"
            Me.optRadius.Text = "Radius (2)"
            Me.optTaper.Text = "Taper (3)"
            Me.optCrescent.Text = "Crescent (7)"
            Me.optLinear.Text = "Linear (8)"
            Me.optClassic.Text = "Classic (9)"
        Else
            Me.optElips.Text = "Elips (A)"
            Me.optRadius.Text = "Radius (B)"
            Me.optTaper.Text = "Taper (C)"
            Me.optCrescent.Text = "Crescent (D)"
            Me.optLinear.Text = "Linear (E)"
            Me.optClassic.Text = "Classic (F)"
        End If
    End Sub

    ''' <summary>
    ''' Shared by the laminate and wood front buttons. It acts only when one of them is checked, and
    ''' maps the current unit's configuration to SetPull flags and to whether grpDoorPullOptions is
    ''' shown.
    ''' </summary>
    Private Sub optWoodFront_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLaminateFront.Click, optWoodFront.Click
        If optWoodFront.Checked = True Or optLaminateFront.Checked = True Then
            Select Case cBase(currentBaseIndex).BaseUnitConfigurationType
                ' Open storage with drawers and drawer-only combinations, across the five groups
                ' down to the hinged-door cases, all get the full pull set with J as the default
                ' and the door pull group hidden.
                Case cStorage.BaseUnitConfiguration.Single_OpenStoragewithdrawer_BoxOpen,
                     cStorage.BaseUnitConfiguration.Single_OpenStorageWithdrawer_OpenLateral,
                     cStorage.BaseUnitConfiguration.Single_OpenStoragewithdrawer_OpenBoxLateral
                    SetPull(False, False, False)
                    Me.grpDoorPullOptions.Visible = False
                Case cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_BoxOpen_Open,
                     cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenLateral_Open,
                     cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenBoxLateral_Open
                    SetPull(False, False, False)
                    Me.grpDoorPullOptions.Visible = False
                Case cStorage.BaseUnitConfiguration.Single_DrawerCombinations_Lateral,
                     cStorage.BaseUnitConfiguration.Single_DrawerCombinations_BoxLateral,
                     cStorage.BaseUnitConfiguration.Single_DrawerCombinations_LateralLateral
                    SetPull(False, False, False)
                    Me.grpDoorPullOptions.Visible = False
                Case cStorage.BaseUnitConfiguration.Double_DrawerCombinations_Open_Lateral,
                     cStorage.BaseUnitConfiguration.Double_DrawerCombinations_BoxLateral_Open,
                     cStorage.BaseUnitConfiguration.Double_DrawerCombinations_LateralLateral_Open
                    SetPull(False, False, False)
                    Me.grpDoorPullOptions.Visible = False
                Case cStorage.BaseUnitConfiguration.Triple_DrawerCombinations_Open_Lateral_Open,
                     cStorage.BaseUnitConfiguration.Triple_DrawerCombinations_Open_BoxLateral_Open
                    SetPull(False, False, False)
                    Me.grpDoorPullOptions.Visible = False
                ' Hinged-door-only configurations call SetPull with hingedDoor True, so J and
                ' Blade are disabled and None is selected. Example: Single_HingedDoor at BW_24
                ' ends with None checked, Elips disabled by the width rule in SetPull, and Radius
                ' through Classic enabled.
                Case cStorage.BaseUnitConfiguration.Single_HingedDoor,
                     cStorage.BaseUnitConfiguration.Double_HingedDoor_Open,
                     cStorage.BaseUnitConfiguration.Triple_HingedDoor_Open_HingedDoor_Open,
                     cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_Open_HingedDoor,
                     cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor
                    SetPull(False, True, False)
                    Me.grpDoorPullOptions.Visible = False
                Case cStorage.BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor,
                     cStorage.BaseUnitConfiguration.Double_HingedDoorOpenStorage_OpenHingedDoor_Open
                    SetPull(False, True, False)
                    Me.grpDoorPullOptions.Visible = False
                ' Hinged door plus drawer combinations are the only case that shows
                ' grpDoorPullOptions, together with the full drawer pull set.
                Case cStorage.BaseUnitConfiguration.Single_HingedDoorDrawerCombination_DrawerHingedDoor,
                     cStorage.BaseUnitConfiguration.Double_HingedDoorDrawerCombination_BoxHingedDoor_Open,
                     cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_LateralFile_HingedDoor,
                     cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_Open_BoxHingedDoor_Open,
                     cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxHingedDoor_HingedDoor,
                     cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxLateral_HingedDoor
                    SetPull(False, False, False)
                    Me.grpDoorPullOptions.Visible = True
                ' Any configuration not listed above gets no pull: every pull option is disabled,
                ' and therefore unchecked.
                Case Else
                    SetPull(True, False, False)
                    Me.grpDoorPullOptions.Visible = False
            End Select
        End If
    End Sub

    ''' <summary>
    ''' A combo box that is disabled is reset to "0" so it no longer carries its last selection.
    ''' Because typing is blocked, its Text can only change again through the list or code.
    ''' </summary>
    Private Sub cboTriple_Funct_Center_1_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTriple_Funct_Center_1.EnabledChanged
        If Me.cboTriple_Funct_Center_1.Enabled = False Then Me.cboTriple_Funct_Center_1.Text = "0"
    End Sub

    Private Sub cboTriple_OpenHindgedDoorWings_2_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTriple_OpenHindgedDoorWings_2.EnabledChanged
        If Me.cboTriple_OpenHindgedDoorWings_2.Enabled = False Then Me.cboTriple_OpenHindgedDoorWings_2.Text = "0"
    End Sub

    Private Sub cboSingleSlidingDoor_DoorSide24_42_1_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSingleSlidingDoor_DoorSide24_42_1.EnabledChanged
        If Me.cboSingleSlidingDoor_DoorSide24_42_1.Enabled = False Then Me.cboSingleSlidingDoor_DoorSide24_42_1.Text = "0"
    End Sub

    Private Sub cboSingleSlidingDoor_DoorSide48_72_1_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSingleSlidingDoor_DoorSide48_72_1.EnabledChanged
        If Me.cboSingleSlidingDoor_DoorSide48_72_1.Enabled = False Then Me.cboSingleSlidingDoor_DoorSide48_72_1.Text = "0"
    End Sub

    Private Sub cboSingleSlidingDoor_OpenSide_2_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSingleSlidingDoor_OpenSide_2.EnabledChanged
        If Me.cboSingleSlidingDoor_OpenSide_2.Enabled = False Then Me.cboSingleSlidingDoor_OpenSide_2.Text = "0"
    End Sub

    Private Sub cboTripleOpenCenter_1_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTripleOpenCenter_1.EnabledChanged
        If Me.cboTripleOpenCenter_1.Enabled = False Then Me.cboTripleOpenCenter_1.Text = "0"
    End Sub

    Private Sub cboTripleHingedDoorWings_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTripleHingedDoorWings.EnabledChanged
        If Me.cboTripleHingedDoorWings.Enabled = False Then Me.cboTripleHingedDoorWings.Text = "0"
    End Sub

    Private Sub cboSingleOpenAndFunctional_1_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSingleOpenAndFunctional_1.EnabledChanged
        If Me.cboSingleOpenAndFunctional_1.Enabled = False Then Me.cboSingleOpenAndFunctional_1.Text = "0"
    End Sub

    Private Sub cboDoubleSlidingDoorProundSide_1_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDoubleSlidingDoorProundSide_1.EnabledChanged
        If Me.cboDoubleSlidingDoorProundSide_1.Enabled = False Then Me.cboDoubleSlidingDoorProundSide_1.Text = "0"
    End Sub

    Private Sub cboDouble_SlidingDoor_InsetSide_2_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDouble_SlidingDoor_InsetSide_2.EnabledChanged
        If Me.cboDouble_SlidingDoor_InsetSide_2.Enabled = False Then Me.cboDouble_SlidingDoor_InsetSide_2.Text = "0"
    End Sub

    Private Sub cboDoubleOpenAndFunctional_OpenSide_1_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDoubleOpenAndFunctional_OpenSide_1.EnabledChanged
        If Me.cboDoubleOpenAndFunctional_OpenSide_1.Enabled = False Then Me.cboDoubleOpenAndFunctional_OpenSide_1.Text = "0"
    End Sub

    Private Sub cboDoubleOpenAndFunctional_FunctionalSide_2_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDoubleOpenAndFunctional_FunctionalSide_2.EnabledChanged
        If Me.cboDoubleOpenAndFunctional_FunctionalSide_2.Enabled = False Then Me.cboDoubleOpenAndFunctional_FunctionalSide_2.Text = "0"
    End Sub

    ''' <summary>
    ''' Same reset as the handlers above. A combo box added to this set should also be added to the
    ''' KeyPress Handles clause if it is to reject typing.
    ''' </summary>
    Private Sub cboDoubleOpenAndOpen_1_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDoubleOpenAndOpen_1.EnabledChanged
        If Me.cboDoubleOpenAndOpen_1.Enabled = False Then Me.cboDoubleOpenAndOpen_1.Text = "0"
    End Sub

End Class
