' Turns the option codes stored on panel 0 (cPanel(0)) and on the current tile
' (cTile(intcurrentTile)) into tooltip text, and keeps the panel, tile and top-trim property grids
' in step with that state. Hover handlers build the shared Tips string and pass it to SetToolTips.
' Property-change handlers copy any SIF Tag 3 edit into strTag3, redraw the grid and set
' mDeclare.typeChanged. While a grid's SelectedObject is being rebuilt, the newProperty flag is
' raised so the selection-changed handlers ignore the events that causes. ShowPropertyWindow
' brings a grid to the front and PropertyWindowUpdtated redraws the grid chosen by the same flags.
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region "events"

    ''' <summary>
    ''' Maps panel 0's one-character beltline power code to a description; any code not listed,
    ''' including "N", falls to "No Beltline Power".
    ''' </summary>
    Private Sub lblBeltlinePower_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBeltlinePower.MouseHover
        Select Case (cPanel(0).pBeltlinePower)

            Case "3"
                Tips = "3-Circuit Power"
            Case "2"
                Tips = "4-Circuit 2+2 Power"
            Case "4"
                Tips = "4-Circuit 3+1 Power"
            Case "Y"
                Tips = "3-Circuit New York City Power"
            Case "W"
                Tips = "4-Circuit 2+2 New York City Power"
            Case "V"
                Tips = "4-Circuit 3+1 New York City Power"
            Case "C"
                Tips = "Hardwired"
            Case Else
                Tips = "No Beltline Power"
        End Select
        ' Height qualifiers are added only when the code is not "N", always in the order standing,
        ' below work surface, beltline; for example code "3" with standing and beltline height set
        ' gives "3-Circuit Power; Standing high; Beltline height".
        If cPanel(0).pBeltlinePower <> "N" Then
            If cPanel(0).pStandingHeight Then Tips = Tips & "; Standing high"
            If cPanel(0).pBelowWorksurface Then Tips = Tips & "; Below work surface"
            If cPanel(0).pBeltlineHeight Then Tips = Tips & "; Beltline height"

        End If
        SetToolTips(lblBeltlinePower, Tips, "Beltline Power Option", ToolTipIcon.Info)
    End Sub

    ''' <summary>
    ''' Both raceway power labels share this handler, and the tip always describes panel 0's raceway
    ''' code whichever label was hovered. There is no Case Else, so a code not listed leaves Tips
    ''' holding the text from the last hover.
    ''' </summary>
    Private Sub lblRacewayPower_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRacewayPower_0.MouseHover, lblRacewayPower_1.MouseHover
        Select Case (cPanel(0).pRacewayPower)
            Case "N"
                Tips = "No Raceway Power"
            Case "3"
                Tips = "3-Circuit Power"
            Case "2"
                Tips = "4-Circuit 2+2 Power"
            Case "4"
                Tips = "4-Circuit 3+1 Power"
            Case "Y"
                Tips = "3-Circuit New Yourk City Power"
            Case "W"
                Tips = "4-Circuit 2+2 New Yourk City Power"
            Case "V"
                Tips = "4-Circuit 3+1 New Yourk City Power"
            Case "8"
                Tips = "3-Circuit Architectural Power"
            Case "Q"
                Tips = "3-Circuit, New York City, Architectural Power"
            Case "C"
                Tips = "Hardwire (Chicago) Power"
            Case "7"
                Tips = "4-Circuit 3+1 Architectural Power"
            Case "J"
                Tips = "4-Circuit 3+1, New York City, Architectural Power"
            Case "9"
                Tips = "4-Circuit 2+2 Architectural Power"
            Case "K"
                Tips = "4-Circuit 2+2, New York City, Architectural Power"
        End Select
        SetToolTips(sender, Tips, "Base Raceway Power Option", ToolTipIcon.Info)
    End Sub

    ''' <summary>
    ''' Inside and outside covers use the same letter codes but read separate fields on panel 0; a
    ''' code not listed keeps the previous Tips text.
    ''' </summary>
    Private Sub lblCover_Inside_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCover_Inside.MouseHover
        Select Case (cPanel(0).pRacewayCover_Inside)
            Case "H"
                Tips = "Raceway Cover Inside with knockouts."
            Case "B"
                Tips = "Raceway Cover Inside without knockouts."
            Case "G"
                Tips = "Add Single Gang Raceway Cover."
            Case "N"
                Tips = "No Raceway Cover."
            Case "O"
                Tips = "Open Base."
        End Select
        SetToolTips(sender, Tips, "Raceway Cover Option", ToolTipIcon.Info)
    End Sub

    Private Sub lblCover_Outside_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCover_Outside.MouseHover
        Select Case (cPanel(0).pRacewayCover_Outside)
            Case "H"
                Tips = "Raceway Cover Outside with knockouts."
            Case "B"
                Tips = "Raceway Cover Outside without knockouts."
            Case "G"
                Tips = "Add Single Gang Raceway Cover."
            Case "N"
                Tips = "No Raceway Cover."
            Case "O"
                Tips = "Open Base."
        End Select
        SetToolTips(sender, Tips, "Raceway Cover Option", ToolTipIcon.Info)
    End Sub

    ''' <summary>
    ''' Only the L value of SlidingDoorLock reads as locking; every other value is shown as
    ''' non-locking.
    ''' </summary>
    Private Sub lblLocking_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblLocking.MouseHover
        If cPanel(0).pSlidingDoorLocking = cHCPanel.SlidingDoorLock.L Then
            Tips = "Locking"
        Else
            Tips = "Non-Locking"
        End If
        SetToolTips(sender, Tips, "Locking Options", ToolTipIcon.Info)
    End Sub

    ''' <summary>
    ''' Moving over the side label panel clears the shared Tips text and the tooltip's icon and
    ''' title.
    ''' </summary>
    Private Sub pnlSideLabel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlSideLabel.MouseMove
        Tips = ""
        Me.ToolTip.ToolTipIcon = ToolTipIcon.None
        Me.ToolTip.ToolTipTitle = Nothing
    End Sub
    ''' <summary>
    ''' Shared by the three frame part-number labels; leaving any of them blanks the status text and
    ''' passes no icon.
    ''' </summary>
    Private Sub lblFrame0PN_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblFrame0PN.MouseLeave, lblFrame2PN.MouseLeave, lblFrame1PN.MouseLeave
        Dim J As Integer = CType(sender, Label).Tag
        Tips = ""
        Status_Text_Icon(Tips, Nothing)
    End Sub
    ''' <summary>
    ''' Each label's Tag holds the panel index used for both cPanel and lblFramePN, so the Tag must
    ''' convert to an integer. Full and Open panels share the text "Full Panel Frame".
    ''' </summary>
    Private Sub lblFrame1PN_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblFrame0PN.MouseHover, lblFrame2PN.MouseHover, lblFrame1PN.MouseHover
        Dim J As Integer = CType(sender, Label).Tag
        Select Case cPanel(J).Type
            Case cHCPanel.PanelTypes.PT_Full, cHCPanel.PanelTypes.PT_Open
                Tips = "Full Panel Frame"
            Case cHCPanel.PanelTypes.PT_Glass
                Tips = "Glass Panel"
            Case cHCPanel.PanelTypes.PT_Glass_NoRaceway
                Tips = "Glass Panel Without Raceway"
            Case cHCPanel.PanelTypes.PT_GlassStack
                Tips = "Glass Stack"
            Case cHCPanel.PanelTypes.PT_SlidingDoor
                Tips = "Sliding Door"
            Case cHCPanel.PanelTypes.PT_Stack
                Tips = "Stack Frame"
        End Select
        ' Arguments are in a different order from the other hovers: the part number is the tip
        ' body and the panel type is the title.
        SetToolTips(sender, lblFramePN(J).Text, Tips, ToolTipIcon.Info)
    End Sub

    ''' <summary>
    ''' Dispatches on each toolbar button's Tag string, not on its caption.
    ''' </summary>
    Private Sub PanelTypeToolBar_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles PanelTypeTooBar.ItemClicked
        Dim strItem As String = e.ClickedItem.Tag.ToString
        Dim strSelectedtype As String
        Dim I As Integer
        Dim J As Integer
        Select Case strItem
            Case "Save"
                SaveFiles()
            Case "Open"
                ' Open needs an existing list selection, meaning SelectedListIndex is 0 or more.
                If mDeclare.SelectedListIndex < 0 Then
                    MsgBox("Please select one type to open.", MsgBoxStyle.Information, mDeclare.STITLE)
                Else
                    OpenPanelTypeSelected()
                End If
            Case "Preview"
                ' MultiselectedIndex refreshes SelectedListIndex and SelectedTypes; preview runs
                ' only when it returns more than zero, and gets the last item index together with
                ' SelectedTypes.
                mDeclare.SelectedListIndex = MultiselectedIndex()
                If mDeclare.SelectedListIndex > 0 Then
                    SetPrintVariables(lstTypesList.Items.Count - 1, mDeclare.SelectedTypes)
                Else
                    MsgBox("Please select panel type(s) to preview.", MsgBoxStyle.Information, mDeclare.STITLE)
                End If
            Case "Delete"
                ' Before deleting, checks whether the type now loaded (strPanelTypeName plus
                ' ".pty") is among SelectedTypes, scanning one entry per list item.
                strSelectedtype = vbNullString
                mDeclare.SelectedListIndex = MultiselectedIndex()
                If mDeclare.SelectedListIndex > 0 Then
                    For I = 0 To lstTypesList.Items.Count - 1
                        If mDeclare.SelectedTypes(I) = mDeclare.strPanelTypeName + ".pty" Then
                            strSelectedtype = mDeclare.SelectedTypes(I)
                        End If
                    Next
                End If
                ' cmm.DeletPanelTypeSelected works from the list box and the project, 3D symbol
                ' and SIF folders. Only when it returns True and the loaded type was among those
                ' selected do ClearFrame and then SetPanelUp reset the editor.
                If cmm.DeletPanelTypeSelected(lstTypesList, mDeclare.strTheProjectPath, mDeclare.strThe3DSym_Dir, mDeclare.strTheSIFFiles_Dir) = True Then
                    If strSelectedtype = mDeclare.strPanelTypeName + ".pty" Then
                        ClearFrame()
                        SetPanelUp()
                    End If
                End If
            Case "Refresh"
                lstTypesList.Refresh()
            Case "Select"
                ' Marks every item selected. This relies on the list box allowing multiple
                ' selection, because in single-selection mode only the last item would stay
                ' selected.
                For J = 0 To lstTypesList.Items.Count - 1
                    lstTypesList.SetSelected(J, True)
                Next
        End Select
    End Sub
#End Region

#Region "Property"
    ''' <summary>
    ''' Every panel property edit first recomputes panel 0's part number. A Tag3 edit is also copied
    ''' into strTag3, which is the value later passed to new cPanelFrameProperty, cPadProperty and
    ''' cTopTrimProperty objects.
    ''' </summary>
    Private Sub PropertyGrid_PropertyValueChanged(ByVal s As Object, ByVal e As System.Windows.Forms.PropertyValueChangedEventArgs) Handles PanelPropertyGrid.PropertyValueChanged
        AssignPanelPartNumber(0)
        Select Case e.ChangedItem.PropertyDescriptor.Name
            Case "Tag3"
                strTag3 = e.ChangedItem.Value
        End Select
        PropertyWindowUpdtated(False, False)
        mDeclare.typeChanged = True
    End Sub
    Private Sub PanelPropertyGrid_SelectedGridItemChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.SelectedGridItemChangedEventArgs) Handles PanelPropertyGrid.SelectedGridItemChanged
        ' Ignored while newProperty is set, that is while a property object is being rebuilt.
        If newProperty Then Exit Sub
        ' Selections labelled "Panel Frame" or "SIF Tag" are dropped before the descriptor name is
        ' read.
        If (e.NewSelection.Label = "Panel Frame" Or e.NewSelection.Label = "SIF Tag") Then Exit Sub
        Select Case e.NewSelection.PropertyDescriptor.Name
            Case "Options"
                ' Selecting the Options row opens the panel catalog view for selectedPanelIndex.
                CatalogView_Panel(selectedPanelIndex, True, True, False)
        End Select
        ' Re-selects the current grid item after the catalog view has run.
        PanelPropertyGrid.SelectedGridItem.Select()
    End Sub
    Private Sub ElementPropertyGrid_SelectedGridItemChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.SelectedGridItemChangedEventArgs) Handles ElementPropertyGrid.SelectedGridItemChanged
        If newProperty Then Exit Sub
        ' A negative intcurrentTile means no tile is current, so there is nothing to edit.
        If intcurrentTile < 0 Then Exit Sub
        If (e.NewSelection.Label = "Pad" Or e.NewSelection.Label = "SIF Tag") Then Exit Sub
        Select Case e.NewSelection.PropertyDescriptor.Name
            Case "Options"
                ' Special tiles have no catalog. They get a message, then IncompleteOptions and a
                ' grid refresh.
                If cTile(intcurrentTile).Type = HCPAD.TileTypes.Special Then
                    MsgBox("No options Available.", MsgBoxStyle.Information)
                    IncompleteOptions(intcurrentTile)
                    ElementPropertyGrid.Refresh()
                Else
                    GetTileCatalogView()
                End If
                ElementPropertyGrid.SelectedGridItem.Select()
            Case "Color"
                ' Colour editing applies only to tiles whose Tag reads "Fabric", and starts from
                ' the tile's ButtonColor.
                If cTile(intcurrentTile).Tag.ToString = "Fabric" Then
                    EditTileColor(cTile(intcurrentTile).ButtonColor, True)
                    ElementPropertyGrid.SelectedGridItem.Select()
                End If
        End Select
    End Sub


    ''' <summary>
    ''' Relies on intcurrentTile pointing at the tile whose cPadProperty the grid shows, since every
    ''' edit is applied to that tile.
    ''' </summary>
    Private Sub ElementPropertyGrid_PropertyValueChanged(ByVal s As Object, ByVal e As System.Windows.Forms.PropertyValueChangedEventArgs) Handles ElementPropertyGrid.PropertyValueChanged
        With cTile(intcurrentTile)
            Select Case e.ChangedItem.PropertyDescriptor.Name
                Case "Color"
                    .Refresh()
                Case "Options"
                    If cTile(intcurrentTile).Type = HCPAD.TileTypes.Special Then
                        IncompleteOptions(intcurrentTile)
                        ElementPropertyGrid.Refresh()
                    End If
                Case "Tag3"
                    strTag3 = CType(e.ChangedItem.Value, String)
            End Select
            ' Passing True as the second flag selects ElementPropertyGrid for the redraw.
            PropertyWindowUpdtated(False, True)
            mDeclare.typeChanged = True
        End With
    End Sub

    Private Sub GetTileCatalogView()
        ' The last catalog-view argument is True only when the tile's TileON_Counter is above
        ' zero.
        If cTile(intcurrentTile).TileON_Counter > 0 Then
            CatalogView_Tile(intcurrentTile, False, False, True)
        Else
            CatalogView_Tile(intcurrentTile, False, False, False)
        End If
        ' The counter is read again after the catalog view, so the value it leaves decides the
        ' flag; zero or less marks the tile incomplete.
        If cTile(intcurrentTile).TileON_Counter <= 0 Then cTile(intcurrentTile).Complete = False
    End Sub
    Private Sub mnuCatalogView_Tile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCatalogView_Tile.Click
        GetTileCatalogView()
        ' newProperty wraps the grid refresh so SelectedGridItemChanged does not reopen the
        ' catalog while the window is redrawn.
        newProperty = True
        ShowPropertyWindow(False, True)
        PropertyWindowUpdtated(False, True)
        newProperty = False
    End Sub

    ''' <summary>
    ''' Clears the grid first, then builds a new cPanelFrameProperty only for a visible panel; a
    ''' hidden panel leaves the grid empty, but it is still brought to the front.
    ''' </summary>
    Private Sub UpdateFrameProperty(ByVal I As Integer)
        Me.PanelPropertyGrid.SelectedObject = Nothing
        newProperty = True
        With cPanel(I)
            If .Visible Then
                Me.PanelPropertyGrid.SelectedObject = New cPanelFrameProperty(strTag3, I)
                Me.PanelPropertyGrid.Refresh()
            End If
        End With
        ShowPropertyWindow(False, False)
        newProperty = False
    End Sub


    ''' <summary>
    ''' Unlike the frame version, the tile grid is brought forward only when the tile is placed;
    ''' otherwise it stays empty and out of view.
    ''' </summary>
    Private Sub UpdatePadProperty(ByVal I As Integer)
        Me.ElementPropertyGrid.SelectedObject = Nothing
        newProperty = True
        With cTile(I)
            If .Placed Then
                Me.ElementPropertyGrid.SelectedObject = New cPadProperty(strTag3, I)
                Me.ElementPropertyGrid.Refresh()
                ShowPropertyWindow(False, True)
            End If
        End With
        newProperty = False
    End Sub

    Private Sub lstTypesList_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstTypesList.MouseEnter
        ' Expands the types list to 142 by 340 only when it is at its collapsed height and its
        ' items need more room. Entering pnlGroup or leaving pnlProperty shrinks it back to
        ' lstTypeHeight.
        If Me.lstTypesList.Height = lstTypeHeight And Me.lstTypesList.PreferredHeight > lstTypeHeight Then
            Me.lstTypesList.Size = New System.Drawing.Size(142, 340)
        End If
    End Sub

    Private Sub pnlGroup_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlGroup.MouseEnter
        If lstTypesList.Height > lstTypeHeight Then
            Me.lstTypesList.Size = New System.Drawing.Size(142, lstTypeHeight)
        End If
    End Sub

    Private Sub pnlProperty_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlProperty.MouseLeave
        If lstTypesList.Height > lstTypeHeight Then
            Me.lstTypesList.Size = New System.Drawing.Size(142, lstTypeHeight)
        End If
    End Sub

    ''' <summary>
    ''' The top-trim grid is always rebuilt from strTag3 and then shown in front.
    ''' </summary>
    Private Sub UpdateToptrimProperty()
        Me.ToptrimPropertyGrid.SelectedObject = Nothing
        With cPanel(0)
            Me.ToptrimPropertyGrid.SelectedObject = New cTopTrimProperty(strTag3)
        End With
        ShowPropertyWindow(True, False)
    End Sub

    ''' <summary>
    ''' The tile flag wins over isToptrim, so (True, True) shows "Tile Properties".
    ''' </summary>
    Private Sub ShowPropertyWindow(ByVal isToptrim As Boolean, ByVal tile As Boolean)
        If tile = False Then
            If isToptrim Then
                Me.lblProperties.Text = "Toptrim Properties"
                Me.ToptrimPropertyGrid.BringToFront()
            Else
                Me.lblProperties.Text = "Panel Frame Properties"
                Me.PanelPropertyGrid.BringToFront()
            End If
        Else
            Me.ElementPropertyGrid.BringToFront()
            Me.lblProperties.Text = "Tile Properties"
        End If

        ' Every call switches the docking tab to the properties page.
        Me.C1DockingTab.SelectedTab = Me.c1dtpProperties
    End Sub

    ''' <summary>
    ''' Same rule as ShowPropertyWindow: isFascia wins over isToptrim. Update paints any pending
    ''' invalid areas before Refresh redraws the whole grid.
    ''' </summary>
    Private Sub PropertyWindowUpdtated(ByVal isToptrim As Boolean, ByVal isFascia As Boolean)
        If Not isFascia Then
            If isToptrim Then
                Me.ToptrimPropertyGrid.Update()
                Me.ToptrimPropertyGrid.Refresh()
            Else
                Me.PanelPropertyGrid.Update()
                Me.PanelPropertyGrid.Refresh()
            End If
        Else
            Me.ElementPropertyGrid.Update()
            Me.ElementPropertyGrid.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Scans tiles 0 to 14 for any placed one to enable the clear and match items.
    ''' </summary>
    Private Sub UpdatePanelOptionMenu()
        Dim I As Integer
        Dim boolTile As Boolean
        For I = 0 To 14
            If cTile(I).Placed Then
                boolTile = True
                Exit For
            End If
        Next
        mnuCClearAll.Enabled = boolTile
        mnuClearAll.Enabled = boolTile
        mnuMatch.Enabled = boolTile
        mnuCMatch.Enabled = boolTile
        mnuPanelOptions.Enabled = cPanel(0).Visible

        ' The remove items follow the visibility of the panel indexed by panel 0's StackOnCount;
        ' for example, with StackOnCount 2 they track cPanel(2).Visible.
        mnuCRemoveTop.Enabled = cPanel(cPanel(0).StackOnCount).Visible
        mnuCRemoveAll.Enabled = cPanel(cPanel(0).StackOnCount).Visible
        mnuRemoveAll.Enabled = cPanel(cPanel(0).StackOnCount).Visible
        mnuRemoveTop.Enabled = cPanel(cPanel(0).StackOnCount).Visible

    End Sub
    ''' <summary>
    ''' Catalog view is enabled only while an option-editing flag is set. OptionEditing is reset
    ''' here each time the menu opens, but topCapOptionEditing is left as it is.
    ''' </summary>
    Private Sub mnuPopupPanel_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles mnuPopupPanel.Opening
        UpdatePanelOptionMenu()
        If OptionEditing Or topCapOptionEditing Then
            mnuCatalogView_Panel.Enabled = True
            OptionEditing = False
        Else
            mnuCatalogView_Panel.Enabled = False
        End If
    End Sub

    Private Sub mnuOptions_DropDownOpening(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOptions.DropDownOpening
        UpdatePanelOptionMenu()
    End Sub
#End Region

#Region "Misc"
    ''' <summary>
    ''' Enter saves only when cboTypes holds a type name.
    ''' </summary>
    Private Sub TextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            If Me.cboTypes.Text <> "" Then
                SaveFiles()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the description into panel 0 on every keystroke, so the grid always shows the current
    ''' text.
    ''' </summary>
    Private Sub txtPanelTypeDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPanelTypeDescription.TextChanged
        cPanel(0).TypeDescription = txtPanelTypeDescription.Text
        PanelPropertyGrid.Refresh()
        PanelPropertyGrid.Update()
    End Sub
    Private Sub txtPanelTypeDescription_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPanelTypeDescription.MouseHover
        ' The tooltip repeats the full description text, with no title or icon.
        SetToolTips(CType(sender, TextBox), Me.txtPanelTypeDescription.Text, "", ToolTipIcon.None)
    End Sub
    Private Sub txtPanelTypeDescription_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPanelTypeDescription.Leave
        SetToolTips(CType(sender, Control), "", "", ToolTipIcon.None)
    End Sub
    ''' <summary>
    ''' A click on the type panel sets selectedPanelIndex back to 0, so a later panel catalog view
    ''' targets panel 0.
    ''' </summary>
    Private Sub pnlType_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlType.MouseUp
        selectedPanelIndex = 0
    End Sub
    ''' <summary>
    ''' Enter in either the type combo or the description box saves, provided the combo is not
    ''' empty.
    ''' </summary>
    Private Sub cboTypes_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTypes.KeyUp, txtPanelTypeDescription.KeyUp
        If e.KeyCode = Keys.Enter Then
            If Me.cboTypes.Text <> "" Then
                SaveFiles()
            End If
        End If
    End Sub

    Private Sub mnuPopupTile_Opened(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPopupTile.Opened
        ' Catalog view is disabled for Special tiles, matching the message the tile grid shows for
        ' them.
        If cTile(intcurrentTile).Type = HCPAD.TileTypes.Special Then
            mnuCatalogView_Tile.Enabled = False
        Else
            mnuCatalogView_Tile.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The PrintPreview flag is cleared whenever the form becomes visible.
    ''' </summary>
    Private Sub frmBuilder_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            If PrintPreview = True Then
                PrintPreview = False
            End If
        End If
    End Sub

    Private Sub mnuSIFTAG3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSIFTAG3.Click
        ' TopMost is turned off while the input box is open and then set back to boolAlwaysOnTop.
        Me.TopMost = False
        Dim thetag As String = InputBox(vbLf & "Enter the new SIF Tag 3 value below:", "SIF Tag 3 Value", strTag3)
        ' InputBox returns an empty string on Cancel, so Cancel or a blank entry leaves strTag3
        ' and the frame grid unchanged.
        If thetag <> "" Then
            strTag3 = thetag
            UpdateFrameProperty(0)
        End If
        Me.TopMost = boolAlwaysOnTop
    End Sub

    Private Sub mnuPopupTile_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles mnuPopupTile.Opening
    End Sub
#End Region

End Class
