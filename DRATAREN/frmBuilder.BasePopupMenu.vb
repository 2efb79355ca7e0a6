' Drives the right-click menu for a selected base unit and the property grid that edits it and the
' parts stacked on it. When the menu opens, mnuPopupBase_Opened rebuilds the list of
' configurations allowed for the base's height and width and sets each combo's text. It also turns
' items on or off from the base's back, top, stanchion kit, overhead and planning model. The click
' handlers then remove the overhead, the top stanchion kit, its hutch shelf, everything above the
' base, or the base itself, and they act on the same currentBaseIndex the opening handler
' inspected. The grid handlers read the form-wide current base, stanchion, hutch shelf and
' overhead indices to refresh part-number labels, check option completeness, and load catalog
' options and pictures.
Imports PBComm
Imports System.Drawing.Printing
Imports C1.Win.C1Command
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region "PopUp Base Menu Opened"
    ''' <summary>
    ''' Runs each time the base popup opens, so every item reflects the base at currentBaseIndex at
    ''' that moment. When the index is negative nothing is touched, and the items keep whatever
    ''' state the previous opening left them in.
    ''' </summary>
    Private Sub mnuPopupBase_Opened(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPopupBase.Opened
        'Use to determine if certain options are allow based on conditions present 
        If currentBaseIndex >= 0 Then
            ' sBase and cBase(currentBaseIndex) both read the entry at currentBaseIndex, and the
            ' code below uses them interchangeably.
            Dim sBase As BaseUnit = cBase(currentBaseIndex)

            'BAse Options
            'Get available configuration type base on work surface width.
            mnuBaseCboChangeBaseType.Items.Clear()
            ' The offered configurations depend on height first and then on width. The list is
            ' cleared before the Select, so a height or width not handled here leaves the combo
            ' empty rather than showing stale entries.
            Select Case cBase(currentBaseIndex).BUHeight
                ' One-high bases offer five single-width choices at 24, 30 and 36. At 42 they
                ' offer four, because the lateral drawer combination is dropped. At 48, 60 and 72
                ' they switch to eleven double- and triple-section choices.
                Case cStorage.BaseUnitHeight.One_High
                    ' The width is matched as text, so only the exact strings "24", "30", "36",
                    ' "42", "48", "60" and "72" select a list; any other text adds nothing.
                    Select Case cBase(currentBaseIndex).StrBUWidth
                        Case "24" : mnuBaseCboChangeBaseType.Items.AddRange(New Object() {mBaseUnit.Open_Single, mBaseUnit.Drawer_Combinations_Lateral_Single, mBaseUnit.Hinged_Door_Single, mBaseUnit.Sliding_Door_Single, mBaseUnit.Sliding_Door_Double})
                        Case "30" : mnuBaseCboChangeBaseType.Items.AddRange(New Object() {mBaseUnit.Open_Single, mBaseUnit.Drawer_Combinations_Lateral_Single, mBaseUnit.Hinged_Door_Single, mBaseUnit.Sliding_Door_Single, mBaseUnit.Sliding_Door_Double})
                        Case "36" : mnuBaseCboChangeBaseType.Items.AddRange(New Object() {mBaseUnit.Open_Single, mBaseUnit.Drawer_Combinations_Lateral_Single, mBaseUnit.Hinged_Door_Single, mBaseUnit.Sliding_Door_Single, mBaseUnit.Sliding_Door_Double})
                        ' A 42-wide one-high base omits Drawer_Combinations_Lateral_Single but
                        ' keeps open, hinged and both sliding door choices.
                        Case "42" : mnuBaseCboChangeBaseType.Items.AddRange(New Object() {mBaseUnit.Open_Single, mBaseUnit.Hinged_Door_Single, mBaseUnit.Sliding_Door_Single, mBaseUnit.Sliding_Door_Double})
                        ' The lists for 48, 60 and 72 are identical. Each still includes
                        ' Sliding_Door_Single next to the double and triple sliding doors.
                        Case "48" : mnuBaseCboChangeBaseType.Items.AddRange(New Object() {mBaseUnit.Open_Double, mBaseUnit.Drawer_Combinations_Lateral_Double, mBaseUnit.Drawer_Combinations_Open_Lateral_Open_Triple, _
                                    mBaseUnit.Hinged_Door_Double, mBaseUnit.Hinged_Door_Open_HingedDoor_Open_Triple, mBaseUnit.Hinged_Door_HingedDoor_Open_HingedDoor_Triple, _
                                    mBaseUnit.Hinged_Door_HingedDoor_HingedDoor_HingedDoor_Triple, mBaseUnit.Hinged_Door_Drawer_Combination_HingedDoor_LateralFile_HingedDoor_Triple, _
                                    mBaseUnit.Sliding_Door_Single, mBaseUnit.Sliding_Door_Double, mBaseUnit.Sliding_Door_Triple})
                        Case "60" : mnuBaseCboChangeBaseType.Items.AddRange(New Object() {mBaseUnit.Open_Double, mBaseUnit.Drawer_Combinations_Lateral_Double, mBaseUnit.Drawer_Combinations_Open_Lateral_Open_Triple, _
                                    mBaseUnit.Hinged_Door_Double, mBaseUnit.Hinged_Door_Open_HingedDoor_Open_Triple, mBaseUnit.Hinged_Door_HingedDoor_Open_HingedDoor_Triple, _
                                    mBaseUnit.Hinged_Door_HingedDoor_HingedDoor_HingedDoor_Triple, mBaseUnit.Hinged_Door_Drawer_Combination_HingedDoor_LateralFile_HingedDoor_Triple, _
                                    mBaseUnit.Sliding_Door_Single, mBaseUnit.Sliding_Door_Double, mBaseUnit.Sliding_Door_Triple})
                        Case "72" : mnuBaseCboChangeBaseType.Items.AddRange(New Object() {mBaseUnit.Open_Double, mBaseUnit.Drawer_Combinations_Lateral_Double, mBaseUnit.Drawer_Combinations_Open_Lateral_Open_Triple, _
                                    mBaseUnit.Hinged_Door_Double, mBaseUnit.Hinged_Door_Open_HingedDoor_Open_Triple, mBaseUnit.Hinged_Door_HingedDoor_Open_HingedDoor_Triple, _
                                    mBaseUnit.Hinged_Door_HingedDoor_HingedDoor_HingedDoor_Triple, mBaseUnit.Hinged_Door_Drawer_Combination_HingedDoor_LateralFile_HingedDoor_Triple, _
                                    mBaseUnit.Sliding_Door_Single, mBaseUnit.Sliding_Door_Double, mBaseUnit.Sliding_Door_Triple})
                    End Select
                ' One-and-a-half-high bases offer ten single choices at 24 to 36 and five at 42.
                ' At 48 to 72 they offer seventeen double and triple choices, including the
                ' box-drawer hinged door triples.
                Case cStorage.BaseUnitHeight.One_One_Half_High
                    Select Case cBase(currentBaseIndex).StrBUWidth
                        Case "24" : mnuBaseCboChangeBaseType.Items.AddRange(New Object() {mBaseUnit.Open_Single, mBaseUnit.Open_Storage_with_a_Drawer_Single, _
                                    mBaseUnit.OpenStoragewithdrawer_BoxOpen_Single, mBaseUnit.OpenStorageWithdrawer_OpenLateral_Single, _
                                    mBaseUnit.Drawer_Combinations_BoxLateral_Single, mBaseUnit.Hinged_Door_Single, _
                                    mBaseUnit.Hinged_Door_Open_Storage_Unit_Single, mBaseUnit.Hinged_Door_Drawer_Combination_Single, _
                                    mBaseUnit.Sliding_Door_Single, mBaseUnit.Sliding_Door_Double})
                        Case "30" : mnuBaseCboChangeBaseType.Items.AddRange(New Object() {mBaseUnit.Open_Single, mBaseUnit.Open_Storage_with_a_Drawer_Single, _
                                    mBaseUnit.OpenStoragewithdrawer_BoxOpen_Single, mBaseUnit.OpenStorageWithdrawer_OpenLateral_Single, _
                                    mBaseUnit.Drawer_Combinations_BoxLateral_Single, mBaseUnit.Hinged_Door_Single, _
                                    mBaseUnit.Hinged_Door_Open_Storage_Unit_Single, mBaseUnit.Hinged_Door_Drawer_Combination_Single, _
                                    mBaseUnit.Sliding_Door_Single, mBaseUnit.Sliding_Door_Double})
                        Case "36" : mnuBaseCboChangeBaseType.Items.AddRange(New Object() {mBaseUnit.Open_Single, mBaseUnit.Open_Storage_with_a_Drawer_Single, _
                                    mBaseUnit.OpenStoragewithdrawer_BoxOpen_Single, mBaseUnit.OpenStorageWithdrawer_OpenLateral_Single, _
                                    mBaseUnit.Drawer_Combinations_BoxLateral_Single, mBaseUnit.Hinged_Door_Single, _
                                    mBaseUnit.Hinged_Door_Open_Storage_Unit_Single, mBaseUnit.Hinged_Door_Drawer_Combination_Single, _
                                    mBaseUnit.Sliding_Door_Single, mBaseUnit.Sliding_Door_Double})
                        ' At 42 the drawer configurations are dropped, leaving open, hinged,
                        ' hinged-with-open-storage and the two sliding door choices.
                        Case "42" : mnuBaseCboChangeBaseType.Items.AddRange(New Object() {mBaseUnit.Open_Single, mBaseUnit.Hinged_Door_Single, _
                                    mBaseUnit.Hinged_Door_Open_Storage_Unit_Single, mBaseUnit.Sliding_Door_Single, _
                                    mBaseUnit.Sliding_Door_Double})
                        ' The 48, 60 and 72 lists for this height are the same seventeen entries
                        ' in the same order.
                        Case "48" : mnuBaseCboChangeBaseType.Items.AddRange(New Object() {mBaseUnit.Open_Double, _
                                    mBaseUnit.Open_Storage_with_a_drawer_BoxOpen_Double, _
                                    mBaseUnit.Open_Storage_with_a_drawer_OpenLateral_Double, _
                                    mBaseUnit.Drawer_Combinations_BoxLateral_Double, _
                                    mBaseUnit.Drawer_Combinations_Open_BoxLateral_Open_Triple, _
                                    mBaseUnit.Hinged_Door_Double, _
                                    mBaseUnit.Hinged_Door_Open_HingedDoor_Open_Triple, _
                                    mBaseUnit.Hinged_Door_HingedDoor_Open_HingedDoor_Triple, _
                                    mBaseUnit.Hinged_Door_HingedDoor_HingedDoor_HingedDoor_Triple, _
                                    mBaseUnit.Hinged_Door_Open_Storage_Unit_12_Double, _
                                    mBaseUnit.Hinged_Door_Drawer_Combination_Double, _
                                     mBaseUnit.Hinged_Door_Drawer_Combination_Open_BoxHingedDoor_Open_Triple, _
                                    mBaseUnit.Hinged_Door_Drawer_Combination_HingedDoor_BoxHingedDoor_HingedDoor_Triple, _
                                    mBaseUnit.Hinged_Door_Drawer_Combination_HingedDoor_BoxLateral_HingedDoor_Triple, _
                                    mBaseUnit.Sliding_Door_Single, _
                                    mBaseUnit.Sliding_Door_Double, _
                                    mBaseUnit.Sliding_Door_Triple})
                        Case "60" : mnuBaseCboChangeBaseType.Items.AddRange(New Object() {mBaseUnit.Open_Double, _
                                    mBaseUnit.Open_Storage_with_a_drawer_BoxOpen_Double, _
                                    mBaseUnit.Open_Storage_with_a_drawer_OpenLateral_Double, _
                                    mBaseUnit.Drawer_Combinations_BoxLateral_Double, _
                                    mBaseUnit.Drawer_Combinations_Open_BoxLateral_Open_Triple, _
                                    mBaseUnit.Hinged_Door_Double, _
                                    mBaseUnit.Hinged_Door_Open_HingedDoor_Open_Triple, _
                                    mBaseUnit.Hinged_Door_HingedDoor_Open_HingedDoor_Triple, _
                                    mBaseUnit.Hinged_Door_HingedDoor_HingedDoor_HingedDoor_Triple, _
                                    mBaseUnit.Hinged_Door_Open_Storage_Unit_12_Double, _
                                    mBaseUnit.Hinged_Door_Drawer_Combination_Double, _
                                     mBaseUnit.Hinged_Door_Drawer_Combination_Open_BoxHingedDoor_Open_Triple, _
                                    mBaseUnit.Hinged_Door_Drawer_Combination_HingedDoor_BoxHingedDoor_HingedDoor_Triple, _
                                    mBaseUnit.Hinged_Door_Drawer_Combination_HingedDoor_BoxLateral_HingedDoor_Triple, _
                                    mBaseUnit.Sliding_Door_Single, _
                                    mBaseUnit.Sliding_Door_Double, _
                                    mBaseUnit.Sliding_Door_Triple})
                        Case "72" : mnuBaseCboChangeBaseType.Items.AddRange(New Object() {mBaseUnit.Open_Double, _
                                    mBaseUnit.Open_Storage_with_a_drawer_BoxOpen_Double, _
                                    mBaseUnit.Open_Storage_with_a_drawer_OpenLateral_Double, _
                                    mBaseUnit.Drawer_Combinations_BoxLateral_Double, _
                                    mBaseUnit.Drawer_Combinations_Open_BoxLateral_Open_Triple, _
                                    mBaseUnit.Hinged_Door_Double, _
                                    mBaseUnit.Hinged_Door_Open_HingedDoor_Open_Triple, _
                                    mBaseUnit.Hinged_Door_HingedDoor_Open_HingedDoor_Triple, _
                                    mBaseUnit.Hinged_Door_HingedDoor_HingedDoor_HingedDoor_Triple, _
                                    mBaseUnit.Hinged_Door_Open_Storage_Unit_12_Double, _
                                    mBaseUnit.Hinged_Door_Drawer_Combination_Double, _
                                     mBaseUnit.Hinged_Door_Drawer_Combination_Open_BoxHingedDoor_Open_Triple, _
                                    mBaseUnit.Hinged_Door_Drawer_Combination_HingedDoor_BoxHingedDoor_HingedDoor_Triple, _
                                    mBaseUnit.Hinged_Door_Drawer_Combination_HingedDoor_BoxLateral_HingedDoor_Triple, _
                                    mBaseUnit.Sliding_Door_Single, _
                                    mBaseUnit.Sliding_Door_Double, _
                                    mBaseUnit.Sliding_Door_Triple})
                    End Select
                ' Two-high bases offer ten single choices at 24 to 36 and five at 42. At 48 to 72
                ' they offer eleven double choices, with no triple configuration and no
                ' Sliding_Door_Triple.
                Case cStorage.BaseUnitHeight.Two_High
                    Select Case cBase(currentBaseIndex).StrBUWidth
                        Case "24" : mnuBaseCboChangeBaseType.Items.AddRange(New Object() {mBaseUnit.Open_Single, _
                                                mBaseUnit.OpenStoragewithdrawer_BoxOpen_Single, _
                                                mBaseUnit.OpenStorageWithdrawer_OpenLateral_Single, _
                                                mBaseUnit.OpenStoragewithdrawer_OpenBoxLateral_Single, _
                                                mBaseUnit.Drawer_Combinations_LateralLateral_Single, _
                                                mBaseUnit.Hinged_Door_Single, _
                                                mBaseUnit.Hinged_Door_Open_Storage_Unit_Single, _
                                                mBaseUnit.Hinged_Door_Drawer_Combination_Single, _
                                                mBaseUnit.Sliding_Door_Single, _
                                                mBaseUnit.Sliding_Door_Double})
                        Case "30" : mnuBaseCboChangeBaseType.Items.AddRange(New Object() {mBaseUnit.Open_Single, _
                                                mBaseUnit.OpenStoragewithdrawer_BoxOpen_Single, _
                                                mBaseUnit.OpenStorageWithdrawer_OpenLateral_Single, _
                                                mBaseUnit.OpenStoragewithdrawer_OpenBoxLateral_Single, _
                                                mBaseUnit.Drawer_Combinations_LateralLateral_Single, _
                                                mBaseUnit.Hinged_Door_Single, _
                                                mBaseUnit.Hinged_Door_Open_Storage_Unit_Single, _
                                                mBaseUnit.Hinged_Door_Drawer_Combination_Single, _
                                                mBaseUnit.Sliding_Door_Single, _
                                                mBaseUnit.Sliding_Door_Double})

                        Case "36" : mnuBaseCboChangeBaseType.Items.AddRange(New Object() {mBaseUnit.Open_Single, _
                                                mBaseUnit.OpenStoragewithdrawer_BoxOpen_Single, _
                                                mBaseUnit.OpenStorageWithdrawer_OpenLateral_Single, _
                                                 mBaseUnit.OpenStoragewithdrawer_OpenBoxLateral_Single, _
                                                mBaseUnit.Drawer_Combinations_LateralLateral_Single, _
                                                mBaseUnit.Hinged_Door_Single, _
                                                mBaseUnit.Hinged_Door_Open_Storage_Unit_Single, _
                                                 mBaseUnit.Hinged_Door_Drawer_Combination_Single, _
                                                 mBaseUnit.Sliding_Door_Single, _
                                                mBaseUnit.Sliding_Door_Double})

                        Case "42" : mnuBaseCboChangeBaseType.Items.AddRange(New Object() {mBaseUnit.Open_Single, _
                                                mBaseUnit.Hinged_Door_Single, _
                                                mBaseUnit.Hinged_Door_Open_Storage_Unit_Single, _
                                                mBaseUnit.Sliding_Door_Single, _
                                                mBaseUnit.Sliding_Door_Double})
                        ' This height adds both the 12 and 18 open-storage hinged door doubles.
                        ' The 60 and 72 cases repeat the 48 list exactly.
                        Case "48" : mnuBaseCboChangeBaseType.Items.AddRange(New Object() {mBaseUnit.Open_Double, _
                                                mBaseUnit.Open_Storage_with_a_drawer_BoxOpen_Double, _
                                                mBaseUnit.Open_Storage_with_a_drawer_OpenLateral_Double, _
                                                mBaseUnit.Open_Storage_with_a_drawer_OpenBoxLateral_Double, _
                                                mBaseUnit.Drawer_Combinations_LateralLateral_Double, _
                                                mBaseUnit.Hinged_Door_Double, _
                                                mBaseUnit.Hinged_Door_Open_Storage_Unit_12_Double, _
                                                mBaseUnit.Hinged_Door_Open_Storage_Unit_18_Double, _
                                                mBaseUnit.Hinged_Door_Drawer_Combination_Double, _
                                                mBaseUnit.Sliding_Door_Single, _
                                                mBaseUnit.Sliding_Door_Double})

                        Case "60" : mnuBaseCboChangeBaseType.Items.AddRange(New Object() {mBaseUnit.Open_Double, _
                                               mBaseUnit.Open_Storage_with_a_drawer_BoxOpen_Double, _
                                               mBaseUnit.Open_Storage_with_a_drawer_OpenLateral_Double, _
                                               mBaseUnit.Open_Storage_with_a_drawer_OpenBoxLateral_Double, _
                                               mBaseUnit.Drawer_Combinations_LateralLateral_Double, _
                                               mBaseUnit.Hinged_Door_Double, _
                                               mBaseUnit.Hinged_Door_Open_Storage_Unit_12_Double, _
                                               mBaseUnit.Hinged_Door_Open_Storage_Unit_18_Double, _
                                               mBaseUnit.Hinged_Door_Drawer_Combination_Double, _
                                                mBaseUnit.Sliding_Door_Single, _
                                               mBaseUnit.Sliding_Door_Double})
                        Case "72" : mnuBaseCboChangeBaseType.Items.AddRange(New Object() {mBaseUnit.Open_Double, _
                                                mBaseUnit.Open_Storage_with_a_drawer_BoxOpen_Double, _
                                                mBaseUnit.Open_Storage_with_a_drawer_OpenLateral_Double, _
                                                mBaseUnit.Open_Storage_with_a_drawer_OpenBoxLateral_Double, _
                                                mBaseUnit.Drawer_Combinations_LateralLateral_Double, _
                                                mBaseUnit.Hinged_Door_Double, _
                                                mBaseUnit.Hinged_Door_Open_Storage_Unit_12_Double, _
                                                mBaseUnit.Hinged_Door_Open_Storage_Unit_18_Double, _
                                                mBaseUnit.Hinged_Door_Drawer_Combination_Double, _
                                                mBaseUnit.Sliding_Door_Single, _
                                                mBaseUnit.Sliding_Door_Double})
                    End Select
            End Select
            'Set default value for cbo: change base type
            ' Set on the box itself, as are the back, top and height boxes below: under Mono the
            ' menu item's own Text raises TextChanged once more while the box still shows the old
            ' text, which would clear the shelves or remove the top.
            mnuBaseCboChangeBaseType.ComboBox.Text = mBaseUnit.BaseUnitText((cBase(currentBaseIndex).BaseUnitConfigurationType), True, sBase.DoorHeight)


            ' In the in-line model only the last base can be deleted, and only if it has no
            ' stanchion kit. For example, with baseCount 4 only index 3 qualifies.
            If AppPlanningModel = cStorage.PlanningModel.InLine Then
                'Delete base unit
                If currentBaseIndex = baseCount - 1 Then
                    If sBase.hasStanchionKit Then
                        mnuDeleteBaseUnit.Enabled = False
                    Else
                        mnuDeleteBaseUnit.Enabled = True
                    End If
                Else
                    mnuDeleteBaseUnit.Enabled = False
                End If
                'Get value for Facing front option
                mnuFacingFront.Checked = sBase.FacingFront
                ' Facing front is offered only in the in-line model. The check mark mirrors the
                ' base's FacingFront value.
                mnuFacingFront.Enabled = True
            Else
                'Delete base unit
                If workingOnLocation = cStorage.StorageLocations.SideOne Then
                    ' On side one, deletion is possible only while StorageSideTwoLastIndex is zero
                    ' or less. Even then, only the base at StorageSideOneLastIndex without a
                    ' stanchion kit qualifies.
                    If StorageSideTwoLastIndex <= 0 Then
                        If currentBaseIndex = StorageSideOneLastIndex Then
                            If sBase.hasStanchionKit Then
                                mnuDeleteBaseUnit.Enabled = False
                            Else
                                mnuDeleteBaseUnit.Enabled = True
                            End If
                        Else
                            mnuDeleteBaseUnit.Enabled = False
                        End If
                    Else
                        mnuDeleteBaseUnit.Enabled = False
                    End If

                ElseIf workingOnLocation = cStorage.StorageLocations.SideTwo Then
                    ' On side two, only the base at StorageSideTwoLastIndex without a stanchion
                    ' kit can be deleted. If workingOnLocation is neither side, mnuDeleteBaseUnit
                    ' keeps its previous state.
                    If currentBaseIndex = StorageSideTwoLastIndex Then
                        If sBase.hasStanchionKit Then
                            mnuDeleteBaseUnit.Enabled = False
                        Else
                            mnuDeleteBaseUnit.Enabled = True
                        End If
                    Else
                        mnuDeleteBaseUnit.Enabled = False
                    End If
                End If
                ' Outside the in-line model, facing front is cleared and locked, whatever the
                ' base's own FacingFront holds.
                mnuFacingFront.Checked = False
                mnuFacingFront.Enabled = False
            End If

            'Change back
            If sBase.HasFinishedBack Then
                ' Change back is usable only when a finished back exists. The same test picks the
                ' back combo text further down.
                mnuChangeBack.Enabled = True
            Else
                mnuChangeBack.Enabled = False
            End If

            'Base unit orientaition
            If sBase.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Single_SlidingDoor Then
                ' A single sliding door base can always be reoriented. The Double_SlidingDoor test
                ' comes before the width test, so a double sliding door with a center proud stays
                ' locked even when it is double width.
                mnuBaseUnitOrientation.Enabled = True
            ElseIf sBase.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Double_SlidingDoor Then
                If sBase.Sliding = cStorage.SlidingDoorProud.Center Then
                    mnuBaseUnitOrientation.Enabled = False
                Else
                    mnuBaseUnitOrientation.Enabled = True
                End If
            ElseIf sBase.WidthType = cStorage.StorageWidthType.SW_Double Then
                ' Other double-width bases can be reoriented; every remaining case disables the
                ' item.
                mnuBaseUnitOrientation.Enabled = True
            Else
                mnuBaseUnitOrientation.Enabled = False
            End If
            'Set values for Change back 
            If sBase.HasFinishedBack Then
                ' The back combo shows the FinishedBack value's name, or "No Back" when there is
                ' none.
                mnuCboChangeBack.ComboBox.Text = sBase.FinishedBack.ToString
            Else
                mnuCboChangeBack.ComboBox.Text = "No Back"
            End If
            'Set value for Change storage top
            If sBase.hasStorageTop Then
                ' The top text is built from material and core. Any core other than Standard shows
                ' as Green Core, and a material other than Laminate or Wood leaves the combo text
                ' as it was.
                Select Case cStorageTop(sBase.StorageTopIndex).Material
                    Case BaseUnitTop.StorageTopMaterial.Laminate
                        If cStorageTop(sBase.StorageTopIndex).Core = BaseUnitTop.CoreOptions.Standard Then
                            mnuCboChangeStorageTop.ComboBox.Text = "Laminate, Edgeband, Standard Core"
                        Else
                            mnuCboChangeStorageTop.ComboBox.Text = "Laminate, Edgeband, Green Core"
                        End If
                    Case BaseUnitTop.StorageTopMaterial.Wood
                        If cStorageTop(sBase.StorageTopIndex).Core = BaseUnitTop.CoreOptions.Standard Then
                            mnuCboChangeStorageTop.ComboBox.Text = "Veneer, Wood Edgeband, Standard Core"
                        Else
                            mnuCboChangeStorageTop.ComboBox.Text = "Veneer, Wood Edgeband, Green Core"
                        End If

                End Select

                ' With a storage top, height can change only when the top's Span is 0 and the base
                ' has no stanchion kit.
                If cStorageTop(sBase.StorageTopIndex).Span = 0 Then
                    If sBase.hasStanchionKit = False Then
                        mnuChangeBaseHigh.Enabled = True
                    Else
                        mnuChangeBaseHigh.Enabled = False
                    End If
                Else
                    mnuChangeBaseHigh.Enabled = False
                End If
            Else
                mnuCboChangeStorageTop.ComboBox.Text = "No Top"
                ' Without a storage top, height change is enabled even if a stanchion kit is
                ' present.
                mnuChangeBaseHigh.Enabled = True
            End If


            'Storage top 
            If sBase.hasStanchionKit Then
                ' Any base with a stanchion kit can have everything above it removed. While an
                ' overhead exists, only the overhead can be removed singly, so it must go before
                ' the stanchion or hutch shelf.
                mnuRemoveAllTop.Enabled = True
                If sBase.hasOverhead Then
                    mnuPopupBaseRemoveStanchion.Enabled = False
                    mnuPopupBaseRemoveHutchshelf.Enabled = False
                    mnuPopupBaseRemoveOverhead.Enabled = True
                Else
                    mnuPopupBaseRemoveStanchion.Enabled = True
                    Dim iTopStanchionIndex As Integer
                    ' TopStanchion returns the index of the uppermost stanchion kit on the base.
                    ' It is checked for being non-negative before cStanchionKit is indexed.
                    iTopStanchionIndex = TopStanchion(currentBaseIndex)
                    If iTopStanchionIndex >= 0 AndAlso cStanchionKit(iTopStanchionIndex).hasHutchShelf Then
                        mnuPopupBaseRemoveHutchshelf.Enabled = True
                    Else
                        mnuPopupBaseRemoveHutchshelf.Enabled = False
                    End If

                    mnuPopupBaseRemoveOverhead.Enabled = False

                End If
            Else
                mnuRemoveAllTop.Enabled = False
                mnuPopupBaseRemoveStanchion.Enabled = False
                mnuPopupBaseRemoveHutchshelf.Enabled = False
                mnuPopupBaseRemoveOverhead.Enabled = False
            End If
            'Storage top height change
            If mnuChangeBaseHigh.Enabled Then
                ' This block depends on mnuChangeBaseHigh having been set above. The height combo
                ' is filled and enabled only when a height change is allowed.
                mnuCboChangeHeight.ComboBox.Text = mBaseUnit.ConvertBaseunitHeight_BH_str(sBase.BUHeight)
                mnuCboChangeHeight.Enabled = True
            Else
                mnuCboChangeHeight.Enabled = False
            End If
            ' Clears only the local reference; the entry in cBase is unaffected.
            sBase = Nothing
        End If
    End Sub
#End Region

#Region "PopUPMenuOpened:  Click Remove Overhead"
    ''' <summary>
    ''' Removes the overhead recorded on the selected base through ClearOverhead. The status message
    ''' appears only when the base had an overhead.
    ''' </summary>
    Private Sub mnuPopupBaseRemoveOverhead_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPopupBaseRemoveOverhead.Click
        If currentBaseIndex >= 0 Then
            If cBase(currentBaseIndex).hasOverhead Then
                ClearOverhead(cBase(currentBaseIndex).OverheadIndex)
                Status_Text_Icon("The overhead has been removed from the selected storage", Nothing)
            End If
        End If
    End Sub

#End Region

#Region "PopUpMenu Opened:  Remove Stanchion kit"
    ''' <summary>
    ''' Removes the uppermost stanchion kit of the selected base, together with its hutch shelf. The
    ''' popup offers this only when the base has no overhead.
    ''' </summary>
    Private Sub mnuPopupBaseRemoveStanchion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPopupBaseRemoveStanchion.Click
        If currentBaseIndex >= 0 Then
            If cBase(currentBaseIndex).hasStanchionKit Then
                'Top stanchion kit will be removed even if the selected base unit is not a top base unit
                Dim iTopStanchionIndex As Integer
                iTopStanchionIndex = TopStanchion(currentBaseIndex)  'This statement will look for the upper most stanchion kit
                ' The hutch shelf is cleared first, so the kit's HutchShelfIndex is read before
                ' ClearStanchionKits runs on that kit.
                If cStanchionKit(iTopStanchionIndex).hasHutchShelf Then ClearHutchShelf(cStanchionKit(iTopStanchionIndex).HutchShelfIndex)
                ClearStanchionKits(iTopStanchionIndex)
                Status_Text_Icon("The top stanchion kit has been removed from the selected storage", Nothing)
            End If
        End If
    End Sub

#End Region

#Region "PopUpMenu Opened:  Remove Hutchshelf"
    ''' <summary>
    ''' Removes only the hutch shelf of the uppermost stanchion kit; the kit itself stays. Nothing
    ''' happens if that kit has no hutch shelf.
    ''' </summary>
    Private Sub mnuPopupBaseRemoveHutchshelf_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPopupBaseRemoveHutchshelf.Click
        If currentBaseIndex >= 0 Then
            If cBase(currentBaseIndex).hasStanchionKit Then
                Dim stanchionIndex As Integer
                stanchionIndex = TopStanchion(currentBaseIndex)
                If cStanchionKit(stanchionIndex).hasHutchShelf Then
                    Dim hutchshelfIndex As Integer
                    hutchshelfIndex = cStanchionKit(stanchionIndex).HutchShelfIndex
                    ClearHutchShelf(hutchshelfIndex)
                    Status_Text_Icon("The hutch shelf has been removed from the selected storage", Nothing)

                End If
            End If
        End If
    End Sub

#End Region

#Region "PopMenuOpened: Click Remove all top (Stanchion kit and overhead)"
    ''' <summary>
    ''' Removes the overhead and then every placed stanchion kit on the selected base, clearing each
    ''' kit's hutch shelf before its kit. The storage top and the base are left in place.
    ''' </summary>
    Private Sub mnuRemoveAllTop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRemoveAllTop.Click
        If currentBaseIndex >= 0 Then
            Dim sBaseUnit As BaseUnit = cBase(currentBaseIndex)
            Dim iSKCount As Integer
            Dim index As Integer
            If sBaseUnit.hasStanchionKit Then
                ' The overhead is cleared before any stanchion kit, matching the popup rule that
                ' an overhead blocks single stanchion removal.
                If sBaseUnit.hasOverhead Then ClearOverhead(sBaseUnit.OverheadIndex)
                iSKCount = sBaseUnit.baseStanchionKitsCount
                ' Walks the kit slots from iSKCount down to 0. For example, a count of 2 checks
                ' slots 2, 1 and 0.
                For index = iSKCount To 0 Step -1
                    ' Slots holding a negative index are skipped, and so are kits whose Placed
                    ' flag is False.
                    If sBaseUnit.StanchionKitsIndex(index) >= 0 Then
                        If cStanchionKit(sBaseUnit.StanchionKitsIndex(index)).Placed Then
                            If cStanchionKit(sBaseUnit.StanchionKitsIndex(index)).hasHutchShelf Then _
                            ClearHutchShelf(cStanchionKit(sBaseUnit.StanchionKitsIndex(index)).HutchShelfIndex)
                            ClearStanchionKits(sBaseUnit.StanchionKitsIndex(index))
                        End If
                    End If

                Next
            End If
            sBaseUnit = Nothing
        End If

    End Sub
#End Region

#Region "PopUPMenu Opened: Click Delete base"

    ''' <summary>
    ''' Deletes the selected base after first clearing its storage top, while sBase can still supply
    ''' StorageTopIndex. Attachments are then re-evaluated, the base's width is taken off
    ''' TrueLength, and the label and room panel are refreshed. The popup enables this item only for
    ''' the last base on the line or side.
    ''' </summary>
    Private Sub mnuDeleteBaseUnit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDeleteBaseUnit.Click
        If currentBaseIndex >= 0 Then
            Dim sBase As BaseUnit = cBase(currentBaseIndex)
            If sBase.hasStorageTop Then ClearStorageTop(sBase.StorageTopIndex)
            ClearBaseUnit(currentBaseIndex)
            CheckBaseUnitAttachment(False)
            ' currentSelectedBaseWidth must be the width of the base just deleted. For example, a
            ' TrueLength of 120 with a 36 width leaves 84.
            TrueLength -= currentSelectedBaseWidth
            SetTrueLengthLabel()
            sBase = Nothing
            ' Refresh forces the room panel to repaint immediately, so the removed base disappears
            ' at once.
            pnlRoom.Refresh()
        End If

    End Sub
#End Region

#Region "Base properties "
    ''' <summary>
    ''' Opens the property window for the selected base, passing currentBaseIndex in the base
    ''' position and -1 in the stanchion and overhead positions.
    ''' </summary>
    Private Sub mnuBaseProperties_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuBaseProperties.Click
        ShowPropertyWindow(lowerStoragePropetyText, currentBaseIndex, -1, -1, True)
    End Sub
#End Region

#Region "Stanchion kit property"

    ''' <summary>
    ''' Same pattern for the current stanchion kit: its index goes in the second position and the
    ''' others are -1.
    ''' </summary>
    Private Sub mnuStanchionKitProperty_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStanchionKitProperty.Click
        ShowPropertyWindow(stanchionKitPropertyText, -1, currentStanchionIndex, -1, True)
    End Sub

#End Region

#Region "Overhead property"
    Private Sub mnuOverheadProperty_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuOverheadProperty.Click
        ' Same pattern for the current overhead, whose index goes in the third position.
        ShowPropertyWindow(overheadPropertyText, -1, -1, currentOverheadIndex, True)
    End Sub
#End Region

#Region "PropertyWindow_PropertyValueChanged"
    ''' <summary>
    ''' Reacts to a grid edit by the changed property's name and updates the matching part-number
    ''' label and completeness check. It relies on the current base, stanchion or overhead index
    ''' pointing at the object being edited. Every case, including the material and core names that
    ''' do nothing, still refreshes the grid, sets typeChanged and posts the status message.
    ''' </summary>
    Private Sub PropertyGrid_PropertyValueChanged(ByVal s As Object, ByVal e As System.Windows.Forms.PropertyValueChangedEventArgs) Handles PropertyGrid.PropertyValueChanged
        Select Case e.ChangedItem.PropertyDescriptor.Name

            Case "FacingFront"
                ' FacingFront only needs the base redrawn; its part number is not relabelled.
                cBase(currentBaseIndex).Refresh()
            Case "Pull", "Leg", "Front", "Lock", "doorPullOption" 'BaseUnit properties
                ' The base's pull, leg, front, lock and door pull choices feed its part number, so
                ' the label is reread and the options are checked again.
                lblBasePartNumber(currentBaseIndex).Text = cBase(currentBaseIndex).Partnumber
                BaseOptionsIncomplete(currentBaseIndex, False)
            Case "BackMaterial" 'Back properties
                ' A back material change updates the back's part-number label at the same base
                ' index.
                lblBackPartnumber(currentBaseIndex).Text = cBase(currentBaseIndex).FinishedBackPartNumber
                BaseOptionsIncomplete(currentBaseIndex, False)
            Case "topMaterial", "Edgeband", "Core" 'Storage top properties

            Case "RectStorageTop" 'Storage top property
                Dim changeValueTo As String = ""
                ' Maps the top's new type to the same text used by the popup's top combo and hands
                ' it to StorageTopChanged. None maps to "None", not to "No Top".
                Select Case cStorageTop(cBase(currentBaseIndex).StorageTopIndex).type
                    Case BaseUnitTop.RectangleStorageTop.Laminate_Edgeband_Green_Core : changeValueTo = "Laminate, Edgeband, Green Core"
                    Case BaseUnitTop.RectangleStorageTop.Laminate_Edgeband_Standard_Core : changeValueTo = "Laminate, Edgeband, Standard Core"
                    Case BaseUnitTop.RectangleStorageTop.Veneer_WoodEdgeband_Green_Core : changeValueTo = "Veneer, Wood Edgeband, Green Core"
                    Case BaseUnitTop.RectangleStorageTop.Veneer_WoodEdgeband_Standard_Core : changeValueTo = "Veneer, Wood Edgeband, Standard Core"
                    Case BaseUnitTop.RectangleStorageTop.None : changeValueTo = "None"

                End Select

                StorageTopChanged(changeValueTo)

            Case "HutchMaterial"
                ' The hutch shelf index comes from the current stanchion kit, not from
                ' currentHutchShelfIndex.
                lblHutchShelfPartNumber(cStanchionKit(currentStanchionIndex).HutchShelfIndex).Text = cHutchShelf(cStanchionKit(currentStanchionIndex).HutchShelfIndex).Partnumber
                HutchshelfOptionsIncomplete(cStanchionKit(currentStanchionIndex).HutchShelfIndex)
            Case "surfaceMaterial", "doorMaterial", "doorLock", "overheadDoorSliding", "overheadOpenLocation", "overheadHingedOpenLocation" 'Overhead properties
                lblOverheadPartnumber(currentOverheadIndex).Text = cOverhead(currentOverheadIndex).Partnumber
                OverheadOptionsIncomplete(currentOverheadIndex)
            Case "OverheadType"
                lblOverheadPartnumber(currentOverheadIndex).Text = cOverhead(currentOverheadIndex).Partnumber
                OverheadOptionsIncomplete(currentOverheadIndex)
                ' After relabelling, the overhead window is shown again with the same arguments
                ' the overhead menu item uses.
                ShowPropertyWindow(overheadPropertyText, -1, -1, currentOverheadIndex, True)
            Case "Configuration", "Accessory" 'Stanchion properties

                ' Configuration and accessory changes on a stanchion kit refresh its label and
                ' completeness at currentStanchionIndex.
                lblStanchionKitPartnumber(currentStanchionIndex).Text = cStanchionKit(currentStanchionIndex).Partnumber
                StanchionKitOptionsIncomplete(currentStanchionIndex)

        End Select
        'Refresh property windows
        PropertyGrid.Update()
        ' Update paints any pending invalid regions, and Refresh then invalidates and repaints the
        ' whole grid.
        PropertyGrid.Refresh()
        'Change the edit status
        typeChanged = True
        'Change tool strip status 
        Status_Text_Icon("Property has been changed.", Nothing)


    End Sub
#End Region

#Region "PropertyWindow_SelectedGridItemChanged"
    ''' <summary>
    ''' Selecting an option row loads that part's catalog options and picture. The handler returns
    ''' at once while newProperty is True.
    ''' </summary>
    Private Sub PropertyGrid_SelectedGridItemChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.SelectedGridItemChangedEventArgs) Handles PropertyGrid.SelectedGridItemChanged
        If newProperty Then Exit Sub
        ' Category rows carry these labels, and a category GridItem has no PropertyDescriptor.
        ' Leaving early keeps the Select below from reading Name on a category row.
        If (e.NewSelection.Label = "Base Unit") Or (e.NewSelection.Label = "Finished Back") Or (e.NewSelection.Label = "Storage Top") Or (e.NewSelection.Label = "Overhead") Or (e.NewSelection.Label = "Stanchion Kits") Then Exit Sub
        ' Each case passes an index and part number to CatalogReader with a different flag set
        ' among the first five, and the sixth flag is always True. SetPicOptionImage gets that
        ' index in the position for its part kind and -1 everywhere else.
        Select Case e.NewSelection.PropertyDescriptor.Name
            Case "baseOptions" 'Click on the base option
                CatalogReader(currentBaseIndex, cBase(currentBaseIndex).Partnumber, True, False, False, False, False, True, False, False, False)
                SetPicOptionImage(currentBaseIndex, -1, -1, -1, -1, -1, -1)
                ' Reselects the grid item that raised the event, after the catalog and picture
                ' have been loaded.
                PropertyGrid.SelectedGridItem.Select()

            Case "BackOptions"
                ' Back options use the base index together with the finished back's part number;
                ' only the shared sixth flag is set.
                CatalogReader(currentBaseIndex, cBase(currentBaseIndex).FinishedBackPartNumber, False, False, False, False, False, True, False, False, False)
                SetPicOptionImage(currentBaseIndex, -1, -1, -1, -1, -1, -1)
                PropertyGrid.SelectedGridItem.Select()

            Case "topOptions" 'select top options
                ' Top options use the selected base's StorageTopIndex both as the catalog index
                ' and as the top position for the picture.
                CatalogReader(cBase(currentBaseIndex).StorageTopIndex, cStorageTop(cBase(currentBaseIndex).StorageTopIndex).Partnumber, False, True, False, False, False, True, False, False, False)
                SetPicOptionImage(-1, cBase(currentBaseIndex).StorageTopIndex, -1, -1, -1, -1, -1)
                PropertyGrid.SelectedGridItem.Select()

            Case "StanchionOptions" 'Click on the stanchion Options
                CatalogReader(currentStanchionIndex, cStanchionKit(currentStanchionIndex).Partnumber, False, False, True, False, False, True, False, False, False)
                SetPicOptionImage(-1, -1, currentStanchionIndex, -1, -1, -1, -1)
                PropertyGrid.SelectedGridItem.Select()

            Case "hutchOptions"
                ' Hutch options use currentHutchShelfIndex directly, unlike the HutchMaterial case
                ' above, which goes through the current stanchion kit.
                CatalogReader(currentHutchShelfIndex, cHutchShelf(currentHutchShelfIndex).Partnumber, False, False, False, True, False, True, False, False, False)
                SetPicOptionImage(-1, -1, -1, currentHutchShelfIndex, -1, -1, -1)
                PropertyGrid.SelectedGridItem.Select()

            Case "overOptions"

                ' Overhead options use currentOverheadIndex with the fifth flag set, and the
                ' picture index goes in the fifth position.
                CatalogReader(currentOverheadIndex, cOverhead(currentOverheadIndex).Partnumber, False, False, False, False, True, True, False, False, False)
                SetPicOptionImage(-1, -1, -1, -1, currentOverheadIndex, -1, -1)
                PropertyGrid.SelectedGridItem.Select()

        End Select
    End Sub
#End Region


End Class
