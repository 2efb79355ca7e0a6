' Handles mouse and menu events for the builder form's catalog tiles, catalog palette pictures,
' panel faces, panel type combo box and property grid, and passes the real work to form helpers
' such as TileMouseDown, newTile_MouseDown, CatalogView_Panel and EditTileColor. The handlers talk
' to each other through shared form fields: IntcurrentTile and selectedPanelIndex record which
' tile or panel was last pressed, Dragging and SavedSCIndex span one tile drag, and PopUpLocation
' carries the face chosen by a right-click. The order of events matters: a right-button MouseDown
' must set PopUpLocation and selectedPanelIndex before mnuPopupPanel opens, because the Opened
' handler and the colour commands read those values. A tile drag runs as MouseDown, then
' MouseMove, then MouseUp, and only while Ctrl is not held.
Imports System.Drawing.Imaging
Imports PBPrint
Imports PBComm
Imports DragButton

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region "Initiallization & Control SetUp"

#End Region


#Region "Catalog Cell Click Events"
    Private Sub cTile_MouseDown(sender As Object, e As MouseEventArgs)
        ' IntcurrentTile is set on every press, whatever the button, so the tile context-menu
        ' commands (mnuTileToDefault, mnuDefaultToTile, mnuTileProperties) later act on this pad.
        Dim Index As Short = CType(sender, HWPAD).Index
        IntcurrentTile = Index

        ' A left press without Ctrl starts a drag. Any other press, including a left press with
        ' Ctrl held, falls to the Else branch, which stops any drag and only prepares the context
        ' menu.
        If e.Button = Windows.Forms.MouseButtons.Left And CtrL_Down = False Then
            Me.Cursor = cCursors.customCursors(0)
            ' The cross-bar index is stored before the drag begins so cTile_MouseUp can compare it
            ' with the pad's level after the drop and remove a cross-bar that is no longer used.
            SavedSCIndex = FindStructuralPadIndex(Index)
            TileMouseDown(Index, cTile(Index).Type, cTile(Index).TileHeight, e, True)
        Else        'right click
            Dragging = False

            Dim strTag As String = CType(cTile(Index), Control).Tag.ToString
            ' Only a tile whose Tag text is exactly "Fabric" shows the tile colour item in the
            ' context menu.
            If strTag = "Fabric" Then
                Me.mnuTileColor.Visible = True
            Else
                Me.mnuTileColor.Visible = False
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Returns the pad's level as a structural cross-bar index, or 0 when no cross-bar is tied to
    ''' the pad. A non-zero result needs all of these: level above 1, the cross-bar for that level
    ''' visible, and a pad type of Slat, Fabric_Hard or Technolegy_Slat. Example: a Slat at level 3
    ''' with cross-bar 3 visible gives 3 when the opposite pad is an Acoustic tile at level 3. It
    ''' gives 0 when the opposite pad is also a Slat, or when it sits at level 2. Level-1 pads
    ''' always give 0.
    ''' </summary>
    Private Function FindStructuralPadIndex(ByVal Index As Integer) As Integer
        Dim iSCIndex As Integer
        Dim iOtherSideIndex As Integer

        If cTile(Index).Level > 1 Then
            If SCrossBar(cTile(Index).Level).Visible = True Then
                Select Case cTile(Index).Type
                    Case HWPAD.TileTypes.Slat, HWPAD.TileTypes.Fabric_Hard, HWPAD.TileTypes.Technolegy_Slat
                        ' When the opposite-side lookup returns 100, the pad's own level is used
                        ' at once. For any other return, the opposite pad's type and level decide.
                        iOtherSideIndex = FindPad_OppositeSide_Idx(Index)
                        If iOtherSideIndex <> 100 Then
                            ' If the opposite pad is also one of the three types, the result stays
                            ' 0.
                            If cTile(iOtherSideIndex).Type <> HWPAD.TileTypes.Slat And _
                               cTile(iOtherSideIndex).Type <> HWPAD.TileTypes.Fabric_Hard And _
                               cTile(iOtherSideIndex).Type <> HWPAD.TileTypes.Technolegy_Slat Then
                                If cTile(iOtherSideIndex).Level = cTile(Index).Level Then
                                    iSCIndex = cTile(Index).Level
                                End If
                            End If
                        Else
                            iSCIndex = cTile(Index).Level
                        End If
                End Select
            End If
        End If

        ' iSCIndex starts at the Integer default of 0, so every path that assigns nothing returns
        ' 0. cTile_MouseUp treats 0 as nothing to clean up.
        Return iSCIndex

    End Function

    Private Sub cTile_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        ' Leaving a tile puts the cursor back to the default and clears the status bar text and
        ' icon set by cTile_MouseMove.
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Status_Text_Icon("", Nothing)
    End Sub

    Private Sub cTile_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim Index As Short = CType(sender, HWPAD).Index

        ' During a left-button drag started by cTile_MouseDown, movement goes to TileMouseMove.
        ' Otherwise, with Ctrl up, the hover cursor and a hint are shown. With Ctrl held, nothing
        ' changes.
        If Dragging = True And e.Button = Windows.Forms.MouseButtons.Left And CtrL_Down = False Then
            TileMouseMove(Index)
        Else
            If CtrL_Down = False Then
                Me.Cursor = cCursors.customCursors(1)
                Status_Text_Icon("Right click for Options", Nothing)
            End If
        End If
    End Sub

#Region "Mouse Up"
    Private Sub cTile_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim Index As Short = CType(sender, HWPAD).Index

        ' Only a drag started in cTile_MouseDown is finished here. A release with Ctrl held leaves
        ' Dragging as it was.
        If Dragging = True And CtrL_Down = False Then
            TileMouseUp(Index, True)
            ' Dragging is cleared after TileMouseUp, so the helper still runs while the drag state
            ' is set.
            Dragging = False

            ' cleanup any structural cross-bar not assigned to a pad
            If cTile(Index).Level <> SavedSCIndex Then
                ' The level is read after TileMouseUp has placed the pad. Example: SavedSCIndex 3
                ' and a drop at level 2 removes cross-bar 3 and resets the saved index to 0. A
                ' drop back at level 3 keeps the cross-bar, and SavedSCIndex keeps its value.
                If SavedSCIndex > 0 Then
                    RemoveStructuralcrossBar(SavedSCIndex)
                    SavedSCIndex = 0
                End If
            End If

            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If
    End Sub

    Private Sub Ex_Acoustic3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_Acoustic3.MouseDown, Ex_Acoustic2.MouseDown, Ex_Acoustic0.MouseDown
        ' Each palette handler below follows this pattern. A left press while RunCatalog is False
        ' passes the picture box Tag and a fixed tile type to newTile_MouseDown. Other buttons, or
        ' a press while RunCatalog is True, do nothing. Pictures that share one handler create the
        ' same tile type.
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            newTile_MouseDown(CType(sender, PictureBox).Tag, e, HWPAD.TileTypes.Acoustic)
        End If
    End Sub

    Private Sub Ex_Special0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_Special0.MouseDown, Ex_Special2.MouseDown, Ex_Special3.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            newTile_MouseDown(CType(sender, PictureBox).Tag, e, HWPAD.TileTypes.Special)
        End If
    End Sub

    Private Sub Ex_Wood_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_Wood0.MouseDown, Ex_Wood1.MouseDown, Ex_Wood2.MouseDown, Ex_Wood3.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            newTile_MouseDown(CType(sender, PictureBox).Tag, e, HWPAD.TileTypes.Wood)
        End If
    End Sub

    Private Sub Ex_WoodSet5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_WoodSet4.MouseDown, Ex_WoodSet5.MouseDown, Ex_WoodSet6.MouseDown, Ex_WoodSet7.MouseDown, Ex_WoodSet8.MouseDown, Ex_WoodSet9.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            ' The six WoodSet pictures all create Wood_Sets tiles, which are a separate type from
            ' the Wood handler above.
            newTile_MouseDown(CType(sender, PictureBox).Tag, e, HWPAD.TileTypes.Wood_Sets)
        End If
    End Sub

    Private Sub Ex_Monolithic4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_Monolithic4.MouseDown, Ex_Monolithic5.MouseDown, Ex_Monolithic6.MouseDown, Ex_Monolithic7.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            newTile_MouseDown(CType(sender, PictureBox).Tag, e, HWPAD.TileTypes.Monolithic_Removable)
        End If
    End Sub

    Private Sub Ex_Open2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_Open1.MouseDown, Ex_Open2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            ' Ex_Open1 and Ex_Open2 both create Open_PT tiles.
            newTile_MouseDown(CType(sender, PictureBox).Tag, e, HWPAD.TileTypes.Open_PT)
        End If
    End Sub

    Private Sub Ex_Glazed1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_SngGlazed2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            newTile_MouseDown(CType(sender, PictureBox).Tag, e, HWPAD.TileTypes.Glazed_SnglClear)
        End If
    End Sub

    Private Sub Ex_DblGlazed1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_DblGlazed2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            newTile_MouseDown(CType(sender, PictureBox).Tag, e, HWPAD.TileTypes.Glazed_DblClear)
        End If
    End Sub

    Private Sub Ex_Slat3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_Slat2.MouseDown, Ex_Slat3.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            newTile_MouseDown(CType(sender, PictureBox).Tag, e, HWPAD.TileTypes.Slat)

        End If
    End Sub

    Private Sub Ex_FabHard_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_FabHard2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            newTile_MouseDown(CType(sender, PictureBox).Tag, e, HWPAD.TileTypes.Fabric_Hard)
        End If
    End Sub

    Private Sub Ex_PortedFab3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_PortedFab2.MouseDown, Ex_PortedFab3.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            ' The ported fabric pictures map to Technolegy_Fab. The ported slat handler below maps
            ' to Technolegy_Slat, one of the three types that FindStructuralPadIndex ties to
            ' cross-bars.
            newTile_MouseDown(CType(sender, PictureBox).Tag, e, HWPAD.TileTypes.Technolegy_Fab)
        End If
    End Sub

    Private Sub Ex_PortedSlat2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_PortedSlat2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            newTile_MouseDown(CType(sender, PictureBox).Tag, e, HWPAD.TileTypes.Technolegy_Slat)
        End If
    End Sub

    Private Sub Ex_Translucent3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_Translucent0.MouseDown, Ex_Translucent2.MouseDown, Ex_Translucent3.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            newTile_MouseDown(CType(sender, PictureBox).Tag, e, HWPAD.TileTypes.Translucent)
        End If
    End Sub

    Private Sub Ex_Scrim3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' This handler has no Handles clause, so it runs only for controls attached to it
        ' elsewhere with AddHandler.
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            newTile_MouseDown(CType(sender, PictureBox).Tag, e, HWPAD.TileTypes.Scrim)
        End If
    End Sub

    Private Sub Ex_Perforated2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_Perforated2.MouseDown, Ex_Perforated0.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            newTile_MouseDown(CType(sender, PictureBox).Tag, e, HWPAD.TileTypes.Perforated)
        End If
    End Sub

    Private Sub Ex_Painted0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_Painted0.MouseDown, Ex_Painted2.MouseDown, Ex_Painted3.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            newTile_MouseDown(CType(sender, PictureBox).Tag, e, HWPAD.TileTypes.Painted)
        End If
    End Sub

    Private Sub Ex_Markerboard3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_Markerboard0.MouseDown, Ex_Markerboard2.MouseDown, Ex_Markerboard3.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            newTile_MouseDown(CType(sender, PictureBox).Tag, e, HWPAD.TileTypes.Markerboard)
        End If
    End Sub

#Region "Off-Modular"

    Private Sub Ex_OffModularWood0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_OffModularWood0.MouseDown
        ' The off-modular handlers each serve one picture box and map it to its own Off_Mdl tile
        ' type. The handler named for slats is attached to the perforated picture and creates
        ' Off_Mdl_Perforated tiles.
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            newTile_MouseDown(CType(sender, PictureBox).Tag, e, HWPAD.TileTypes.Off_Mdl_Wood)
        End If
    End Sub

    Private Sub Ex_OffModularPnt0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_OffModularPnt0.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            newTile_MouseDown(CType(sender, PictureBox).Tag, e, HWPAD.TileTypes.Off_Mdl_Painted)
        End If
    End Sub

    Private Sub Ex_OffModularTrans0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_OffModularTrans0.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            newTile_MouseDown(CType(sender, PictureBox).Tag, e, HWPAD.TileTypes.Off_Mdl_Translucent)
        End If
    End Sub

    Private Sub Ex_OffModularSlat0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_OffModularPerfo0.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            newTile_MouseDown(CType(sender, PictureBox).Tag, e, HWPAD.TileTypes.Off_Mdl_Perforated)
        End If
    End Sub

    Private Sub Ex_OffModularAco0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_OffModularAco0.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            newTile_MouseDown(CType(sender, PictureBox).Tag, e, HWPAD.TileTypes.Off_Mdl_Acoustic)
        End If
    End Sub

    Private Sub Ex_OffModularFab0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_OffModularFab0.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left And RunCatalog = False Then
            newTile_MouseDown(CType(sender, PictureBox).Tag, e, HWPAD.TileTypes.Off_Mdl_Fabric)
        End If
    End Sub
#End Region

#End Region

    ''' <summary>
    ''' Frame size passed to the catalog for a panel: "24" for a glass panel, otherwise "36".
    ''' </summary>
    Private Function CatalogFrameSize(ByVal index As Integer) As String
        If cPanel(index).Type = cHWPanel.PanelTypes.PT_GlassPanel Then Return "24"
        Return "36"
    End Function

    Private Sub mnuCatalogView_Panel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles mnuCatalogView_Panel.MouseDown
        ' Opens the catalog for the selected panel, using CatalogFrameSize to pass "24" for glass
        ' panels and "36" for all others.
        CatalogView_Panel(selectedPanelIndex, True, True, CatalogFrameSize(selectedPanelIndex), False)

        ' Only for the base panel, and only while kit part numbers are shown, the base frame's SIF
        ' data and options are copied onto a tile after the catalog call returns, so the copy
        ' carries whatever CatalogView_Panel left in cPanel(0).
        If (selectedPanelIndex = 0 AndAlso bool_ShowKitPartNumbers = True) Then
            Dim ValidIndex As Integer = -1
            ' The target is the first tile from 0 to Idx_Tile14 whose StackOnLevel is 0.
            For i As Integer = 0 To Idx_Tile14
                If (cTile(i).StackOnLevel = 0) Then
                    ValidIndex = i
                    Exit For
                End If
            Next

            With cTile(ValidIndex)
                .sifData = cPanel(0).sifData
                .TileON_Counter = cPanel(0).FrameON_Counter
                .TileON_Level = cPanel(0).FrameON_Level
                .TileOptionDescriptions = cPanel(0).FrameOptionDescriptions
                .TileOptions = cPanel(0).FrameOptions
                .GTable_Counter = cPanel(0).GTable_Counter
                .Complete = cPanel(0).Complete
            End With

            ' The opposite pad receives the same values, read back from the tile just filled, so
            ' both faces end up matching. This step is skipped when the lookup returns 100.
            Dim iOtherSideIndex As Integer = FindPad_OppositeSide_Idx(ValidIndex)
            If iOtherSideIndex <> 100 Then
                With cTile(iOtherSideIndex)
                    .sifData = cTile(ValidIndex).sifData
                    .TileON_Counter = cTile(ValidIndex).TileON_Counter
                    .TileON_Level = cTile(ValidIndex).TileON_Level
                    .TileOptionDescriptions = cTile(ValidIndex).TileOptionDescriptions

                    .TileOptions = cTile(ValidIndex).TileOptions

                    .GTable_Counter = cTile(ValidIndex).GTable_Counter
                    .Complete = cTile(ValidIndex).Complete
                End With
            End If
        End If
    End Sub

    Private Sub mnuOptionsSIFOptionsBaseTag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOptionsSIFOptionsBaseTag.Click
        ' The menu item toggles itself. The If/Else then copies the new checked state into
        ' bool_TAG5_OnBaseFrame.
        mnuOptionsSIFOptionsBaseTag.Checked = Not mnuOptionsSIFOptionsBaseTag.Checked
        If mnuOptionsSIFOptionsBaseTag.Checked = True Then
            bool_TAG5_OnBaseFrame = True
        Else
            bool_TAG5_OnBaseFrame = False
        End If
        ' The setting is written under section "Options", key "Base TAG", of the INI file at
        ' strPathINI each time it is toggled.
        cmm.INI_Write("Options", "Base TAG", bool_TAG5_OnBaseFrame, strPathINI)
    End Sub
    Private Sub btnSaveType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SaveFiles()
    End Sub
    Private Sub txtPanelTypeDescription_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        txtPanelTypeDescription.TextChanged
        ' Every keystroke writes to cPanel(0), the base panel, whatever selectedPanelIndex
        ' currently holds.
        cPanel(0).TypeDescription = txtPanelTypeDescription.Text
    End Sub
    Private Sub txtPanelTypeDescription_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPanelTypeDescription.MouseHover
        ' Hovering shows the whole description as a tooltip. txtPanelTypeDescription_Leave clears
        ' it by passing empty text for the same control.
        SetToolTips(CType(sender, TextBox), txtPanelTypeDescription.Text, "", ToolTipIcon.None)
    End Sub
    Private Sub txtPanelTypeDescription_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPanelTypeDescription.Leave
        SetToolTips(CType(sender, Control), "", "", ToolTipIcon.None)
    End Sub
    Private Sub cboTypes_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboTypes.KeyPress
        ' A True result from InvalidKeyChar marks the key as handled, which stops that character
        ' from reaching the combo box.
        e.Handled = cValidation.InvalidKeyChar(e)
    End Sub
    Private Sub cboTypes_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTypes.KeyUp, txtPanelTypeDescription.KeyUp
        ' Enter in either the type combo or the description box saves, but only when a panel type
        ' name has been entered.
        If e.KeyCode = Keys.Enter Then
            If cboTypes.Text <> "" Then
                SaveFiles()
            End If
        End If
    End Sub
    Private Sub cboTypes_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboTypes.MouseMove
        ' The hint shows only below 20 characters. At 20 or more, cboTypes_KeyDown shows the
        ' length message in the status bar instead.
        If cboTypes.Text.Length < 20 Then
            Status_Text_Icon("Click the combo box to change panel type name.", Nothing)
        End If
    End Sub
    Private Sub cboTypes_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTypes.DropDown
        ' The typed name is saved before Items.Clear and put back afterwards, so rebuilding the
        ' list leaves the current name in the box.
        Dim tempType As String = cboTypes.Text
        Dim i As Integer

        cboTypes.Items.Clear()

        ' The list is built from the total height plus the letters A to Z (character codes 65 to
        ' 90). Example: "84" gives 26 entries, "84A" through "84Z". A height of 0 or less leaves
        ' the list empty.
        If CDbl(lblTotalHeight.Text) > 0 Then
            For i = 65 To 90
                cboTypes.Items.Add(lblTotalHeight.Text & Chr(i))
            Next
        End If
        cboTypes.Text = tempType

    End Sub

    Private Sub cboTypes_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTypes.KeyDown
        If cboTypes.Text.Length >= 20 Then
            Status_Text_Icon("Panel Type name must have no space and no longer than 20 characters", Nothing)
        End If
    End Sub
    Private Sub cboTypes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTypes.TextChanged
        ' strPanelTypeName follows every text change, including the reset done in
        ' cboTypes_DropDown.
        strPanelTypeName = cboTypes.Text
    End Sub

    Private Sub mnuPanelColorEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPanelColorEdit.Click
        Dim tmpColor As Color

        ' Nothing happens when the first inside panel is hidden, or when the last right-click
        ' chose no face.
        If Insidepanel(0).Visible = False Then Exit Sub
        If PopUpLocation = PBDragButton.PanelLocations.None_TL Then Exit Sub

        ' The starting colour comes from the inside or outside face of selectedPanelIndex,
        ' whichever face PopUpLocation recorded at the right-click.
        If PopUpLocation = PBDragButton.PanelLocations.Inside Then
            tmpColor = Insidepanel(selectedPanelIndex).BackColor
        ElseIf PopUpLocation = PBDragButton.PanelLocations.Outside Then
            tmpColor = Outsidepanel(selectedPanelIndex).BackColor
        End If
        boolEditingTileColor = False
        EditTileColor(tmpColor, False, True)
        ' PopUpLocation is reset after the edit. The next menu open then disables the colour item
        ' until a new right-click chooses a face.
        PopUpLocation = PBDragButton.PanelLocations.None_TL

    End Sub
    Private Sub mnuPanelToDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPanelToDefault.Click
        ' Applies the status-bar default colour to the recorded face. When PopUpLocation is
        ' None_TL, neither branch runs. Unlike mnuPanelColorEdit_Click, this leaves PopUpLocation
        ' as it was.
        If PopUpLocation = PBDragButton.PanelLocations.Inside Then
            Insidepanel(selectedPanelIndex).BackColor = picStatusBarColor.BackColor
        ElseIf PopUpLocation = PBDragButton.PanelLocations.Outside Then
            Outsidepanel(selectedPanelIndex).BackColor = picStatusBarColor.BackColor
        End If
    End Sub

    Private Sub mnuDefultToPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDefultToPanel.Click
        ' The reverse of mnuPanelToDefault_Click: the default colour swatch takes the recorded
        ' face's colour.
        If PopUpLocation = PBDragButton.PanelLocations.Inside Then
            picStatusBarColor.BackColor = Insidepanel(selectedPanelIndex).BackColor
        ElseIf PopUpLocation = PBDragButton.PanelLocations.Outside Then
            picStatusBarColor.BackColor = Outsidepanel(selectedPanelIndex).BackColor
        End If
    End Sub


    Private Sub InsidePanel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles InsidePanel_0.MouseDown, InsidePanel_1.MouseDown, InsidePanel_2.MouseDown, InsidePanel_3.MouseDown, InsidePanel_4.MouseDown, InsidePanel_5.MouseDown, InsidePanel_6.MouseDown, InsidePanel_7.MouseDown
        ' The panel index is taken from the control's Tag on every button press, so a left click
        ' on an inside face also changes the selection.
        selectedPanelIndex = ConvertStrToInt(CType(sender, System.Windows.Forms.Panel).Tag.ToString)

        ' A right-click records which face the colour commands should use. Monolithic panels, and
        ' toppers with a fabric attachment, get Inside. Every other case gets None_TL, which
        ' disables the colour item in mnuPopupPanel_Opened.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If cPanel(selectedPanelIndex).Type = cHWPanel.PanelTypes.PT_Monolithic Then
                PopUpLocation = PBDragButton.PanelLocations.Inside

            ElseIf cPanel(selectedPanelIndex).Type = cHWPanel.PanelTypes.PT_Topper Then
                'cannot right click edit panel color if this panel is a topper 
                If cPanel(selectedPanelIndex).Topper = cHWPanel.AttachTopperType.AT_Fabric Then
                    PopUpLocation = PBDragButton.PanelLocations.Inside
                Else
                    PopUpLocation = PBDragButton.PanelLocations.None_TL
                End If
            Else
                PopUpLocation = PBDragButton.PanelLocations.None_TL
            End If
        End If
    End Sub

    Private Sub OutsidePanel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles OutsidePanel_0.MouseDown, OutsidePanel_1.MouseDown, OutsidePanel_2.MouseDown, OutsidePanel_3.MouseDown, OutsidePanel_4.MouseDown, OutsidePanel_5.MouseDown, OutsidePanel_6.MouseDown, OutsidePanel_7.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Unlike the inside faces, an outside face changes selectedPanelIndex only on a
            ' right-click. A left click leaves the previous selection in place.
            selectedPanelIndex = ConvertStrToInt(CType(sender, System.Windows.Forms.Panel).Tag.ToString)
            If cPanel(selectedPanelIndex).Type = cHWPanel.PanelTypes.PT_Monolithic Then
                PopUpLocation = PBDragButton.PanelLocations.Outside
            ElseIf cPanel(selectedPanelIndex).Type = cHWPanel.PanelTypes.PT_Topper Then
                'cannot right click edit panel color if this panel is a topper 
                If cPanel(selectedPanelIndex).Topper = cHWPanel.AttachTopperType.AT_Fabric Then
                    PopUpLocation = PBDragButton.PanelLocations.Outside
                Else
                    PopUpLocation = PBDragButton.PanelLocations.None_TL
                End If
            Else
                PopUpLocation = PBDragButton.PanelLocations.None_TL
            End If
        End If
    End Sub

    Private Sub InsidePanel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles InsidePanel_0.MouseLeave, InsidePanel_3.MouseLeave, InsidePanel_4.MouseLeave, InsidePanel_5.MouseLeave, InsidePanel_6.MouseLeave, InsidePanel_7.MouseLeave, InsidePanel_1.MouseLeave, InsidePanel_2.MouseLeave, OutsidePanel_0.MouseLeave, OutsidePanel_4.MouseLeave, OutsidePanel_6.MouseLeave, OutsidePanel_7.MouseLeave, OutsidePanel_5.MouseLeave, OutsidePanel_3.MouseLeave, OutsidePanel_1.MouseLeave, OutsidePanel_2.MouseLeave

    End Sub


    Private Sub pnlDesign_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlDesign.MouseDown, pnlType.MouseDown, pnlSideLabel.MouseDown, pnlTopCap.MouseDown, OutsideBaseRail.MouseDown, InsideBaseRail.MouseDown
        ' A click on the design background, labels or base rails selects the base panel, index 0.
        ' mnuPopupPanel_Opened enables the panel and options menus only for that index.
        selectedPanelIndex = 0
    End Sub

    'option
    Private Sub lblFrameOpt_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblFrame0OPT.MouseDown, lblFrame1OPT.MouseDown, lblFrame2OPT.MouseDown, lblFrame3OPT.MouseDown, lblFrame4OPT.MouseDown, lblFrame5OPT.MouseDown, lblFrame6OPT.MouseDown, lblFrame7OPT.MouseDown, pnlPartnumber0.MouseDown, pnlPartnumber1.MouseDown, pnlPartnumber2.MouseDown, pnlPartnumber3.MouseDown, pnlPartnumber4.MouseDown, pnlPartnumber5.MouseDown, pnlPartnumber6.MouseDown, pnlPartnumber7.MouseDown, lblFrame0PN.MouseDown, lblFrame1PN.MouseDown, lblFrame2PN.MouseDown, lblFrame3PN.MouseDown, lblFrame4PN.MouseDown, lblFrame5PN.MouseDown, lblFrame6PN.MouseDown, lblFrame7PN.MouseDown
        ' Frame option and part-number controls map to a panel through their Tag. On a right-click
        ' they record the Outside face for monolithic panels and fabric toppers, with the same
        ' rules as OutsidePanel_MouseDown.
        selectedPanelIndex = ConvertStrToInt(CType(sender, System.Windows.Forms.Control).Tag.ToString)
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If cPanel(selectedPanelIndex).Type = cHWPanel.PanelTypes.PT_Monolithic Then
                PopUpLocation = PBDragButton.PanelLocations.Outside

            ElseIf cPanel(selectedPanelIndex).Type = cHWPanel.PanelTypes.PT_Topper Then
                'cannot right click edit panel color if this panel is a topper 
                If cPanel(selectedPanelIndex).Topper = cHWPanel.AttachTopperType.AT_Fabric Then
                    PopUpLocation = PBDragButton.PanelLocations.Outside
                Else
                    PopUpLocation = PBDragButton.PanelLocations.None_TL
                End If
            Else
                PopUpLocation = PBDragButton.PanelLocations.None_TL
            End If
        End If
    End Sub

    Private Sub lblFrameOPT_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblFrame0OPT.MouseMove, lblFrame1OPT.MouseMove, lblFrame2OPT.MouseMove, lblFrame3OPT.MouseMove, lblFrame4OPT.MouseMove, lblFrame5OPT.MouseMove, lblFrame6OPT.MouseMove, lblFrame7OPT.MouseMove
        ' Merely moving over an option label selects that panel and sets OptionEditing. The status
        ' text then reports whether the panel's options are complete.
        selectedPanelIndex = ConvertStrToInt(CType(sender, Control).Tag.ToString)
        OptionEditing = True
        If cPanel(selectedPanelIndex).Complete Then
            Status_Text_Icon("Right click for changing options.", Nothing)
        Else
            Status_Text_Icon("Option incomplete. Right click for Options.", Nothing)
        End If

    End Sub
    Private Sub lblFrameOPT_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblFrame0OPT.MouseHover, lblFrame1OPT.MouseHover, lblFrame2OPT.MouseHover, lblFrame3OPT.MouseHover, lblFrame4OPT.MouseHover, lblFrame5OPT.MouseHover, lblFrame6OPT.MouseHover, lblFrame7OPT.MouseHover
        selectedPanelIndex = ConvertStrToInt(CType(sender, Control).Tag.ToString)
        ' The colour and option display for the panel appears only once the panel has at least one
        ' frame option counted.
        If cPanel(selectedPanelIndex).FrameON_Counter > 0 Then
            ShowPanelColorOption(selectedPanelIndex, sender, cPanel(selectedPanelIndex).PartNumber, False)
        End If
    End Sub


    Private Sub lblFrame0PN_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlPartnumber0.MouseHover, pnlPartnumber1.MouseHover, pnlPartnumber2.MouseHover, pnlPartnumber3.MouseHover, pnlPartnumber4.MouseHover, pnlPartnumber5.MouseHover, pnlPartnumber6.MouseHover, pnlPartnumber7.MouseHover, lblFrame0PN.MouseHover, lblFrame1PN.MouseHover, lblFrame2PN.MouseHover, lblFrame3PN.MouseHover, lblFrame4PN.MouseHover, lblFrame5PN.MouseHover, lblFrame6PN.MouseHover, lblFrame7PN.MouseHover
        ' The tooltip shows the panel's type converted to text, for the panel named by the
        ' control's Tag.
        Dim Index As Integer = CInt(CType(sender, Control).Tag)

        OptionEditing = True
        ToolTip.SetToolTip(CType(sender, Control), ConvertPanelType_PT_STR(cPanel(Index).Type))
    End Sub

    Private Sub picFrameOption_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblFrame0OPT.MouseLeave, lblFrame1OPT.MouseLeave, lblFrame2OPT.MouseLeave, lblFrame3OPT.MouseLeave, lblFrame4OPT.MouseLeave, lblFrame5OPT.MouseLeave, lblFrame6OPT.MouseLeave, lblFrame7OPT.MouseLeave, _
    pnlPartnumber0.MouseLeave, pnlPartnumber1.MouseLeave, pnlPartnumber2.MouseLeave, pnlPartnumber3.MouseLeave, pnlPartnumber4.MouseLeave, pnlPartnumber5.MouseLeave, pnlPartnumber6.MouseLeave, pnlPartnumber7.MouseLeave, lblFrame0PN.MouseLeave, lblFrame1PN.MouseLeave, lblFrame2PN.MouseLeave, lblFrame3PN.MouseLeave, lblFrame4PN.MouseLeave, lblFrame5PN.MouseLeave, lblFrame6PN.MouseLeave, lblFrame7PN.MouseLeave
        ' Leaving any option or part-number control ends the OptionEditing state set by the
        ' MouseMove and MouseHover handlers.
        OptionEditing = False
        ToolTip.ToolTipTitle = Nothing 'disable the tool tip type used during Line edit mode
    End Sub

    Private Sub mnuTileToDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTileToDefault.Click
        ' The tile's ACAD colour is derived from the same default colour, so the two colour fields
        ' change together.
        cTile(IntcurrentTile).ButtonColor = picStatusBarColor.BackColor
        cTile(IntcurrentTile).ACADColor = cColor.FindACAD_Color(picStatusBarColor.BackColor)
    End Sub

    Private Sub mnuDefaultToTile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDefaultToTile.Click
        ' Only ButtonColor is read. The tile's ACADColor plays no part in setting the default.
        picStatusBarColor.BackColor = cTile(IntcurrentTile).ButtonColor
    End Sub

    Private Sub mnuCProperties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCProperties.Click, mnuProperties.Click
        ' Both the context-menu and main-menu Properties items edit the frame of
        ' selectedPanelIndex.
        UpdateFrameProperty(selectedPanelIndex)
    End Sub

    Private Sub mnuTileProperties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTileProperties.Click
        ' Edits the pad last pressed in cTile_MouseDown.
        UpdatePadProperty(IntcurrentTile)
    End Sub

#Region "PaintDesign Window"
    Private Sub pnlDesign_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlDesign.Paint
        Dim g As Graphics = e.Graphics
        ' Draws two dashed reference lines across the design panel from x 0 to 400: the max-height
        ' line at y 85 and the load cut-off line at y 165. Each has a small label about 10 pixels
        ' above it, starting at x 245.
        Dim pLine As New Pen(Color.CornflowerBlue, 1)
        pLine.DashStyle = Drawing2D.DashStyle.Dash

        Dim height As Integer

        height = 85

        Dim fntLabel As New Font("Arial", 7)
        g.DrawLine(pLine, 0, height, 400, height)
        g.DrawString("120"" Limit - Max Height", fntLabel, Brushes.CornflowerBlue, 245, 75)

        g.DrawLine(pLine, 0, 165, 400, 165)
        g.DrawString("80"" Limit - Load Cut-Off", fntLabel, Brushes.CornflowerBlue, 245, 155)

        ' The pen and font are created on each paint, so they are disposed here.
        ' Brushes.CornflowerBlue is a shared system brush and is not disposed.
        pLine.Dispose()
        fntLabel.Dispose()
    End Sub
#End Region
    Private Sub mnuPopupPanel_Opened(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPopupPanel.Opened, mnuOptions.DropDownOpened

        ' The colour item follows the same rules as the right-click handlers. It is enabled only
        ' when a right-click recorded a face and the selected panel is monolithic or a
        ' fabric-attached topper. The same handler also runs when the main Options menu drops
        ' down.
        If PopUpLocation = PBDragButton.PanelLocations.None_TL Then
            mnuPanelColorOption.Enabled = False

        ElseIf cPanel(selectedPanelIndex).Type = cHWPanel.PanelTypes.PT_Monolithic Then

            mnuPanelColorOption.Enabled = True
        ElseIf cPanel(selectedPanelIndex).Type = cHWPanel.PanelTypes.PT_Topper Then
            'cannot right click edit panel color if this panel is a topper 
            If cPanel(selectedPanelIndex).Topper = cHWPanel.AttachTopperType.AT_Fabric Then
                mnuPanelColorOption.Enabled = True
            Else
                mnuPanelColorOption.Enabled = False
            End If
        Else
            mnuPanelColorOption.Enabled = False
        End If

        ' Panel and option commands are enabled only while the base panel, index 0, is selected.
        If selectedPanelIndex = 0 Then
            mnuCPanel.Enabled = True
            mnuPanelOptions.Enabled = True
        Else
            mnuCPanel.Enabled = False
            mnuPanelOptions.Enabled = False
        End If

        ' The remove-top and remove-all items, in both the context menu and the main menu, need at
        ' least one panel stacked on the base panel.
        If cPanel(0).StackOnCount <= 0 Then
            mnuCRemoveTop.Enabled = False
            mnuCRemoveAll.Enabled = False

            mnuRemoveTop.Enabled = False
            mnuRemoveAll.Enabled = False
        Else
            mnuCRemoveTop.Enabled = True
            mnuCRemoveAll.Enabled = True
            mnuRemoveTop.Enabled = True
            mnuRemoveAll.Enabled = True
        End If

        ' The clear and match items, in both menus, are enabled only when CheckIfTilesPlaced
        ' reports that tiles are placed.
        If CheckIfTilesPlaced() = True Then
            mnuClearAll.Enabled = True
            mnuMatch.Enabled = True
            mnuCClearAll.Enabled = True
            mnuCMatch.Enabled = True
        Else
            mnuClearAll.Enabled = False
            mnuMatch.Enabled = False
            mnuCClearAll.Enabled = False
            mnuCMatch.Enabled = False
        End If
    End Sub


#Region "Property Grid Event"
    Private Sub PropertyGrid_PropertyValueChanged(ByVal s As Object, ByVal e As System.Windows.Forms.PropertyValueChangedEventArgs) Handles PanelPropertyGrid.PropertyValueChanged

        ' The changed property's descriptor name picks the branch. A change to Tag3 also copies
        ' the new value into strsifTag3.
        Dim detailProperty As String = e.ChangedItem.PropertyDescriptor.Name

        If detailProperty = "Tag3" Then
            strsifTag3 = e.ChangedItem.Value.ToString

        ElseIf detailProperty = "Color" Then
        End If

        ' Every property change, whatever its name, refreshes the property window and sets
        ' typeChanged.
        PropertyWindowUpdtated(False, False)

        typeChanged = True

    End Sub

    Private Sub PanelPropertyGrid_SelectedGridItemChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SelectedGridItemChangedEventArgs) Handles PanelPropertyGrid.SelectedGridItemChanged
        ' The handler does nothing while newProperty is set, and also for the "Panel Frame" and
        ' "SIF Tag" rows. Those rows return before their PropertyDescriptor is read.
        If newProperty = True Then Exit Sub

        If e.NewSelection.Label = "Panel Frame" Then Exit Sub
        If e.NewSelection.Label = "SIF Tag" Then Exit Sub
        Dim detailProperty As String = e.NewSelection.PropertyDescriptor.Name


        ' Selecting the Options row opens the catalog for the selected panel, with the same frame
        ' size rule as the catalog menu.
        If detailProperty = "Options" Then
            CatalogView_Panel(selectedPanelIndex, True, True, CatalogFrameSize(selectedPanelIndex), False)

        ElseIf detailProperty = "Color" Then
            ' Selecting the Color row opens the colour editor only for monolithic panels, on the
            ' face recorded in PopUpLocation. With None_TL, no editor opens.
            If cPanel(selectedPanelIndex).Type = cHWPanel.PanelTypes.PT_Monolithic Then
                If PopUpLocation = PBDragButton.PanelLocations.Inside Then
                    EditTileColor(cPanel(selectedPanelIndex).InsidePanel_Color, False, True)
                ElseIf PopUpLocation = PBDragButton.PanelLocations.Outside Then
                    EditTileColor(cPanel(selectedPanelIndex).OutsidePanel_Color, False, True)
                End If
            End If
        End If

        ' The grid's current item is selected again at the end of every path that passed the early
        ' exits.
        PanelPropertyGrid.SelectedGridItem.Select()
    End Sub
#End Region


End Class
