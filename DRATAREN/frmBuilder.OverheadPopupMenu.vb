' Handles the builder form's popup-menu and option events: switching between the In-Line and
' Back-to-Back planning models, sizing the command dock, sending option picture-box clicks to the
' catalog, and editing storage tops, overheads and hutch shelves. The handlers share form state
' rather than taking arguments. They work on the arrays cBase, cStorageTop, cOverhead,
' cStanchionKit and cHutchShelf, chosen through the currentBaseIndex, currentOverheadIndex and
' currentStanchionIndex fields. Most edits follow one order: set the element's options, recompute
' its part number, write that number to the label array at the same index, then refresh the
' PropertyGrid. The overhead popup fills its type combo when it opens, and a change to that
' combo's text writes the unit back through mnuCboOverheadType_TextChanged.
Imports C1.Win.C1Command

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form
#Region "Variable declaration"

#End Region
    ''' <summary>
    ''' Asks whether to keep the current design before a planning-model switch. It returns True once
    ''' the design has been cleared, with or without saving, and False when the user cancels, in
    ''' which case the caller keeps the old model.
    ''' </summary>
    Private Function confirmPlanningModel(ByVal str As String) As Boolean
        ' OkCancel (1) plus AbortRetryIgnore (2) gives 3, the value of YesNoCancel, so the box
        ' shows Yes, No and Cancel. That is why only Yes and No are tested below, and Cancel falls
        ' to the Else branch.
        Dim result As MsgBoxResult = MsgBox(str & vbCr & "The current design will be erased." & vbCr & "Would you like to save the current design?", _
                        MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Information, "Planning Model")
        If result = MsgBoxResult.Yes Then
            ' A non-empty StorageTypeName leads to SaveFiles, otherwise to SaveAs. The design is
            ' cleared after either call.
            If StorageTypeName <> "" Then
                SaveFiles()
            Else
                SaveAs()
            End If
            ClearAll()
            Return True
        ElseIf result = MsgBoxResult.No Then
            ClearAll()
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Runs for both directions of the radio choice. optInLine.Checked being False means
    ''' Back-to-Back was picked.
    ''' </summary>
    Private Sub optInLine_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optInLine.CheckedChanged

        ' A prompt is needed only when bases exist (baseCount > 0) and AppPlanningModel still
        ' holds the other model. If the event fires again once the model already matches, it goes
        ' straight to applying the model, with no second prompt.
        If baseCount > 0 Then
            If optInLine.Checked Then
                If AppPlanningModel = cStorage.PlanningModel.BackToBack Then
                    If Not confirmPlanningModel("You're about to switch from Back-to-Back Planning Model to In-Line Planning Model.") Then
                        ' On cancel the radio choice is put back to the current model. Exit Sub
                        ' then skips the model change below, and the design is kept.
                        optBackToBack.Checked = True
                        Exit Sub
                    End If
                End If
            Else
                If AppPlanningModel = cStorage.PlanningModel.InLine Then
                    If Not confirmPlanningModel("You're about to switch from In-Line Planning Model to Back-to-Back Planning Model.") Then
                        optInLine.Checked = True
                        Exit Sub
                    End If
                End If
            End If
        End If
        ' The model is applied only after any confirmation, so the ClearAll inside
        ' confirmPlanningModel runs while the old model is still set.
        If optInLine.Checked Then
            AppPlanningModel = cStorage.PlanningModel.InLine
            lblPlanningModel.Text = "In-Line Planning Model"
            ' In-Line has no top view, so the flag and both its menu and toolbar entries are
            ' turned off. ShowTopView is then called with the flag False.
            boolShowTopView = False
            mnuShowTopView.Visible = False
            tblShowTopView.Visible = False
            ShowTopView()
        Else
            AppPlanningModel = cStorage.PlanningModel.BackToBack
            lblPlanningModel.Text = "Back-to-Back Planning Model"
            ' Back-to-Back forces attachment validation and resets the attachment option to
            ' Free_Standing on every switch.
            ValidateAttachment = True
            APPAttachmentOption = cStorage.AttachmentOptions.Free_Standing
            ' Turns the top view on, and redraws it, only when it was off, so an already visible
            ' top view is not redrawn.
            If boolShowTopView = False Then
                boolShowTopView = True
                mnuShowTopView.Visible = True
                tblShowTopView.Visible = True
                ShowTopView()
            End If
        End If

    End Sub

    ''' <summary>
    ''' While the docking tab control auto-hides, the designer panel is stretched to the container
    ''' width less 3 pixels if it is narrower. If it is already as wide or wider, only the
    ''' true-length label is updated. When the dock is not auto-hiding, its width is pinned to 260.
    ''' </summary>
    Private Sub C1CommandDock1_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1CommandDock1.SizeChanged
        If C1DockingTabControl.AutoHiding Then
            If pnldesigner.Width < pnlContainer.Width Then
                pnldesigner.Width = pnlContainer.Width - 3
            Else
                SetTrueLengthLabel()
            End If
        Else
            C1CommandDock1.Width = 260
        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only for controls attached to it with AddHandler. The
    ''' sender must be a PictureBox whose Tag converts to the base index. The Name is tested with
    ''' Contains in order and the first match wins, so the order matters if one option name contains
    ''' another.
    ''' </summary>
    Private Sub picOption_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim baseIndex As Integer = CInt(DirectCast(sender, PictureBox).Tag)
            Dim x As String = DirectCast(sender, PictureBox).Name

            If x.Contains(baseOption) Then
                ' Each branch passes the part number from the label array at baseIndex. It sets
                ' one option-kind flag in CatalogReader and always sets the sixth flag True.
                ' SetPicOptionImage gets baseIndex in the slot for that kind and -1 in the other
                ' six.
                CatalogReader(baseIndex, lblBasePartNumber(baseIndex).Text, True, False, False, False, False, True, False, False, False)
                SetPicOptionImage(baseIndex, -1, -1, -1, -1, -1, -1)
            ElseIf x.Contains(baseTopOption) Then
                CatalogReader(baseIndex, lblTopPartnumber(baseIndex).Text, False, True, False, False, False, True, False, False, False)
                SetPicOptionImage(-1, baseIndex, -1, -1, -1, -1, -1)
            ElseIf x.Contains(baseBackOption) Then
                ' The back option uses the base flags' pattern without the base flag itself. It
                ' also reuses the first image slot, the same as the base.
                CatalogReader(baseIndex, lblBackPartnumber(baseIndex).Text, False, False, False, False, False, True, False, False, False)
                SetPicOptionImage(baseIndex, -1, -1, -1, -1, -1, -1)
            ElseIf x.Contains(overheadOption) Then

                CatalogReader(baseIndex, lblOverheadPartnumber(baseIndex).Text, False, False, False, False, True, True, False, False, False)
                SetPicOptionImage(-1, -1, -1, -1, baseIndex, -1, -1)

            ElseIf x.Contains(stanchionKitOption1) Then
                ' All three stanchion-kit picture names take the same catalog call and the same
                ' third image slot.
                CatalogReader(baseIndex, lblStanchionKitPartnumber(baseIndex).Text, False, False, True, False, False, True, False, False, False)
                SetPicOptionImage(-1, -1, baseIndex, -1, -1, -1, -1)
            ElseIf x.Contains(stanchionKitOption2) Then

                CatalogReader(baseIndex, lblStanchionKitPartnumber(baseIndex).Text, False, False, True, False, False, True, False, False, False)
                SetPicOptionImage(-1, -1, baseIndex, -1, -1, -1, -1)
            ElseIf x.Contains(stanchionKitOption3) Then
                CatalogReader(baseIndex, lblStanchionKitPartnumber(baseIndex).Text, False, False, True, False, False, True, False, False, False)
                SetPicOptionImage(-1, -1, baseIndex, -1, -1, -1, -1)
            ElseIf x.Contains(hutchShelfOption1) Then
                CatalogReader(baseIndex, lblHutchShelfPartNumber(baseIndex).Text, False, False, False, True, False, True, False, False, False)
                SetPicOptionImage(-1, -1, -1, baseIndex, -1, -1, -1)
            ElseIf x.Contains("AccessorShelf1Option") Or x.Contains("AccessoryShelfQty1") Then
                CatalogReader(baseIndex, lblAccessoryShelf1Partnumber(baseIndex).Text, False, False, False, False, False, True, True, False, False)
                SetPicOptionImage(-1, -1, -1, -1, -1, baseIndex, -1)
                ' Shows the shelf-1 options only when AccessoryShelf1_ON_Counter is above zero.
                ' The shelf-2 branch below tests ON_Counter instead.
                If cBase(baseIndex).AccessoryShelf1_ON_Counter > 0 Then
                    ShowAccessoryShelf1Option(baseIndex, lblAccessoryShelf1Partnumber(baseIndex), cBase(baseIndex).AccessoryShelfPartNumber1)
                End If

            ElseIf x.Contains("AccessorShelf2Option") Or x.Contains("AccessoryShelfQty2") Then
                CatalogReader(baseIndex, lblAccessoryShelf2Partnumber(baseIndex).Text, False, False, False, False, False, True, False, True, False)
                SetPicOptionImage(-1, -1, -1, -1, -1, -1, baseIndex)
                If cBase(baseIndex).ON_Counter > 0 Then
                    ShowAccessoryShelf2Option(baseIndex, lblAccessoryShelf2Partnumber(baseIndex), cBase(baseIndex).AccessoryShelfPartNumber2)
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Applies a storage-top choice to the base at currentBaseIndex. When the base already has a
    ''' top, it edits or removes that top. When the base has none, it takes a free slot from
    ''' AvailableBaseTop and builds a new top there. The four known texts map to Material, Core and
    ''' Edgeband: laminate pairs with steel edgeband, veneer with wood edgeband, and "Standard" or
    ''' "Green" picks the core.
    ''' </summary>
    Private Sub StorageTopChanged(ByVal StorageTopText As String)
        With cBase(currentBaseIndex)

            currentBaseTopIndex = .StorageTopIndex
            ' StorageTopIndex of 0 or more means this base already owns a top, so its settings are
            ' changed in place.
            If currentBaseTopIndex >= 0 Then
                Select Case StorageTopText
                    Case "Laminate, Edgeband, Standard Core"
                        cStorageTop(currentBaseTopIndex).Material = BaseUnitTop.StorageTopMaterial.Laminate
                        cStorageTop(currentBaseTopIndex).Core = BaseUnitTop.CoreOptions.Standard
                        cStorageTop(currentBaseTopIndex).Edgeband = BaseUnitTop.EdgebandOptions.Steel
                    Case "Laminate, Edgeband, Green Core"
                        cStorageTop(currentBaseTopIndex).Material = BaseUnitTop.StorageTopMaterial.Laminate
                        cStorageTop(currentBaseTopIndex).Core = BaseUnitTop.CoreOptions.Green
                        cStorageTop(currentBaseTopIndex).Edgeband = BaseUnitTop.EdgebandOptions.Steel
                    Case "Veneer, Wood Edgeband, Standard Core"
                        cStorageTop(currentBaseTopIndex).Material = BaseUnitTop.StorageTopMaterial.Wood
                        cStorageTop(currentBaseTopIndex).Core = BaseUnitTop.CoreOptions.Standard
                        cStorageTop(currentBaseTopIndex).Edgeband = BaseUnitTop.EdgebandOptions.Wood
                    Case "Veneer, Wood Edgeband, Green Core"
                        cStorageTop(currentBaseTopIndex).Material = BaseUnitTop.StorageTopMaterial.Wood
                        cStorageTop(currentBaseTopIndex).Core = BaseUnitTop.CoreOptions.Green
                        cStorageTop(currentBaseTopIndex).Edgeband = BaseUnitTop.EdgebandOptions.Wood
                    ' Any other text is a request to remove the top. That is refused, with a beep
                    ' and a message, while the base carries a stanchion kit.
                    Case Else
                        If .hasStorageTop Then
                            If Not .hasStanchionKit Then
                                ClearStorageTop(currentBaseTopIndex)
                            Else
                                Beep()
                                MsgBox("Cannot remove the storage top.", MsgBoxStyle.Critical, sTITLE)
                            End If
                        End If
                End Select
                ' The part number and label are refreshed even after ClearStorageTop, so the label
                ' reflects whatever the cleared top now produces.
                cStorageTop(currentBaseTopIndex).Partnumber = StorageTopPartnumber(currentBaseTopIndex)
                lblTopPartnumber(currentBaseTopIndex).Text = cStorageTop(currentBaseTopIndex).Partnumber
            Else
                ' AvailableBaseTop returns a negative value when no slot is free. The new top
                ' takes its width from the base's BUWidth and records this base as its first base.
                currentBaseTopIndex = AvailableBaseTop()
                If currentBaseTopIndex >= 0 Then
                    cStorageTop(currentBaseTopIndex).FirstBaseIndex = currentBaseIndex
                    cStorageTop(currentBaseTopIndex).TopWidth = .BUWidth


                    ' For example, "Veneer, Wood Edgeband, Green Core" on a base without a top
                    ' sets the new slot to Wood, Green and Wood, and sets hasStorageTop True.
                    Select Case StorageTopText
                        Case "Laminate, Edgeband, Standard Core"
                            cStorageTop(currentBaseTopIndex).Material = BaseUnitTop.StorageTopMaterial.Laminate
                            cStorageTop(currentBaseTopIndex).Core = BaseUnitTop.CoreOptions.Standard
                            cStorageTop(currentBaseTopIndex).Edgeband = BaseUnitTop.EdgebandOptions.Steel
                            .hasStorageTop = True
                        Case "Laminate, Edgeband, Green Core"
                            cStorageTop(currentBaseTopIndex).Material = BaseUnitTop.StorageTopMaterial.Laminate
                            cStorageTop(currentBaseTopIndex).Core = BaseUnitTop.CoreOptions.Green
                            cStorageTop(currentBaseTopIndex).Edgeband = BaseUnitTop.EdgebandOptions.Steel
                            .hasStorageTop = True
                        Case "Veneer, Wood Edgeband, Standard Core"
                            cStorageTop(currentBaseTopIndex).Material = BaseUnitTop.StorageTopMaterial.Wood
                            cStorageTop(currentBaseTopIndex).Core = BaseUnitTop.CoreOptions.Standard
                            cStorageTop(currentBaseTopIndex).Edgeband = BaseUnitTop.EdgebandOptions.Wood
                            .hasStorageTop = True
                        Case "Veneer, Wood Edgeband, Green Core"
                            cStorageTop(currentBaseTopIndex).Material = BaseUnitTop.StorageTopMaterial.Wood
                            cStorageTop(currentBaseTopIndex).Core = BaseUnitTop.CoreOptions.Green
                            cStorageTop(currentBaseTopIndex).Edgeband = BaseUnitTop.EdgebandOptions.Wood
                            .hasStorageTop = True
                        Case Else
                            .hasStorageTop = False
                    End Select
                    ' The base is linked to the slot, the top is placed and the total height is
                    ' recalculated only for a recognised text. For other text the slot gets a part
                    ' number and label but stays unlinked.
                    If .hasStorageTop Then
                        .StorageTopIndex = currentBaseTopIndex
                        PlaceStorageTopOnBase(currentBaseTopIndex)
                        setTotalHeightLabel(currentBaseIndex)
                    End If
                    cStorageTop(currentBaseTopIndex).Partnumber = StorageTopPartnumber(currentBaseTopIndex)
                    lblTopPartnumber(currentBaseTopIndex).Text = cStorageTop(currentBaseTopIndex).Partnumber
                    setStorageTopPartnumberLocation(currentBaseTopIndex, True)
                    Status_Text_Icon("Top has been changed.", Nothing)
                Else
                    MsgBox("Error.", MsgBoxStyle.Information, "Error")
                    Status_Text_Icon("", Nothing)
                End If
            End If


        End With
    End Sub

    ''' <summary>
    ''' Toggles which way the selected overhead faces and redraws it. The menu check mark is kept in
    ''' step with the new value. Nothing happens when no overhead is selected (index below 0).
    ''' </summary>
    Private Sub mnuOverheadFacingFront_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOverheadFacingFront.Click
        If currentOverheadIndex >= 0 Then
            With cOverhead(currentOverheadIndex)
                .FacingFront = Not .FacingFront
                .Refresh()
                mnuOverheadFacingFront.Checked = .FacingFront
            End With
            Me.PropertyGrid.Refresh()
        End If
    End Sub

    Private Sub mnuPopupOverhead_Opened(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPopupOverhead.Opened
        ' On Error Resume Next skips any statement that raises an error and runs the next one, so
        ' the popup still opens if reading cOverhead fails.
        On Error Resume Next
        With mnuCboOverheadType
            .Items.Clear()
            ' The type list grows with width. BW_24 offers 4 choices, BW_30, BW_36 and BW_42 add 4
            ' sliding-door types for 8, and any other width adds 4 dual-sided types for 12.
            Select Case cOverhead(currentOverheadIndex).OverHeadWidth
                Case cStorage.StorageWidth.BW_24
                    .Items.AddRange(New Object() {"SingleSided_Open", _
                        "SingleSided_HingedDoor_OpenRight", _
                        "SingleSided_HingedDoor_OpenLeft", _
                        "SingleSided_FullHingedDoor"})
                Case cStorage.StorageWidth.BW_42, cStorage.StorageWidth.BW_36, _
                    cStorage.StorageWidth.BW_30
                    .Items.AddRange(New Object() {"SingleSided_Open", _
                        "SingleSided_HingedDoor_OpenRight", _
                        "SingleSided_HingedDoor_OpenLeft", _
                        "SingleSided_FullHingedDoor", _
                        "SingleSided_SlidingDoor_Left", _
                        "SingleSided_SlidingDoor_Right", _
                        "SingleSided_DoubleSlidingDoor_Left", _
                        "SingleSided_DoubleSlidingDoor_Right"})
                Case Else
                    .Items.AddRange(New Object() {"SingleSided_Open", _
                        "SingleSided_HingedDoor_OpenRight", _
                        "SingleSided_HingedDoor_OpenLeft", _
                        "SingleSided_FullHingedDoor", _
                        "SingleSided_SlidingDoor_Left", _
                        "SingleSided_SlidingDoor_Right", _
                        "SingleSided_DoubleSlidingDoor_Left", _
                        "SingleSided_DoubleSlidingDoor_Right", _
                        "DualSided_Open_Left", _
                        "DualSided_Open_Right", _
                        "DualSided_SlidingDoor_Right", _
                        "DualSided_SlidingDoor_Left"})

            End Select
            mnuOverheadFacingFront.Checked = cOverhead(currentOverheadIndex).FacingFront

            ' Selects the combo text that matches the overhead's current Unit. For sided units,
            ' any OpenLocation or Sliding value other than Left shows the Right text. Setting Text
            ' can raise TextChanged, which runs mnuCboOverheadType_TextChanged and rewrites the
            ' unit and part number from this string.
            Select Case cOverhead(currentOverheadIndex).Unit
                Case Overhead.OverheadStorageUnits.SingleSidedOpen
                    .Text = "SingleSided_Open"
                Case Overhead.OverheadStorageUnits.SingleSidedHingedDoor
                    If cOverhead(currentOverheadIndex).OpenLocation = cStorage.OpenBoxLocation.Left Then
                        .Text = "SingleSided_HingedDoor_OpenLeft"
                    Else
                        .Text = "SingleSided_HingedDoor_OpenRight"
                    End If
                Case Overhead.OverheadStorageUnits.DualSidedOpen
                    If cOverhead(currentOverheadIndex).OpenLocation = cStorage.OpenBoxLocation.Left Then
                        .Text = "DualSided_Open_Left"
                    Else
                        .Text = "DualSided_Open_Right"
                    End If
                Case Overhead.OverheadStorageUnits.SingleSidedHingedDoor_FullHingedDoor
                    .Text = "SingleSided_FullHingedDoor"
                Case Overhead.OverheadStorageUnits.SingleSidedSlidingDoor
                    If cOverhead(currentOverheadIndex).Sliding = cStorage.SlidingDoorProud.Left Then
                        .Text = "SingleSided_SlidingDoor_Left"
                    Else
                        .Text = "SingleSided_SlidingDoor_Right"
                    End If
                Case Overhead.OverheadStorageUnits.SingleSidedSlidingDoor_DoubleSlidingDoor
                    If cOverhead(currentOverheadIndex).Sliding = cStorage.SlidingDoorProud.Left Then
                        .Text = "SingleSided_DoubleSlidingDoor_Left"
                    Else
                        .Text = "SingleSided_DoubleSlidingDoor_Right"
                    End If
                Case Overhead.OverheadStorageUnits.DualSidedSlidingDoors
                    If cOverhead(currentOverheadIndex).Sliding = cStorage.SlidingDoorProud.Left Then
                        .Text = "DualSided_SlidingDoor_Left"
                    Else
                        .Text = "DualSided_SlidingDoor_Right"
                    End If
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Sets the material of the hutch shelf held by the current stanchion kit, then refreshes its
    ''' part number, completeness check, label and grid. Both indexes must be above -1.
    ''' </summary>
    Private Sub mnuCmbHutchShelf_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCmbHutchShelf.TextChanged
        If currentStanchionIndex > -1 Then
            With cStanchionKit(currentStanchionIndex)
                If .HutchShelfIndex > -1 Then
                    ' Only the exact text "Wood" gives wood. Any other text gives laminate.
                    If mnuCmbHutchShelf.Text = "Wood" Then
                        cHutchShelf(cStanchionKit(currentStanchionIndex).HutchShelfIndex).Material = HutchShelf.HutchshelfMaterial.Wood
                    Else
                        cHutchShelf(cStanchionKit(currentStanchionIndex).HutchShelfIndex).Material = HutchShelf.HutchshelfMaterial.Laminate
                    End If
                    ' The part number is stored on the hutch shelf, and the label array is
                    ' indexed by the hutch shelf index.
                    cHutchShelf(.HutchShelfIndex).Partnumber = HutchShelfPartnumber(.HutchShelfIndex)
                    ' Runs after the part number is recomputed and before the label is written.
                    HutchshelfOptionsIncomplete(.HutchShelfIndex)
                    lblHutchShelfPartNumber(.HutchShelfIndex).Text = cHutchShelf(.HutchShelfIndex).Partnumber
                    PropertyGrid.Refresh()
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Maps the chosen type string, trimmed, to Unit plus OpenLocation for hinged or open units, or
    ''' to Unit plus Sliding for sliding units. SingleSided_Open sets neither field, so earlier side
    ''' values stay. Text that matches no case leaves the unit unchanged, but the part number is
    ''' still recomputed. Errors are skipped statement by statement.
    ''' </summary>
    Private Sub mnuCboOverheadType_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCboOverheadType.TextChanged
        On Error Resume Next
        With cOverhead(currentOverheadIndex)
            Select Case mnuCboOverheadType.Text.Trim
                Case "SingleSided_Open"
                    .Unit = Overhead.OverheadStorageUnits.SingleSidedOpen

                Case "SingleSided_HingedDoor_OpenRight"
                    .Unit = Overhead.OverheadStorageUnits.SingleSidedHingedDoor
                    .OpenLocation = cStorage.OpenBoxLocation.Right
                Case "SingleSided_HingedDoor_OpenLeft"
                    .Unit = Overhead.OverheadStorageUnits.SingleSidedHingedDoor
                    .OpenLocation = cStorage.OpenBoxLocation.Left
                Case "SingleSided_FullHingedDoor"
                    .Unit = Overhead.OverheadStorageUnits.SingleSidedHingedDoor_FullHingedDoor
                    .OpenLocation = cStorage.OpenBoxLocation.NA
                Case "SingleSided_SlidingDoor_Left"
                    .Unit = Overhead.OverheadStorageUnits.SingleSidedSlidingDoor
                    .Sliding = cStorage.SlidingDoorProud.Left
                Case "SingleSided_SlidingDoor_Right"
                    .Unit = Overhead.OverheadStorageUnits.SingleSidedSlidingDoor
                    .Sliding = cStorage.SlidingDoorProud.Right
                ' For example, "SingleSided_DoubleSlidingDoor_Right" gives Unit
                ' SingleSidedSlidingDoor_DoubleSlidingDoor with Sliding Right.
                Case "SingleSided_DoubleSlidingDoor_Left"
                    .Unit = Overhead.OverheadStorageUnits.SingleSidedSlidingDoor_DoubleSlidingDoor
                    .Sliding = cStorage.SlidingDoorProud.Left
                Case "SingleSided_DoubleSlidingDoor_Right"
                    .Unit = Overhead.OverheadStorageUnits.SingleSidedSlidingDoor_DoubleSlidingDoor
                    .Sliding = cStorage.SlidingDoorProud.Right
                Case "DualSided_Open_Left"
                    .Unit = Overhead.OverheadStorageUnits.DualSidedOpen
                    .OpenLocation = cStorage.OpenBoxLocation.Left
                Case "DualSided_Open_Right"
                    .Unit = Overhead.OverheadStorageUnits.DualSidedOpen
                    .OpenLocation = cStorage.OpenBoxLocation.Right
                Case "DualSided_SlidingDoor_Right"
                    .Unit = Overhead.OverheadStorageUnits.DualSidedSlidingDoors
                    .Sliding = cStorage.SlidingDoorProud.Right
                Case "DualSided_SlidingDoor_Left"
                    .Unit = Overhead.OverheadStorageUnits.DualSidedSlidingDoors
                    .Sliding = cStorage.SlidingDoorProud.Left
            End Select
            ' The part number is computed before OverheadOptionsIncomplete runs, and the label is
            ' written from it afterwards, at the same overhead index.
            .Partnumber = OverheadPartnumber(currentOverheadIndex)
            OverheadOptionsIncomplete(currentOverheadIndex)
            lblOverheadPartnumber(currentOverheadIndex).Text = .Partnumber
            PropertyGrid.Refresh()
        End With
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the filler-panel dialog closes. The top view is then redrawn, if it
    ''' is shown, to reflect any gap change.
    ''' </summary>
    Private Sub mnuFillerPanelGap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFillerPanelGap.Click
        Dim frmFillerPanelOption1 As New frmFillerPanelOption
        frmFillerPanelOption1.ShowDialog()
        If boolShowTopView Then ShowTopView()
    End Sub

    ''' <summary>
    ''' Clears the status bar text and icon when the pointer moves over the floor label.
    ''' </summary>
    Private Sub lblFloor_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblFloor.MouseMove
        Status_Text_Icon("", Nothing)
    End Sub

    Private Sub Label89_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label89.Click

    End Sub


End Class
