' Handles the builder form's menu and context-menu events: the About splash, the view overlays
' (power, access door and group labels, and errors), the drawer property panel with its front and
' pull combos, the case context menu, and shifting cases and drawers left. Each view handler
' copies its menu item's Checked state into a form flag and passes it to a Display routine. That
' routine walks case slots 0 to 9 and toggles a slot's label only when the label's index equals
' the slot and the case is visible. The front and pull handlers push one chosen style into all
' twenty drawer slots.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports SYRALIN.clsPatterns

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form


Private Sub mnuEditChangeLength_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditChangeLength.Click
    ' NewRunType is cleared first so that NewTotalLength runs with it false.
    NewRunType = False
    Call NewTotalLength(True, False)
End Sub

''' <summary>
''' Shared by the toolbar button and the Help About menu item.
''' </summary>
Private Sub tblHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tblHelp.Click, mnuHelpAbout.Click
    ' - declare object
    Dim Copyright As String
    Dim appInfo As SYRALIN.cPBHPT

    ' Get Copyright from AssemblyInfo
    Copyright = My.Application.Info.Copyright
    appInfo = New SYRALIN.cPBHPT
    ' Display the String
    cmm.ShowSplash(True, appInfo.PanelBuilderBitmap, "Version: " & sVersion, Copyright)

End Sub

Private Sub DisplayAccessDoorLabel(ByVal Display As Boolean)
    Dim Index As Integer = 0
    ' The label index must equal the slot itself, so a case whose AccessDoorIndex points elsewhere
    ' keeps its label unchanged.
    Do While Index <= 9
        If (_FileCase(Index).AccessDoorIndex = Index And _FileCase(Index).Visible) Then
            verticalLabel(Index).Visible = Display
        End If
        Index += 1
    Loop
    ' The base access label follows the flag whether or not any case label matched.
    lblBaseAccess.Visible = Display
End Sub

Private Sub mnuViewPower_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewPower.Click
    ' Power and access-door labels share the same ViewPower flag, so both appear or hide together.
    ViewPower = mnuViewPower.Checked
    Call DisplayPowerLabel(ViewPower)
    Call DisplayAccessDoorLabel(ViewPower)
End Sub


Private Sub DisplayPowerLabel(ByVal Display As Boolean)
    Dim Index As Integer = 0
    Do While Index <= 9
        If (_FileCase(Index).PowerLabelIndex = Index And _FileCase(Index).Visible) Then
            PowerLabel(Index).Visible = Display
        End If
        Index += 1
    Loop
End Sub

Private Sub mnuViewPartNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewPartNumber.Click
    ViewPartnumber = mnuViewPartNumber.Checked
    ' The hint is only written when the option is turned on; turning it off leaves the status text
    ' as it was.
    If ViewPartnumber = True Then
        StatusHelptext.Text = "To view partnumber, place the mouse over the item."
    End If
End Sub

Private Sub mnuViewGroupName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewGroupName.Click
    ViewGroupName = mnuViewGroupName.Checked
    DisplayGroupName(ViewGroupName)
End Sub

Private Sub DisplayGroupName(ByVal Display As Boolean)
    Dim Index As Integer = 0
    Do While Index <= 9
        If (_FileCase(Index).GroupLabelIndex = Index And _FileCase(Index).Visible) Then
            GroupId(Index).Visible = Display
        End If
        Index += 1
    Loop
End Sub

Private Sub mnuViewError_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewError.Click
    ViewError = mnuViewError.Checked
    Call CheckErrorConfiguration(ViewError)
End Sub

Private Sub ShowDrawerPropertyWindow()
    pnlDrawerProperty.BringToFront()
    ' Expands the properties panel, which may still be collapsed when the first drawer is placed.
    With szProperty
        ' The caption is always "Lateral Files", whichever drawer is shown.
        .Collapsed = False
        .Caption = "Properties" & " - " & "Lateral Files"
    End With
    ' CurrentDrawerIndex must already point to a valid drawer slot, since it indexes _Drawer
    ' directly with no guard.
    lblDrawerPropertyHeight.Text = Patterns.ConverteCaseHeightToString(_Drawer(CurrentDrawerIndex).DrawerHeight)
    lblDrawerPropertyWidth.Text = Patterns.ConverteCaseWidthToString(_Drawer(CurrentDrawerIndex).DrawerWidth)
    lblDrawerPropertyDepth.Text = Patterns.ConverteDepthToString(_Drawer(CurrentDrawerIndex).DrawerDepth)
End Sub

Private Sub mnuPopUpDrawerProperty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Call ShowDrawerPropertyWindow()
End Sub


Private Sub cboDrawerPropertyBacker_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboDrawerPropertyBacker.KeyPress
    ' Marking every keypress handled blocks typing, so the value can only come from picking a list
    ' item.
    e.Handled = True
End Sub

Private Sub cboDrawerPropertyFronts_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboDrawerPropertyFronts.KeyPress
    e.Handled = True
End Sub

Private Sub cboDrawerPropertyFronts_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDrawerPropertyFronts.TextChanged
    ' Ignores changes while no drawer exists or none is selected, such as when the combo is filled
    ' before the first drawer is placed.
    If DrawerCount > 0 And CurrentDrawerIndex >= 0 Then

        ' An emptied combo is refilled with the text of the last applied front, so NewFront is
        ' never parsed from an empty string.
        If cboDrawerPropertyFronts.Text = "" Then cboDrawerPropertyFronts.Text = FileEnclosure.ConverteFrontToString(NewFront)

        NewFront = FileEnclosure.ConverteStringToFront(Trim(cboDrawerPropertyFronts.Text))
        ' A string that converts to None leaves every drawer's front as it was; any other front
        ' overwrites all slots 0 to 19, placed or not.
        If NewFront <> clsFileEnclosure.DrawerFronts.None Then
            Dim Index As Integer = 0
            Do While Index <= 19
                _Drawer(Index).Front = NewFront
                Index += 1
            Loop
        End If
        ' The pulls list is rebuilt from the front text even when that text converted to None.
        Call FileEnclosure.AddItemToDrawerOptionComboBox((Trim(cboDrawerPropertyFronts.Text)), cboDrawerPropertyPulls)
    End If
End Sub


Private Sub cboDrawerPropertyPulls_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboDrawerPropertyPulls.KeyPress
    e.Handled = True
End Sub

Private Sub cboDrawerPropertyPulls_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDrawerPropertyPulls.TextChanged
    If DrawerCount > 0 And CurrentDrawerIndex >= 0 Then

        ' Same refill rule as the fronts combo: empty text falls back to the last applied pull.
        If cboDrawerPropertyPulls.Text = "" Then cboDrawerPropertyPulls.Text = FileEnclosure.ConvertePullToString(NewPull)

        NewPull = FileEnclosure.ConverteStringToPull(Trim(cboDrawerPropertyPulls.Text))
        ' Only a recognised pull is written, and it goes to all twenty drawer slots.
        If NewPull <> clsFileEnclosure.PullStyles.None Then
            Dim Index As Integer = 0
            Do While Index <= 19
                _Drawer(Index).Pull = NewPull
                Index += 1
            Loop
        End If
    End If
End Sub

Private Sub SetPopUpMenuItem(ByVal Pt As clsPatterns.PatternTypes, ByVal I As Integer)
    ' There is no Case Else, so any other pattern type leaves the backer item's Enabled state
    ' unchanged. Unlike the case menu's Opening handler, the workwall branch does not check the
    ' case width.
    Select Case Pt
        Case clsPatterns.PatternTypes.Workwall
            If (_FileCase(I).HorizontalType = clsPatterns.HorizontalTypes.Horizontal Or _
                    _FileCase(I).HorizontalType = clsPatterns.HorizontalTypes.Shell) Then
                mnuPopUpCaseWorkwallBacker.Enabled = True
            Else
                mnuPopUpCaseWorkwallBacker.Enabled = False
            End If

        Case clsPatterns.PatternTypes.FileEnclosure
            mnuPopUpCaseWorkwallBacker.Enabled = False

    End Select
End Sub

Private Sub ContextMenuCase_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuCase.Opening
    ' The size lists are cleared and given placeholder text on every opening, so they always
    ' reflect the case under the menu.
    cboHeight.Items.Clear()
    cboHeight.Text = "Select Height"
    cboWidth.Items.Clear()
    cboWidth.Text = "Select Width"
    If PatternType = clsPatterns.PatternTypes.Workwall Then
        If (_FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Horizontal Or _
                _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Shell) Then
            ' Example: a Horizontal workwall case of width CW_72 enables the backer item; the same
            ' case at any width other than 72, 96 or 120 disables it.
            If (_FileCase(CurrentCaseIndex).CaseWidth = clsPatterns.CaseWidths.CW_72 Or
                    _FileCase(CurrentCaseIndex).CaseWidth = clsPatterns.CaseWidths.CW_96 Or
                    _FileCase(CurrentCaseIndex).CaseWidth = clsPatterns.CaseWidths.CW_120) Then
                mnuPopUpCaseWorkwallBacker.Enabled = True
            Else
                mnuPopUpCaseWorkwallBacker.Enabled = False
            End If
        Else
            mnuPopUpCaseWorkwallBacker.Enabled = False
        End If
    Else
        mnuPopUpCaseWorkwallBacker.Enabled = False
    End If
    Call Patterns.AddHeightToComboHeight(PatternType, cboHeight, _FileCase(CurrentCaseIndex).HorizontalType)
    ' The width choices also depend on the case's CaseError value, not just the pattern and
    ' horizontal type.
    Call Patterns.AddWidthToComboWidth(cboWidth, PatternType, _FileCase(CurrentCaseIndex).HorizontalType, _
                              _FileCase(CurrentCaseIndex).CaseError)

    ' Copy and change-materials are offered only when PatternSide is 1. Copy also requires a
    ' Horizontal or Shell case.
    If PatternSide = 1 Then
        If _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Horizontal _
            Or _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Shell Then
            mnupopUpCaseCopy.Enabled = True
        Else
            mnupopUpCaseCopy.Enabled = False
        End If
        mnuPopUpCaseChangeMaterials.Enabled = True
    Else
        mnupopUpCaseCopy.Enabled = False
        mnuPopUpCaseChangeMaterials.Enabled = False
    End If
End Sub

Private Sub mnupopUpCaseCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnupopUpCaseCopy.Click
    ' Copying only records which case is the source; nothing is duplicated until a later paste
    ' reads storedCaseIndex.
    storedCaseIndex = CurrentCaseIndex
End Sub

Private Sub mnuPopupCopyAll_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPopupCopyAll.MouseLeave
    StatusHelptext.Text = ""
End Sub

Private Sub mnuPopupCopyAll_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles mnuPopupCopyAll.MouseMove
    StatusHelptext.Text = "press and hold ctrol key; click to paste. "
End Sub

Private Sub mnuPopupCopyShelf_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPopupCopyShelf.MouseLeave
    StatusHelptext.Text = ""
End Sub

Private Sub mnuPopupCopyShelf_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles mnuPopupCopyShelf.MouseMove
    StatusHelptext.Text = "press and hold ctrol key; click to paste. "
End Sub

Private Sub mnuPopUpCopyLateralFile_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles mnuPopUpCopyLateralFile.MouseMove
    StatusHelptext.Text = "press and hold ctrol key; click to paste. "
End Sub

Private Sub MoveNextCaseUpLeft(ByVal Index As Integer, ByVal currentIndex As Integer)
    With _FileCase(Index)
        ' Only cases to the right of the current case move, each shifting left by the current
        ' case's width. Example: current case at Left 100 with Width 36 and a case at Left 136
        ' with CaseLocation 3 give Left 100 and CaseLocation 2.
        If .Left > _FileCase(currentIndex).Left Then
            .Left = .Left - _FileCase(currentIndex).Width
            .CaseLocation -= 1
            ' The size and group labels are repositioned from the case's new Left so they stay
            ' attached to it.
            SizeLabel(Index).Location = CaseSizeLocation(_FileCase(Index), SizeLabel(Index), _
                                     PowerLabel(Index), verticalLabel(Index))
            GroupId(Index).Location = GroupIDLocation(_FileCase(Index), GroupId(Index))
        End If
    End With
End Sub


Private Sub MoveDrawerUpToCaseLeft(ByVal index As Integer)
    Dim i As Integer = 0
    ' The loop body runs before the test, so slots 0 through 19 are scanned. Exit Do stops at the
    ' first placed drawer on this case, so at most one drawer is realigned.
    Do
        If _Drawer(i).Placed AndAlso _Drawer(i).BaseCaseIndex = index Then
            If _FileCase(index).Type = ctlFileCase.CaseTypes.FullCase Then
                ' A full case sets the drawer in by NewDepth plus 6 from the case's left edge; any
                ' other case type puts it 1 left of that edge.
                _Drawer(i).Left = _FileCase(index).Left + NewDepth + 6
            Else
                _Drawer(i).Left = _FileCase(index).Left - 1
            End If
            Exit Do
        End If
        i += 1
    Loop While i <= 19
End Sub
End Class
