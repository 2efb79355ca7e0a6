' Loads a base unit's stored options into this dialog's controls and writes the user's choices
' back when they are accepted. frmBaseUnitOptions_Load picks a source unit: the current one, or,
' for a new unit, the last unit when its configuration type matches. It shows only the option
' groups that configuration uses, checks the matching radio buttons and then sizes the form from
' the visible groups. OptionOK reads the controls back into cBase(currentBaseIndex), fills a
' cStorageTop slot and sets accessory shelf counts and part numbers per configuration, sharing
' currentBaseIndex, currentBaseTopIndex, NewBaseUnit and ShowOptionWindow with Load.
' optSteelFront_CheckedChanged adjusts the pull controls whenever steel fronts become selected,
' including while Load runs.
Imports DRATAREN.cStorage
Imports PBComm

Partial Public Class frmBaseUnitOptions
    Inherits Form

    Private Sub frmBaseUnitOptions_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The checkbox mirrors the shared ShowOptionWindow flag here, and OptionOK writes it back,
        ' so the setting survives between openings of the dialog.
        If Not ShowOptionWindow Then
            chkDisplayWindow.CheckState = CheckState.Unchecked
        Else
            chkDisplayWindow.CheckState = CheckState.Checked
        End If

        ' A unit with a stanchion kit cannot be given no top, because optNoTop is disabled. Any
        ' other unit may choose it.
        If Not cBase(currentBaseIndex).hasStanchionKit Then
            optNoTop.Enabled = True
        Else
            optNoTop.Enabled = False
        End If

        With cBase(currentBaseIndex)
            ' Open configurations hide the lock, pull and front groups. Sliding-door
            ' configurations hide only the pull group, and every other configuration shows all
            ' three. These visibilities later feed the height calculation at the end of Load.
            Select Case .BaseUnitConfigurationType
                Case BaseUnitConfiguration.Single_Open, BaseUnitConfiguration.Double_Open
                    grpLockOption.Visible = False
                    grpPullOption.Visible = False
                    grpFrontOption.Visible = False
                Case BaseUnitConfiguration.Single_SlidingDoor, BaseUnitConfiguration.Double_SlidingDoor
                    grpLockOption.Visible = True
                    grpPullOption.Visible = False
                    grpFrontOption.Visible = True
                Case Else
                    grpLockOption.Visible = True
                    grpPullOption.Visible = True
                    grpFrontOption.Visible = True
            End Select
            pnlAccessoryShelf.Visible = True
            SetShelfNumber()
        End With

        ' Chooses which unit's options seed the controls. Example: with baseCount 3, a new unit
        ' whose type equals that of cBase(2) copies cBase(2)'s choices. If the type differs, or no
        ' units exist yet, or an existing unit is being edited, the unit's own values are shown.
        If NewBaseUnit Then
            If baseCount > 0 Then
                If cBase(baseCount - 1).BaseUnitConfigurationType = cBase(currentBaseIndex).BaseUnitConfigurationType Then
                    PreviousBaseIndex = baseCount - 1
                Else
                    PreviousBaseIndex = currentBaseIndex

                End If
            Else
                PreviousBaseIndex = currentBaseIndex
            End If
        Else
            PreviousBaseIndex = currentBaseIndex
        End If


        With cBase(PreviousBaseIndex)
            ' Any door option other than MatchDrawerPull shows as touch latch, and OptionOK stores
            ' TouchLatch in that case.
            If .DoorOption = BaseUnit.DoorOptions.MatchDrawerPull Then
                optchDrawerPull.Checked = True
            Else
                optTouchLatch.Checked = True
            End If

            ' A pull value matching none of these cases leaves every pull radio button as the
            ' designer set it.
            Select Case .PullOption
                Case cStorage.PullOtions.J_Pull
                    optJ_Pull.Checked = True
                Case cStorage.PullOtions.Blade
                    optBladePull.Checked = True
                Case cStorage.PullOtions.Elips
                    optElips.Checked = True
                Case cStorage.PullOtions.Radius
                    optRadius.Checked = True
                Case cStorage.PullOtions.Taper
                    optTaper.Checked = True
                Case cStorage.PullOtions.Crescent
                    optCrescent.Checked = True
                Case cStorage.PullOtions.Linear
                    optLinear.Checked = True
                Case cStorage.PullOtions.Classic
                    optClassic.Checked = True
                Case cStorage.PullOtions.None
                    optNonePull.Checked = True
            End Select

            ' For a leg value other than Straight or Chamfer, neither radio button is checked
            ' here, and OptionOK then stores Straight because it tests only the chamfer button.
            If .LegOption = cStorage.LegOptons.Straight Then
                optStraightLeg.Checked = True
            ElseIf .LegOption = cStorage.LegOptons.Chamfer Then
                optChamferLeg.Checked = True
            End If

            ' Setting optSteelFront.Checked here raises optSteelFront_CheckedChanged, which may
            ' show grpDoorPullOptions. That happens before the height sum below reads that group's
            ' visibility.
            If .FrontOption = MaterialOption.Laminate Then
                optLaminateFront.Checked = True
            ElseIf .FrontOption = MaterialOption.Wood Then
                optWoodFront.Checked = True
            ElseIf .FrontOption = MaterialOption.Steel Then
                optSteelFront.Checked = True
            End If

            ' Every lock value other than Locking is shown as non-locking.
            If .LockOption = LockOptions.Locking Then
                optLocking.Checked = True
            Else
                optNonLocking.Checked = True
            End If

            ' A new unit always starts with a laminate standard core top, whatever the source unit
            ' had. An existing unit shows the material and core stored in its own top slot.
            If NewBaseUnit Then
                optLaminateStandardCore.Checked = True
            Else
                If .hasStorageTop Then
                    ' A negative StorageTopIndex is treated as no slot, so the default laminate
                    ' standard core is shown; OptionOK uses the same test to decide whether to
                    ' allocate a slot.
                    If .StorageTopIndex >= 0 Then
                        ' currentBaseTopIndex is shared with OptionOK, which recomputes it before
                        ' writing the top.
                        currentBaseTopIndex = .StorageTopIndex
                        ' A material or core matching none of these cases leaves the core radio
                        ' buttons unchanged.
                        Select Case cStorageTop(currentBaseTopIndex).Material
                            Case BaseUnitTop.StorageTopMaterial.Laminate
                                Select Case cStorageTop(currentBaseTopIndex).Core
                                    Case BaseUnitTop.CoreOptions.Green
                                        optLaminateGreenCore.Checked = True
                                    Case BaseUnitTop.CoreOptions.Standard
                                        optLaminateStandardCore.Checked = True
                                End Select
                            Case BaseUnitTop.StorageTopMaterial.Wood
                                Select Case cStorageTop(currentBaseTopIndex).Core
                                    Case BaseUnitTop.CoreOptions.Green
                                        optWoodGreenCore.Checked = True
                                    Case BaseUnitTop.CoreOptions.Standard
                                        optWoodStandardCore.Checked = True
                                End Select
                        End Select
                    Else
                        optLaminateStandardCore.Checked = True
                    End If
                Else
                    optNoTop.Checked = True
                End If
            End If
            ' Back-to-back planning forces facing on and removes the finished-back option
            ' entirely. In other planning models, facing and finished back are copied from the
            ' source unit.
            If AppPlanningModel = PlanningModel.BackToBack Then
                chkFacing.Checked = True
                ' This clears the finished back of the unit being edited, not the unit at
                ' PreviousBaseIndex.
                cBase(currentBaseIndex).HasFinishedBack = False
                chkAddFinishedBack.Checked = False
                chkAddFinishedBack.Visible = False
                grpBackOption.Visible = False
            Else
                ' These values come from the source unit, so a new unit inherits facing and
                ' finished-back settings from the matching previous unit.
                chkFacing.Checked = .FacingFront
                chkAddFinishedBack.Visible = True
                chkAddFinishedBack.Checked = .HasFinishedBack
                grpBackOption.Visible = .HasFinishedBack
                SetBackOptionbutton(PreviousBaseIndex)

            End If

        End With
        ' Sums a base of 45 plus the height of each visible option group. Example: if only
        ' grpFrontOption (60) and pnlAccessoryShelf (80) are visible, w is 185 and flwOpt becomes
        ' 235.
        Dim w As Integer = 45
        If grpLockOption.Visible Then w = w + grpLockOption.Height
        If grpPullOption.Visible Then w = w + grpPullOption.Height
        If grpFrontOption.Visible Then w = w + grpFrontOption.Height
        If pnlAccessoryShelf.Visible Then w = w + pnlAccessoryShelf.Height
        If grpDoorPullOptions.Visible Then w = w + grpDoorPullOptions.Height

        flwOpt.Height = w + 50
        ' The second flow panel gets a fixed height, taller when the finished-back checkbox is
        ' shown.
        If chkAddFinishedBack.Visible Then
            flwOpt2.Height = 235
        Else
            flwOpt2.Height = 165
        End If


        ' The form follows the taller panel. Continuing the example, flwOpt 235 is not greater
        ' than flwOpt2 235, so the form height becomes 235 + 80 = 315.
        If flwOpt.Height > flwOpt2.Height Then
            Me.Height = flwOpt.Height + 50
        Else
            Me.Height = flwOpt2.Height + 80


        End If
    End Sub

    ''' <summary>
    ''' Copies the dialog's control state into cBase(currentBaseIndex) and its storage top slot. It
    ''' depends on the radio buttons Load checked, including those in groups that were hidden.
    ''' </summary>
    Private Sub OptionOK()
        Dim coreOption As BaseUnitTop.CoreOptions
        Dim edgebandOption As BaseUnitTop.EdgebandOptions
        Dim tempMaterial As BaseUnitTop.StorageTopMaterial

        If chkDisplayWindow.CheckState = CheckState.Checked Then
            ShowOptionWindow = True
        Else
            ShowOptionWindow = False
        End If
        With cBase(currentBaseIndex)
            ' Steel is stored whenever neither laminate nor wood is checked, even if
            ' grpFrontOption was hidden.
            If optLaminateFront.Checked Then
                .FrontOption = MaterialOption.Laminate
            ElseIf optWoodFront.Checked Then
                .FrontOption = MaterialOption.Wood
            Else
                .FrontOption = MaterialOption.Steel
            End If

            If optLocking.Checked Then
                .LockOption = LockOptions.Locking

            Else
                .LockOption = LockOptions.None
            End If

            If optChamferLeg.Checked Then
                .LegOption = LegOptons.Chamfer
            Else
                .LegOption = LegOptons.Straight
            End If

            If optchDrawerPull.Checked Then
                .DoorOption = BaseUnit.DoorOptions.MatchDrawerPull
            Else
                .DoorOption = BaseUnit.DoorOptions.TouchLatch
            End If


            ' The pull option is overwritten only while grpPullOption is enabled; otherwise the
            ' unit keeps its earlier PullOption.
            If grpPullOption.Enabled Then
                If optJ_Pull.Checked Then
                    .PullOption = cStorage.PullOtions.J_Pull
                ElseIf optBladePull.Checked Then
                    .PullOption = cStorage.PullOtions.Blade
                ElseIf optElips.Checked Then
                    .PullOption = cStorage.PullOtions.Elips
                ElseIf optRadius.Checked Then
                    .PullOption = cStorage.PullOtions.Radius
                ElseIf optTaper.Checked Then
                    .PullOption = cStorage.PullOtions.Taper
                ElseIf optCrescent.Checked Then
                    .PullOption = cStorage.PullOtions.Crescent
                ElseIf optLinear.Checked Then
                    .PullOption = cStorage.PullOtions.Linear
                ElseIf optClassic.Checked Then
                    .PullOption = cStorage.PullOtions.Classic
                ElseIf optNonePull.Checked Then
                    .PullOption = PullOtions.None
                End If
            End If


            ' The finished-back material is written only when the unit already has a finished
            ' back. In back-to-back mode Load cleared that flag, so FinishedBack is left as it
            ' was.
            If .HasFinishedBack Then
                If optWoodBack.Checked Then
                    .FinishedBack = MaterialOption.Wood
                ElseIf optLamBack.Checked Then
                    .FinishedBack = MaterialOption.Laminate
                ElseIf optSteelBack.Checked Then
                    .FinishedBack = MaterialOption.Steel
                End If
            End If

            .FacingFront = chkFacing.Checked

            ' Laminate tops always pair with a steel edgeband and wood tops with a wood edgeband.
            ' If none of the four core buttons is checked, the unit is marked as having no top.
            If optLaminateStandardCore.Checked Then
                tempMaterial = BaseUnitTop.StorageTopMaterial.Laminate
                coreOption = BaseUnitTop.CoreOptions.Standard
                edgebandOption = BaseUnitTop.EdgebandOptions.Steel
                .hasStorageTop = True

            ElseIf optLaminateGreenCore.Checked Then
                tempMaterial = BaseUnitTop.StorageTopMaterial.Laminate
                coreOption = BaseUnitTop.CoreOptions.Green
                edgebandOption = BaseUnitTop.EdgebandOptions.Steel
                .hasStorageTop = True

            ElseIf optWoodStandardCore.Checked Then
                tempMaterial = BaseUnitTop.StorageTopMaterial.Wood
                coreOption = BaseUnitTop.CoreOptions.Standard
                edgebandOption = BaseUnitTop.EdgebandOptions.Wood
                .hasStorageTop = True

            ElseIf optWoodGreenCore.Checked Then
                tempMaterial = BaseUnitTop.StorageTopMaterial.Wood
                coreOption = BaseUnitTop.CoreOptions.Green
                edgebandOption = BaseUnitTop.EdgebandOptions.Wood
                .hasStorageTop = True

            Else
                tempMaterial = Nothing
                coreOption = Nothing
                edgebandOption = Nothing
                .hasStorageTop = False
            End If

            ' A new unit always takes a fresh slot from AvailableBaseTop. An existing unit reuses
            ' its StorageTopIndex when that is not negative and otherwise takes a fresh slot.
            If NewBaseUnit Then
                currentBaseTopIndex = AvailableBaseTop()
            Else
                If .StorageTopIndex >= 0 Then
                    currentBaseTopIndex = .StorageTopIndex
                Else
                    currentBaseTopIndex = AvailableBaseTop()
                End If
            End If

            ' The slot is written only when a top was chosen. With no top, currentBaseTopIndex is
            ' still updated, but cStorageTop is not touched.
            If .hasStorageTop Then
                cStorageTop(currentBaseTopIndex).Material = tempMaterial
                cStorageTop(currentBaseTopIndex).Core = coreOption
                cStorageTop(currentBaseTopIndex).Edgeband = edgebandOption
                cStorageTop(currentBaseTopIndex).FirstBaseIndex = currentBaseIndex
                ' The top width is copied from the unit's current BUWidth each time OK is
                ' processed, so the top follows width changes.
                cStorageTop(currentBaseTopIndex).TopWidth = .BUWidth
                ' The part number is refreshed for the slot in use, whether reused or just
                ' allocated.
                If currentBaseTopIndex >= 0 Then
                    cStorageTop(currentBaseTopIndex).Partnumber = mBaseUnit.StorageTopPartnumber(currentBaseTopIndex)
                End If
            End If

            Dim strBuwidth As String = .StrBUWidth


            If .BUWidth >= 240 Then

                strBuwidth = CInt(.StrBUWidth) / 2
            End If
            ' Each configuration reads the shelf count from its own combo box. Single-sided
            ' configurations reset the second shelf to 0 and an empty part number.
            If .BaseUnitConfigurationType = BaseUnitConfiguration.Single_Open Or
                .BaseUnitConfigurationType = BaseUnitConfiguration.Single_HingedDoor Or
                .BaseUnitConfigurationType = BaseUnitConfiguration.Single_HingedDoorDrawerCombination_DrawerHingedDoor Or
                .BaseUnitConfigurationType = BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor Or
                .BaseUnitConfigurationType = BaseUnitConfiguration.Double_DrawerCombinations_Open_Lateral Or
                .BaseUnitConfigurationType = BaseUnitConfiguration.Double_DrawerCombinations_LateralLateral_Open Or
                .BaseUnitConfigurationType = BaseUnitConfiguration.Double_DrawerCombinations_BoxLateral_Open Or
                .BaseUnitConfigurationType = BaseUnitConfiguration.Single_OpenStoragewithdrawer_BoxOpen Or
                .BaseUnitConfigurationType = BaseUnitConfiguration.Single_OpenStorageWithdrawer_OpenLateral Or
                .BaseUnitConfigurationType = BaseUnitConfiguration.Single_OpenStoragewithdrawer_OpenBoxLateral Or
                .BaseUnitConfigurationType = BaseUnitConfiguration.Double_OpenStoragewithdrawer_BoxOpen_Open Or
                .BaseUnitConfigurationType = BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenLateral_Open Or
                .BaseUnitConfigurationType = BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenBoxLateral_Open Then

                .AccessoryShelf1 = cboSingleOpenAndFunctional_1.Text
                ' IIf evaluates both arguments, so the part-number lookup runs even for a count of
                ' 0. Only a count above 0 keeps the returned part number; otherwise an empty
                ' string is stored.
                .AccessoryShelfPartNumber1 = IIf(.AccessoryShelf1 > 0, mBaseUnit.BaseAccessoryShelfPartnumber1(currentBaseIndex), "")
                .AccessoryShelf2 = 0
                .AccessoryShelfPartNumber2 = ""


            ElseIf .BaseUnitConfigurationType = BaseUnitConfiguration.Double_Open Then
                .AccessoryShelf1 = cboDoubleOpenAndOpen_1.Text
                .AccessoryShelfPartNumber1 = IIf(.AccessoryShelf1 > 0, mBaseUnit.BaseAccessoryShelfPartnumber1(currentBaseIndex), "")
                .AccessoryShelf2 = 0
                .AccessoryShelfPartNumber2 = ""

            ' These configurations take the open-side count as shelf 1 and the functional-side
            ' count as shelf 2.
            ElseIf .BaseUnitConfigurationType = BaseUnitConfiguration.Double_HingedDoor_Open Or
                .BaseUnitConfigurationType = BaseUnitConfiguration.Double_HingedDoorDrawerCombination_BoxHingedDoor_Open Or
                .BaseUnitConfigurationType = BaseUnitConfiguration.Double_HingedDoorOpenStorage_OpenHingedDoor_Open Then
                .AccessoryShelf1 = cboDoubleOpenAndFunctional_OpenSide_1.Text
                .AccessoryShelfPartNumber1 = IIf(.AccessoryShelf1 > 0, mBaseUnit.BaseAccessoryShelfPartnumber1(currentBaseIndex), "")
                .AccessoryShelf2 = cboDoubleOpenAndFunctional_FunctionalSide_2.Text
                .AccessoryShelfPartNumber2 = IIf(.AccessoryShelf2 > 0, mBaseUnit.BaseAccessoryShelfPartnumber2(currentBaseIndex), "")

            ElseIf .BaseUnitConfigurationType = BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_Open_HingedDoor Then
                .AccessoryShelf1 = cboTripleOpenCenter_1.Text
                .AccessoryShelfPartNumber1 = IIf(.AccessoryShelf1 > 0, mBaseUnit.BaseAccessoryShelfPartnumber1(currentBaseIndex), "")
                .AccessoryShelf2 = cboTripleHingedDoorWings.Text
                strBuwidth = CInt(strBuwidth) / 2
                .AccessoryShelfPartNumber2 = IIf(.AccessoryShelf2 > 0, mBaseUnit.BaseAccessoryShelfPartnumber2(currentBaseIndex), "")

            ElseIf .BaseUnitConfigurationType = BaseUnitConfiguration.Triple_HingedDoor_Open_HingedDoor_Open Or
                .BaseUnitConfigurationType = BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_Open_BoxHingedDoor_Open Then

                .AccessoryShelf1 = cboTriple_Funct_Center_1.Text
                .AccessoryShelfPartNumber1 = IIf(.AccessoryShelf1 > 0, mBaseUnit.BaseAccessoryShelfPartnumber1(currentBaseIndex), "")
                strBuwidth = CInt(strBuwidth) / 2
                .AccessoryShelf2 = cboTriple_OpenHindgedDoorWings_2.Text
                .AccessoryShelfPartNumber2 = IIf(.AccessoryShelf2 > 0, mBaseUnit.BaseAccessoryShelfPartnumber2(currentBaseIndex), "")

            ElseIf .BaseUnitConfigurationType = BaseUnitConfiguration.Triple_DrawerCombinations_Open_BoxLateral_Open Or
                .BaseUnitConfigurationType = BaseUnitConfiguration.Triple_DrawerCombinations_Open_Lateral_Open Or
                .BaseUnitConfigurationType = BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxLateral_HingedDoor Or
                .BaseUnitConfigurationType = BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_LateralFile_HingedDoor Then
                ' These configurations never have a first accessory shelf, so shelf 1 is cleared
                ' and only the wing count is kept.
                .AccessoryShelf1 = 0
                .AccessoryShelfPartNumber1 = ""
                strBuwidth = CInt(strBuwidth) / 2
                .AccessoryShelf2 = cboTriple_OpenHindgedDoorWings_2.Text
                .AccessoryShelfPartNumber2 = IIf(.AccessoryShelf2 > 0, mBaseUnit.BaseAccessoryShelfPartnumber2(currentBaseIndex), "")

            ElseIf .BaseUnitConfigurationType = BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxHingedDoor_HingedDoor Or
                    .BaseUnitConfigurationType = BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor Then
                .AccessoryShelf1 = cboTriple_Funct_Center_1.Text
                .AccessoryShelfPartNumber1 = IIf(.AccessoryShelf1 > 0, mBaseUnit.BaseAccessoryShelfPartnumber1(currentBaseIndex), "")
                strBuwidth = CInt(strBuwidth) / 2
                .AccessoryShelf2 = cboTriple_OpenHindgedDoorWings_2.Text
                .AccessoryShelfPartNumber2 = IIf(.AccessoryShelf2 > 0, mBaseUnit.BaseAccessoryShelfPartnumber2(currentBaseIndex), "")

            ' Configurations not named in any branch leave both accessory shelf values and part
            ' numbers unchanged.
            ElseIf .BaseUnitConfigurationType = BaseUnitConfiguration.Single_SlidingDoor Then


                ' For a width of 210 or less, shelf 1 comes from the DoorSide24_42 combo; wider
                ' units use the DoorSide48_72 combo. Shelf 2 comes from the open-side combo either
                ' way.
                If .BUWidth <= 210 Then
                    strBuwidth = CInt(strBuwidth) / 2
                    .AccessoryShelf1 = cboSingleSlidingDoor_DoorSide24_42_1.Text
                    .AccessoryShelfPartNumber1 = IIf(.AccessoryShelf1 > 0, mBaseUnit.BaseAccessoryShelfPartnumber1(currentBaseIndex), "")

                    .AccessoryShelf2 = cboSingleSlidingDoor_OpenSide_2.Text
                    .AccessoryShelfPartNumber2 = IIf(.AccessoryShelf2 > 0, mBaseUnit.BaseAccessoryShelfPartnumber2(currentBaseIndex), "")
                Else
                    .AccessoryShelf1 = cboSingleSlidingDoor_DoorSide48_72_1.Text
                    .AccessoryShelfPartNumber1 = IIf(.AccessoryShelf1 > 0, mBaseUnit.BaseAccessoryShelfPartnumber1(currentBaseIndex), "")
                    .AccessoryShelf2 = cboSingleSlidingDoor_OpenSide_2.Text
                    .AccessoryShelfPartNumber2 = IIf(.AccessoryShelf2 > 0, mBaseUnit.BaseAccessoryShelfPartnumber2(currentBaseIndex), "")
                End If

            ElseIf .BaseUnitConfigurationType = BaseUnitConfiguration.Double_SlidingDoor Then


                ' A center-proud double sliding door reuses the triple center and wing combos.
                ' Other sliding arrangements use the proud-side and inset-side combos.
                If .Sliding = SlidingDoorProud.Center Then
                    .AccessoryShelf1 = cboTriple_Funct_Center_1.Text
                    .AccessoryShelfPartNumber1 = IIf(.AccessoryShelf1 > 0, mBaseUnit.BaseAccessoryShelfPartnumber1(currentBaseIndex), "")

                    strBuwidth = CInt(strBuwidth) / 2
                    .AccessoryShelf2 = cboTriple_OpenHindgedDoorWings_2.Text
                    .AccessoryShelfPartNumber2 = IIf(.AccessoryShelf2 > 0, mBaseUnit.BaseAccessoryShelfPartnumber2(currentBaseIndex), "")


                Else
                    .AccessoryShelf1 = cboDoubleSlidingDoorProundSide_1.Text
                    .AccessoryShelfPartNumber1 = IIf(.AccessoryShelf1 > 0, mBaseUnit.BaseAccessoryShelfPartnumber1(currentBaseIndex), "")

                    .AccessoryShelf2 = cboDouble_SlidingDoor_InsetSide_2.Text
                    .AccessoryShelfPartNumber2 = IIf(.AccessoryShelf2 > 0, mBaseUnit.BaseAccessoryShelfPartnumber2(currentBaseIndex), "")
                End If

            End If
        End With
        ' typeChanged is set on every pass through OptionOK, whether or not any value actually
        ' differs.
        typeChanged = True
    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        ' oK is set before Close, so the closing events that Close raises already see True.
        oK = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only the transition to steel is handled. Unchecking steel leaves grpDoorPullOptions and the
    ''' SetPull state as the last steel selection set them.
    ''' </summary>
    Private Sub optSteelFront_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optSteelFront.CheckedChanged
        If optSteelFront.Checked Then
            Select Case cBase(currentBaseIndex).BaseUnitConfigurationType
                ' Drawer-bearing and open-storage-with-drawer configurations all get
                ' SetPull(False, False, True) and hide the door pull group.
                Case BaseUnitConfiguration.Single_OpenStoragewithdrawer_BoxOpen, _
                    BaseUnitConfiguration.Single_OpenStorageWithdrawer_OpenLateral, _
                    BaseUnitConfiguration.Single_OpenStoragewithdrawer_OpenBoxLateral

                    SetPull(False, False, True)
                    grpDoorPullOptions.Visible = False
                Case BaseUnitConfiguration.Double_OpenStoragewithdrawer_BoxOpen_Open, _
                BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenLateral_Open, _
                BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenBoxLateral_Open

                    SetPull(False, False, True)

                    grpDoorPullOptions.Visible = False
                Case BaseUnitConfiguration.Single_DrawerCombinations_Lateral, _
                    BaseUnitConfiguration.Single_DrawerCombinations_BoxLateral, _
                    BaseUnitConfiguration.Single_DrawerCombinations_LateralLateral

                    SetPull(False, False, True)
                    grpDoorPullOptions.Visible = False
                Case BaseUnitConfiguration.Double_DrawerCombinations_Open_Lateral, _
                    BaseUnitConfiguration.Double_DrawerCombinations_BoxLateral_Open, _
                    BaseUnitConfiguration.Double_DrawerCombinations_LateralLateral_Open

                    SetPull(False, False, True)
                    grpDoorPullOptions.Visible = False
                Case BaseUnitConfiguration.Triple_DrawerCombinations_Open_Lateral_Open, _
                      BaseUnitConfiguration.Triple_DrawerCombinations_Open_BoxLateral_Open
                    SetPull(False, False, True)
                    grpDoorPullOptions.Visible = False
                ' Hinged-door configurations without drawers get SetPull(False, True, False), also
                ' with the door pull group hidden.
                Case BaseUnitConfiguration.Single_HingedDoor, _
                    BaseUnitConfiguration.Double_HingedDoor_Open, _
                    BaseUnitConfiguration.Triple_HingedDoor_Open_HingedDoor_Open, _
                    BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_Open_HingedDoor, _
                    BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor
                    SetPull(False, True, False)
                    grpDoorPullOptions.Visible = False
                Case BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor, _
                    BaseUnitConfiguration.Double_HingedDoorOpenStorage_OpenHingedDoor_Open
                    SetPull(False, True, False)
                    grpDoorPullOptions.Visible = False
                ' Only hinged-door and drawer combinations show grpDoorPullOptions. That
                ' visibility adds the group's height to the form size computed in Load.
                Case BaseUnitConfiguration.Single_HingedDoorDrawerCombination_DrawerHingedDoor, _
                    BaseUnitConfiguration.Double_HingedDoorDrawerCombination_BoxHingedDoor_Open, _
                    BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_LateralFile_HingedDoor, _
                    BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_Open_BoxHingedDoor_Open, _
                    BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxHingedDoor_HingedDoor, _
                    BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxLateral_HingedDoor
                    SetPull(False, False, True)
                    grpDoorPullOptions.Visible = True
                ' Every remaining configuration, including the open and sliding-door types, gets
                ' SetPull(True, False, False).
                Case Else
                    SetPull(True, False, False)
                    grpDoorPullOptions.Visible = False
            End Select

        End If
    End Sub
End Class
