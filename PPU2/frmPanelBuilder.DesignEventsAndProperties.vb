' Event handlers and helpers for the panel builder form's design surface: they keep the five panel
' frames (cPanel, Outsidepanel, Insidepanel, indexes 0 to 4) and the eighteen tile slots (cTile,
' indexes 0 to 17) in step with their pictures, option lists, tooltips and property grids. Mouse
' handlers on frame labels and pictures record which frame was touched in selectedPanelIndex or
' currentPanelIndex, and the popup menu and catalog handlers later read those fields. Catalog
' reads fill each frame's or tile's option tables; IncompleteOptions writes a one-row placeholder
' when there are none; ShowPanelColorOption turns the tables into tooltip text. Code that rebuilds
' a property grid sets newProperty to True first, so the grid's selection handlers ignore the
' selection changes that the rebuild itself causes. The panel type name in cboTypes is kept in
' upper case and mirrored into strPanelTypeName, and pressing Enter in it saves the files.
Option Strict Off
Option Explicit On

Imports System.Xml.Serialization
Imports System.Drawing.Drawing2D

Partial Public Class frmPanelBuilder
    Inherits System.Windows.Forms.Form
#Region "Panel Outside/Inside/Tile/Stack"

    ''' <summary>
    ''' Sets the background picture of each visible frame and the picture of each placed tile
    ''' according to boolViewImgOnTile. When the flag is off, images are cleared, but glazed frames
    ''' get a solid BackColor instead. Frame types not matched below, and tile heights with no case,
    ''' keep whatever image they already had.
    ''' </summary>
    Private Sub AssignImageOnTile()
        For I As Short = 0 To 4
            ' A frame is handled if either its inside or its outside face is visible, and both
            ' faces are always updated together.
            If Outsidepanel(I).Visible = True Or Insidepanel(I).Visible = True Then
                If cPanel(I).pType = cU2Panel.FrameTypes.AddOn_Fabric Or cPanel(I).pType = cU2Panel.FrameTypes.Monolithic Or cPanel(I).pType = cU2Panel.FrameTypes.Segmented Or cPanel(I).pType = cU2Panel.FrameTypes.FullHeight Then
                    If boolViewImgOnTile = True Then
                        Insidepanel(I).BackgroundImage = My.Resources.fabric
                        Outsidepanel(I).BackgroundImage = My.Resources.fabric
                    Else
                        Insidepanel(I).BackgroundImage = Nothing
                        Outsidepanel(I).BackgroundImage = Nothing
                    End If
                ElseIf cPanel(I).pType = cU2Panel.FrameTypes.Glazed Then
                    If boolViewImgOnTile = True Then
                        Insidepanel(I).BackgroundImage = My.Resources.PPHU_64G_Clear_In
                        Outsidepanel(I).BackgroundImage = My.Resources.PPHU_64G_Clear_out
                    Else
                        Outsidepanel(I).BackColor = ColorTranslator.FromOle(15138790)
                        Insidepanel(I).BackColor = ColorTranslator.FromOle(15138790)
                        Insidepanel(I).BackgroundImage = Nothing
                        Outsidepanel(I).BackgroundImage = Nothing
                    End If
                ElseIf cPanel(I).pType = cU2Panel.FrameTypes.AddOn_Glazed Then
                    ' Add-on glazed frames have no fixed resource image. They show their face
                    ' labels and let SetImageOnStack build the picture for that frame, or fall
                    ' back to SetAddOnGlassColor when images are off.
                    If boolViewImgOnTile = True Then
                        InsideLabel(I).Visible = True
                        OutsideLabel(I).Visible = True
                        Call SetImageOnStack(I)
                    Else
                        Insidepanel(I).BackgroundImage = Nothing
                        Outsidepanel(I).BackgroundImage = Nothing
                        Call SetAddOnGlassColor(I, False)
                    End If
                ElseIf cPanel(I).pType = cU2Panel.FrameTypes.Laminate Then
                    If boolViewImgOnTile = True Then
                        Insidepanel(I).BackgroundImage = My.Resources.Laminate
                        Outsidepanel(I).BackgroundImage = My.Resources.Laminate
                    Else
                        Insidepanel(I).BackgroundImage = Nothing
                        Outsidepanel(I).BackgroundImage = Nothing
                    End If
                End If
            End If
        Next
        ' Only placed tiles are touched, so empty slots keep their current picture.
        For I As Short = 0 To 17
            With cTile(I)
                If .Placed Then
                    If boolViewImgOnTile = True Then
                        Select Case .Type
                            Case U2PAD.TileTypes.Fabric_Upper, U2PAD.TileTypes.Fabric_Base
                                .Picture = My.Resources.fabric
                            ' Special tiles never get a picture, even when images are on.
                            Case U2PAD.TileTypes.Special_Upper, U2PAD.TileTypes.Special_Base
                                .Picture = Nothing
                            ' Markerboard pictures exist only for the 16 and 32 heights; any other
                            ' height leaves the previous picture in place.
                            Case U2PAD.TileTypes.Markerboard_Upper
                                Select Case .TileHeight
                                    Case cU2Panel.PanelHeights.PH_16
                                        .Picture = Ex_Markerboard_1.Image
                                    Case cU2Panel.PanelHeights.PH_32
                                        .Picture = Ex_Markerboard_2.Image
                                End Select
                            Case U2PAD.TileTypes.Translucent_Upper, U2PAD.TileTypes.Translucent_Base
                                Select Case .TileHeight
                                    Case cU2Panel.PanelHeights.PH_8
                                        .Picture = Ex_Translucent_0.Image
                                    Case cU2Panel.PanelHeights.PH_16
                                        .Picture = Ex_Translucent_1.Image
                                    Case cU2Panel.PanelHeights.PH_32
                                        .Picture = Ex_Translucent_2.Image
                                    Case cU2Panel.PanelHeights.PH_40
                                        .Picture = Ex_Translucent_5.Image
                                    Case cU2Panel.PanelHeights.PH_48
                                        .Picture = Ex_Translucent_6.Image
                                    Case cU2Panel.PanelHeights.PH_56
                                        .Picture = Ex_Translucent_7.Image
                                    Case cU2Panel.PanelHeights.PH_64
                                        .Picture = Ex_Translucent_8.Image
                                    Case cU2Panel.PanelHeights.PH_72
                                        .Picture = Ex_Translucent_9.Image
                                    Case cU2Panel.PanelHeights.PH_80
                                        .Picture = Ex_Translucent_10.Image
                                End Select
                            Case U2PAD.TileTypes.WallCovering_Upper, U2PAD.TileTypes.WallCovering_Base
                                .Picture = My.Resources.WallCover
                            Case U2PAD.TileTypes.Wood_Upper, U2PAD.TileTypes.Wood_Base
                                Select Case .TileHeight
                                    Case cU2Panel.PanelHeights.PH_8
                                        .Picture = Ex_Wood_0.Image
                                    Case cU2Panel.PanelHeights.PH_16
                                        .Picture = Ex_Wood_1.Image
                                    Case cU2Panel.PanelHeights.PH_32
                                        .Picture = Ex_Wood_2.Image
                                    Case cU2Panel.PanelHeights.PH_40
                                        .Picture = Ex_Wood_5.Image
                                    Case cU2Panel.PanelHeights.PH_48
                                        .Picture = Ex_Wood_6.Image
                                    Case cU2Panel.PanelHeights.PH_56
                                        .Picture = Ex_Wood_7.Image
                                    Case cU2Panel.PanelHeights.PH_64
                                        .Picture = Ex_Wood_8.Image
                                    Case cU2Panel.PanelHeights.PH_72
                                        .Picture = Ex_Wood_9.Image
                                    Case cU2Panel.PanelHeights.PH_80
                                        .Picture = Ex_Wood_10.Image
                                End Select
                        End Select
                    Else
                        .Picture = Nothing
                    End If
                End If
            End With
        Next
    End Sub

    ''' <summary>
    ''' Returns the first tile slot whose control is hidden. It returns 100, a value outside the 0
    ''' to 17 slot range, when all eighteen slots are visible, so callers must check for 100 before
    ''' indexing cTile.
    ''' </summary>
    Private Function FindAvailableTileIndex() As Short
        For I As Short = 0 To 17
            If Not cTile(I).Visible Then
                FindAvailableTileIndex = I
                Exit Function
            End If
        Next
        FindAvailableTileIndex = 100
    End Function

    ''' <summary>
    ''' Clears every one of the eighteen tile slots through ClearTile, whatever their placed state.
    ''' </summary>
    Private Sub ClearAlltiles()
        For I As Short = 0 To 17
            Call ClearTile(I)
        Next
    End Sub

    ''' <summary>
    ''' The panel popup menu is attached only after a right click, and only once the first outside
    ''' frame is visible, meaning a panel has been laid out. The menu is not detached here, so it
    ''' stays attached for later right clicks.
    ''' </summary>
    Private Sub pnlDesign_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlDesign.MouseDown
        If OutsidePanel_0.Visible = True Then
            If e.Button = Windows.Forms.MouseButtons.Right Then
                pnlDesign.ContextMenuStrip = mnuPopupPanel
            End If
        End If
    End Sub
#End Region
#Region "Tile Placement"
    ''' <summary>
    ''' While CtrL_Down is set, the design surface shows the "no" cursor over the whole form;
    ''' otherwise the cursor returns to the default.
    ''' </summary>
    Private Sub pnlDesign_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlDesign.MouseMove
        If CtrL_Down Then
            Me.Cursor = Cursors.No
        Else
            Me.Cursor = Cursors.Default
        End If
    End Sub
#End Region

#Region "Tooltip Stack Height"

    ''' <summary>
    ''' ToolTipTitle belongs to the whole ToolTip component, so a title left by an earlier control
    ''' is cleared before the stack label's tip can show.
    ''' </summary>
    Private Sub lblStackOn_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblStackOn.MouseMove
        Me.ToolTip.ToolTipTitle = ""
    End Sub
#End Region

#Region "List of Pad"
    ''' <summary>
    ''' While a new type is being set up, the type name follows the total height text, so a height
    ''' change immediately renames the type.
    ''' </summary>
    Private Sub lblTotalHeight_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lblTotalHeight.TextChanged
        If newType Then
            cboTypes.Text = lblTotalHeight.Text
        End If
    End Sub
#End Region

#Region "Edit fabric color by clicking on status bar color."
    ''' <summary>
    ''' The status bar swatch edits the fabric color with the tile flag off, so the edit is not
    ''' applied to a single tile.
    ''' </summary>
    Private Sub picStatusBarColor_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles picStatusBarColor.Click
        boolEditingTileColor = False
        Call EditTileColor(Me.picStatusBarColor.BackColor, False)
    End Sub

    Private Sub picStatusBarColor_MouseLeave(ByVal sender As System.Object, ByVal e As EventArgs) Handles picStatusBarColor.MouseLeave
        Call SetToolTips(StatusBar, "")
        StatusBar.Cursor = Cursors.Default
    End Sub

    Private Sub picStatusBarColor_MouseMove(ByVal sender As System.Object, ByVal e As MouseEventArgs) Handles picStatusBarColor.MouseMove
        Call SetToolTips(StatusBar, "Fabric Color")
        StatusBar.Cursor = Cursors.Hand
    End Sub
#End Region
#Region "Call option Catalog View by right clicking on the label of the Panel Frame Inside"
    ''' <summary>
    ''' Right-click on an inside frame label. The frame index is the single digit after the
    ''' 10-character prefix "lblInside_", so "lblInside_3" gives 3. Both index fields and
    ''' PopUpLocation are set here for the popup menu that opens next.
    ''' </summary>
    Private Sub lblInside_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lblInside_1.MouseDown, lblInside_0.MouseDown, lblInside_2.MouseDown, lblInside_3.MouseDown, lblInside_4.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            currentPanelIndex = cmm.ConvertStrToInt(DirectCast(sender, Label).Name.Substring(10, 1))
            selectedPanelIndex = currentPanelIndex
            PopUpLocation = DragButton.PBDragButton.PanelLocations.Inside
        End If
    End Sub
#End Region
#Region "Call option Catalog View by right clicking on the label of the Panel Frame Outside"
    ''' <summary>
    ''' Same as the inside handler, but the prefix "lblOutside_" is 11 characters long, so the digit
    ''' is read at position 11.
    ''' </summary>
    Private Sub lblOutside_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lblOutside_4.MouseDown, lblOutside_0.MouseDown, lblOutside_1.MouseDown, lblOutside_2.MouseDown, lblOutside_3.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            currentPanelIndex = cmm.ConvertStrToInt(DirectCast(sender, Label).Name.Substring(11, 1))
            selectedPanelIndex = currentPanelIndex
            PopUpLocation = DragButton.PBDragButton.PanelLocations.Outside
        End If
    End Sub
#End Region

#Region "Textboxes on the Status Bar."
    Private Sub cboTypes_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles cboTypes.KeyPress
        ' Setting Handled swallows any key that PBComm.cValidation.InvalidKeyChar rejects, so that
        ' key never reaches the type name.
        e.Handled = PBComm.cValidation.InvalidKeyChar(e)
    End Sub

    Private Sub cboTypes_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTypes.MouseLeave
        Call Status_Text_Icon(StatusBar, "", Nothing)
    End Sub

    ''' <summary>
    ''' The click hint is shown only while the name is under 20 characters; at 20 or more the
    ''' KeyDown warning uses the status bar instead.
    ''' </summary>
    Private Sub cboTypes_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles cboTypes.MouseMove
        If cboTypes.Text.Length < 20 Then
            Call Status_Text_Icon(StatusBar, "Click to change panel type name.", Nothing)
        End If
    End Sub

    Private Sub cboTypes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cboTypes.Click
        cboTypes.Text = UCase(cboTypes.Text)
        ' Rewriting Text can move the caret, so it is put back at the end of the name for
        ' further typing.
        cboTypes.SelectionStart = cboTypes.Text.Length
    End Sub

    ''' <summary>
    ''' Rebuilds the drop-down list each time it opens. There is one suggestion per letter A through
    ''' Z (character codes 65 to 90), each made of the total height text plus the letter; a height
    ''' of "64" gives "64A" to "64Z". Clearing Items can disturb the typed text, so it is saved
    ''' first and written back afterwards. No suggestions are offered until the first outside frame
    ''' is visible.
    ''' </summary>
    Private Sub cboTypes_DropDown(ByVal sender As Object, ByVal e As EventArgs) Handles cboTypes.DropDown
        Dim currentText As String
        currentText = cboTypes.Text
        cboTypes.Items.Clear()
        If OutsidePanel_0.Visible = True Then
            For I As Integer = 65 To 90
                cboTypes.Items.Add(lblTotalHeight.Text & Chr(I))
            Next
        End If
        cboTypes.Text = currentText
    End Sub


    ''' <summary>
    ''' Only warns on the status bar; the key itself still goes through.
    ''' </summary>
    Private Sub cboTypes_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cboTypes.KeyDown
        If cboTypes.Text.Length >= 20 Then
            Call Status_Text_Icon(StatusBar, "Panel type name cannot be longer than 20 characters.", Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Every text change is forced to upper case, the caret is kept at the end, and the result is
    ''' copied to strPanelTypeName. OpenPanelTypeSelected compares that field against file names.
    ''' </summary>
    Private Sub cboTypes_TextChanged(ByVal s As Object, ByVal e As EventArgs) Handles cboTypes.TextChanged
        cboTypes.Text = UCase(cboTypes.Text)
        cboTypes.SelectionStart = cboTypes.Text.Length
        strPanelTypeName = cboTypes.Text
    End Sub

    Private Sub cboTypes_TextUpdate(ByVal sender As Object, ByVal e As EventArgs) Handles cboTypes.TextUpdate
        ' Sends an End key press after each user edit, so the caret is at the end of the name when
        ' typing goes on.
        SendKeys.Send("{END}")
    End Sub

#End Region
#Region "Top Cap"

    Private Sub lblTopCap_MouseLeave(ByVal sender As System.Object, ByVal e As EventArgs) Handles lblTopCap.MouseLeave
        Call SetToolTips(sender, "")
    End Sub

    ''' <summary>
    ''' Gives the top cap label an empty tip body with only the "Top Cap" title; SetToolTips also
    ''' clears the status bar text.
    ''' </summary>
    Private Sub lblTopCap_MouseMove(ByVal sender As System.Object, ByVal e As MouseEventArgs) Handles lblTopCap.MouseMove
        Call SetToolTips(sender, "", "Top Cap")
    End Sub

#End Region
#Region "List panel type on type list control"

    ''' <summary>
    ''' Delete removes the selected panel type files through cmm, passing the project, 3D symbol and
    ''' SIF directories. Enter opens the selected type, but only when SelectedListIndex is not
    ''' negative.
    ''' </summary>
    Private Sub lstTypesList_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles lstTypeslist.KeyDown
        Select Case e.KeyCode
            Case Keys.Delete
                cmm.DeletPanelTypeSelected(lstTypeslist, strTheProjectPath, strThe3DSym_Dir, strTheSIFFiles_Dir)
            Case Keys.Enter
                If SelectedListIndex >= 0 Then
                    OpenPanelTypeSelected()
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Opens the .pty file chosen in the type list from the project folder. If the chosen file is
    ''' the type already being edited (strPanelTypeName plus ".pty"), nothing is reloaded.
    ''' </summary>
    Private Sub OpenPanelTypeSelected()
        Dim SelectedIndex As Integer, fileName As String
        Dim strFile As String
        SelectedIndex = lstTypeslist.SelectedIndex

        If SelectedIndex >= 0 Then
            fileName = CStr(lstTypeslist.Items(SelectedIndex))
            strFile = strTheProjectPath & "\" & fileName
            If fileName = strPanelTypeName & ".pty" Then
                Exit Sub
            End If
            Call OpenPTYFile(strFile)
            ' Switching to single selection before setting SelectedIndex leaves exactly the opened
            ' item selected. Multi-extended selection is then turned back on, so several types can
            ' still be picked for deletion.
            lstTypeslist.SelectionMode = SelectionMode.One
            lstTypeslist.SelectedIndex = SelectedIndex
            lstTypeslist.SelectionMode = SelectionMode.MultiExtended
            ' Lets pending window messages run, so the list and form repaint after the load before
            ' PicturePanelType draws the type picture.
            Call Application.DoEvents()
            Call PicturePanelType()
        Else
            Call MsgBox("Please select a panel type to open.")
        End If
    End Sub
#End Region

#Region "Get All related information for the Onscreen Panel"

    ''' <summary>
    ''' Runs the catalog reader for one frame's part number and then sets that frame's complete or
    ''' incomplete picture. A frame with no options (FrameON_Counter of 0) is always marked
    ''' incomplete, even if Complete was True. Passing viewPanel as False skips the catalog and
    ''' resets the frame to the placeholder options.
    ''' </summary>
    Private Sub CatalogView_Panel(ByVal index As Integer, Optional ByVal viewPanel As Boolean = True, Optional ByVal edition As Boolean = False)
        If viewPanel Then
            Call GetCatalogReader(index, cPanel(index).PartNumber, True, False, edition)
            If cPanel(index).FrameON_Counter > 0 Then
                If cPanel(index).Complete = True Then
                    outsidePic(index).Image = My.Resources.Complete
                Else
                    outsidePic(index).Image = My.Resources.Incomplete
                End If
            Else
                cPanel(index).Complete = False
                outsidePic(index).Image = My.Resources.Incomplete
            End If
            ' Cancel is a one-shot flag: it is reset here, and the frame's option tables are
            ' replaced with the incomplete placeholder.
            If Cancel Then
                Cancel = False
                Call IncompleteOptions(True, index)
            End If
        Else
            Call IncompleteOptions(True, index)
            cPanel(index).Complete = False
            outsidePic(index).Image = My.Resources.Incomplete
        End If
    End Sub

    ''' <summary>
    ''' Reads the frame index from the picture's Tag rather than its name. Outside a capture, it
    ''' shows a status hint that depends on whether the frame's options are complete.
    ''' </summary>
    Private Sub outsidePic_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles outsidePic_4.MouseMove, outsidePic_0.MouseMove, outsidePic_1.MouseMove, outsidePic_2.MouseMove, outsidePic_3.MouseMove
        Dim X As Integer, Y As Integer
        selectedPanelIndex = cmm.ConvertStrToInt(DirectCast(sender, PictureBox).Tag.ToString())
        If Captured Then
            X = e.X + outsidePic(selectedPanelIndex).Left : Y = e.Y + outsidePic(selectedPanelIndex).Top
        Else
            If cPanel(selectedPanelIndex).Complete Then
                Call Status_Text_Icon(StatusBar, "Right click for changing options.", Nothing)
            Else
                Call Status_Text_Icon(StatusBar, "Option incomplete. Right click for Options.", Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hovering shows the frame's option list as an Info tooltip titled with its part number, but
    ''' only when it has options. Otherwise the tip and status text are cleared.
    ''' </summary>
    Private Sub outsidePic_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles outsidePic_4.MouseHover, outsidePic_0.MouseHover, outsidePic_1.MouseHover, outsidePic_2.MouseHover, outsidePic_3.MouseHover
        selectedPanelIndex = cmm.ConvertStrToInt(DirectCast(sender, PictureBox).Tag.ToString())
        If cPanel(selectedPanelIndex).FrameON_Counter > 0 Then
            Call ShowPanelColorOption(selectedPanelIndex, sender, cPanel(selectedPanelIndex).PartNumber)
        Else
            Call SetToolTips(sender, "")
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Uses the frame index left by the most recent hover or mouse move over a frame picture, and
    ''' opens the catalog with edition set to True.
    ''' </summary>
    Private Sub mnuCatalogView_Panel_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles mnuCatalogView_Panel.Click
        Call CatalogView_Panel(selectedPanelIndex, True, True)
    End Sub
#Region "Incomplete label for tile and Panel Frame"

    ''' <summary>
    ''' Replaces a frame's or tile's option tables with a single placeholder row. The arrays are
    ''' redimensioned to bound 1 and only index 1 is used, and the counters and level are set to 1,
    ''' so the tooltip loops in ShowPanelColorOption print exactly one row. Earlier options are
    ''' discarded. Frames always end up incomplete, with option "??". Special tiles, which have no
    ''' catalog options, are instead marked complete with "No Options Available".
    ''' </summary>
    Private Sub IncompleteOptions(ByVal isFrame As Boolean, ByVal Index As Integer)
        If isFrame Then
            With cPanel(Index)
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
                outsidePic(Index).Image = My.Resources.Incomplete
            End With
        Else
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
                If .Type = U2PAD.TileTypes.Special_Base Or .Type = U2PAD.TileTypes.Special_Upper Then
                    .sifData.ONs(1, 1) = ""
                    .sifData.ODs(1, 1) = "No Options Available"
                    .Complete = True
                Else
                    .sifData.ONs(1, 1) = "??"
                    .sifData.ODs(1, 1) = "INCOMPLETE OPTIONS"
                    .Complete = False
                End If
                .sifData.OLs(1, 1) = ""
            End With
        End If
    End Sub
#End Region


#Region "Show color option as a tooltip"
    ''' <summary>
    ''' Builds the option tooltip text: the part description, a blank line, a header, then one row
    ''' per option for groups 1 to GTable_Counter and levels 1 to the group's ON level. For example,
    ''' two groups with levels 3 and 1 give four rows. If groups exist but the option counter is 0,
    ''' the text is emptied. If the group counter is 0, only the description and header remain. The
    ''' text is also pushed to the tooltip and the status bar, and then returned.
    ''' </summary>
    Private Function ShowPanelColorOption(ByVal index As Integer, ByVal sender As Object, Optional ByVal Title As String = "", Optional ByVal isTopTrim As Boolean = False) As String
        Dim I As Integer, X As Integer
        Dim strCaption As String = "Option       /       Description" & vbCr & "----------------------------------"
        ' Top trim options always come from frame 0, whatever index is passed.
        If isTopTrim Then
            ShowPanelColorOption = cPanel(0).TopTrimOption.PD & vbCr & vbCr
            ShowPanelColorOption = ShowPanelColorOption & strCaption & vbCr
            If cPanel(0).TopTrim_Gtable_Counter > 0 Then
                If cPanel(0).TopTrimON_Counter > 0 Then
                    For I = 1 To cPanel(0).TopTrim_Gtable_Counter
                        For X = 1 To cPanel(0).TopTrimON_Level(I)
                            ShowPanelColorOption = ShowPanelColorOption & cmm.OptionsOnToolTip(cPanel(0).TopTrimON_Counter, cPanel(0).TopTrimOption.ONs(I, X), cPanel(0).TopTrimOption.ODs(I, X))
                        Next X
                    Next I
                Else
                    ShowPanelColorOption = ""
                End If
            End If
        Else
            ShowPanelColorOption = cPanel(index).sifData.PD & vbCr & vbCr
            ShowPanelColorOption = ShowPanelColorOption & strCaption & vbCr
            If cPanel(selectedPanelIndex).GTable_Counter > 0 Then
                If cPanel(selectedPanelIndex).FrameON_Counter > 0 Then
                    For I = 1 To cPanel(selectedPanelIndex).GTable_Counter
                        For X = 1 To cPanel(selectedPanelIndex).FrameON_Level(I)
                            ShowPanelColorOption = ShowPanelColorOption & cmm.OptionsOnToolTip(cPanel(selectedPanelIndex).FrameON_Counter, cPanel(selectedPanelIndex).sifData.ONs(I, X), cPanel(selectedPanelIndex).sifData.ODs(I, X))
                        Next X
                    Next I
                Else
                    ShowPanelColorOption = ""
                End If
            End If
        End If
        Call SetToolTips(sender, ShowPanelColorOption, Title, ToolTipIcon.Info)
        Call Status_Text_Icon(StatusBar, "Right click for Options", Nothing)
    End Function

#End Region
#Region "Set tool tip"

    ''' <summary>
    ''' Sets title, icon and text on the single shared ToolTip and copies the same text to the
    ''' status bar. Passing an empty text clears both, which is how the MouseLeave handlers reset
    ''' them.
    ''' </summary>
    Private Sub SetToolTips(ByVal sender As Object, ByVal text As String, Optional ByVal title As String = "", Optional ByVal ico As ToolTipIcon = ToolTipIcon.None)
        With ToolTip
            .ToolTipTitle = title
            .ToolTipIcon = ico
            .SetToolTip(CType(sender, Control), text)
            Call Status_Text_Icon(StatusBar, text, Nothing)
        End With
    End Sub

    ''' <summary>
    ''' Any frame property edit first recalculates the part number of frame 0 and then refreshes the
    ''' panel grid. A change to Tag3 is also stored in strSIFtag3, which is passed into later
    ''' property objects. typeChanged is set after every edit.
    ''' </summary>
    Private Sub PropertyGrid_PropertyValueChanged(ByVal s As Object, ByVal e As System.Windows.Forms.PropertyValueChangedEventArgs) Handles PanelPropertyGrid.PropertyValueChanged
        Call AssignPanelPartnumber(0)
        Select Case e.ChangedItem.PropertyDescriptor.Name
            Case "Tag3"
                strSIFtag3 = e.ChangedItem.Value.ToString
        End Select
        Call PropertyWindowUpdtated(False, False)
        typeChanged = True
    End Sub

    ''' <summary>
    ''' Ignored while newProperty is set, so that rebuilding the grid does not open the catalog.
    ''' Category rows such as "Panel Frame" and "SIF Tag" are skipped before PropertyDescriptor is
    ''' read, because category grid items have no property descriptor. Selecting the Options row
    ''' opens the catalog for the current frame, and the selected item is then selected again.
    ''' </summary>
    Private Sub PanelPropertyGrid_SelectedGridItemChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.SelectedGridItemChangedEventArgs) Handles PanelPropertyGrid.SelectedGridItemChanged
        If newProperty Then
            Exit Sub
        ElseIf e.NewSelection.Label = "Panel Frame" Or e.NewSelection.Label = "SIF Tag" Then
            Exit Sub
        Else
            Select Case e.NewSelection.PropertyDescriptor.Name
                Case "Options"
                    Call CatalogView_Panel(selectedPanelIndex, True, True)
            End Select
            Me.PanelPropertyGrid.SelectedGridItem.Select()
        End If
    End Sub

    ''' <summary>
    ''' Color changes only repaint the tile. Options edited on a special tile are reset to the "No
    ''' Options Available" placeholder. Tag3 is stored in strSIFtag3 as on the frame grid, and every
    ''' edit then refreshes the tile grid and sets typeChanged.
    ''' </summary>
    Private Sub ElementPropertyGrid_PropertyValueChanged(ByVal s As Object, ByVal e As System.Windows.Forms.PropertyValueChangedEventArgs) Handles ElementPropertyGrid.PropertyValueChanged
        Dim Tile As U2PAD = cTile(intCurrentTile)
        Select Case e.ChangedItem.PropertyDescriptor.Name
            Case "Color"
                Tile.Refresh()
            Case "Options"
                If cTile(intCurrentTile).Type = U2PAD.TileTypes.Special_Base Or cTile(intCurrentTile).Type = U2PAD.TileTypes.Special_Upper Then
                    Call IncompleteOptions(False, intCurrentTile)
                    ElementPropertyGrid.Refresh()
                End If
            Case "Tag3"
                strSIFtag3 = e.ChangedItem.Value.ToString
        End Select
        Call PropertyWindowUpdtated(False, True)
        typeChanged = True
        Tile = Nothing
    End Sub

    ''' <summary>
    ''' Ignored while newProperty is set or while no tile is current (intCurrentTile below 0).
    ''' Category rows "Pad" and "SIF Tag" are skipped before PropertyDescriptor is read. Options on
    ''' a special tile gives a message and the placeholder; on other tiles it opens the tile
    ''' catalog. Color opens the color editor only for tiles tagged "Fabric".
    ''' </summary>
    Private Sub ElementPropertyGrid_SelectedGridItemChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.SelectedGridItemChangedEventArgs) Handles ElementPropertyGrid.SelectedGridItemChanged
        If newProperty Then
            Exit Sub
        Else
            If intCurrentTile >= 0 Then
                If e.NewSelection.Label = "Pad" Or e.NewSelection.Label = "SIF Tag" Then
                    Exit Sub
                Else
                    Select Case e.NewSelection.PropertyDescriptor.Name
                        Case "Options"
                            If cTile(intCurrentTile).Type = U2PAD.TileTypes.Special_Base Or cTile(intCurrentTile).Type = U2PAD.TileTypes.Special_Upper Then
                                Call MsgBox("No options Available.", MsgBoxStyle.Information)
                                Call IncompleteOptions(False, intCurrentTile)
                                ElementPropertyGrid.Refresh()
                            Else
                                Call GetTileCatalogView()
                            End If
                            Me.ElementPropertyGrid.SelectedGridItem.Select()
                        Case "Color"
                            If cTile(intCurrentTile).Tag.ToString() = "Fabric" Then
                                Call EditTileColor(cTile(intCurrentTile).ButtonColor, True)
                                Me.ElementPropertyGrid.SelectedGridItem.Select()
                            End If
                    End Select
                End If
            End If
        End If
    End Sub
#End Region
#Region "Open catalog view from tile popup menu"
    ''' <summary>
    ''' Special tiles skip the catalog and get the placeholder options. Other tiles open the catalog
    ''' with the last argument True only when they already have options. Afterwards the tile is
    ''' complete exactly when it ends up with at least one option.
    ''' </summary>
    Private Sub GetTileCatalogView()
        If cTile(intCurrentTile).Type = U2PAD.TileTypes.Special_Base Or cTile(intCurrentTile).Type = U2PAD.TileTypes.Special_Upper Then
            Call IncompleteOptions(False, intCurrentTile)
            Exit Sub
        End If
        If cTile(intCurrentTile).TileON_Counter > 0 Then
            Call GetCatalogReader(intCurrentTile, cTile(intCurrentTile).PartNumber, False, False, True)
        Else
            Call GetCatalogReader(intCurrentTile, cTile(intCurrentTile).PartNumber, False, False, False)
        End If
        If cTile(intCurrentTile).TileON_Counter <= 0 Then
            cTile(intCurrentTile).Complete = False
        Else
            cTile(intCurrentTile).Complete = True
        End If
    End Sub

    ''' <summary>
    ''' newProperty stays True while the tile grid is shown and refreshed, so the grid's selection
    ''' handler does not reopen the catalog in the middle of this call.
    ''' </summary>
    Private Sub mnuCatalogView_Tile_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles mnuCatalogView_Tile.Click
        Call GetTileCatalogView()
        newProperty = True
        Call ShowPropertyWindow(False, True)
        Call PropertyWindowUpdtated(False, True)
        newProperty = False
    End Sub
    ''' <summary>
    ''' The grid is emptied first. A new cPanelFrameProperty for frame I, carrying the current SIF
    ''' tag, is assigned only if that frame's outside face is visible; otherwise the panel grid is
    ''' shown empty. newProperty guards the whole rebuild.
    ''' </summary>
    Private Sub UpdateFrameProperty(ByVal I As Integer)
        PanelPropertyGrid.SelectedObject = Nothing
        newProperty = True
        With cPanel(I)
            If Outsidepanel(I).Visible Then
                PanelPropertyGrid.SelectedObject = New cPanelFrameProperty(strSIFtag3, I)
                PanelPropertyGrid.Refresh()
            End If
        End With
        Call ShowPropertyWindow(False, False)
        newProperty = False
    End Sub
    ''' <summary>
    ''' Like UpdateFrameProperty, but for a tile. The tile grid is filled and brought forward only
    ''' when the tile is placed; an unplaced tile leaves the grid empty and the properties tab
    ''' unchanged.
    ''' </summary>
    Private Sub UpdatePadProperty(ByVal I As Integer)
        ElementPropertyGrid.SelectedObject = Nothing
        newProperty = True
        With cTile(I)
            If .Placed Then
                ElementPropertyGrid.SelectedObject = New cPadProperty(strSIFtag3, I)
                ElementPropertyGrid.Refresh()
                Call ShowPropertyWindow(False, True)
            End If
        End With
        newProperty = False
    End Sub
#End Region
#Region "Handle the Panel type option in the popup menu."
    ''' <summary>
    ''' The three property grids share one area: the matching grid is brought to the front, its
    ''' title is set in lblProperties, and the docking control switches to the properties tab.
    ''' </summary>
    Private Sub ShowPropertyWindow(ByVal isToptrim As Boolean, ByVal tile As Boolean)
        If Not tile Then
            If isToptrim Then
                lblProperties.Text = "Toptrim Properties"
                ToptrimPropertyGrid.BringToFront()
            Else
                lblProperties.Text = "Panel Frame Properties"
                PanelPropertyGrid.BringToFront()
            End If
        Else
            ElementPropertyGrid.BringToFront()
            lblProperties.Text = "Tile Properties"
        End If
        Me.C1DockingTab.SelectedTab = Me.c1dtpProperties
    End Sub

    ''' <summary>
    ''' isFascia True refreshes the tile (element) grid, which is what the tile handlers pass;
    ''' otherwise the top trim or panel frame grid is refreshed.
    ''' </summary>
    Private Sub PropertyWindowUpdtated(ByVal isToptrim As Boolean, ByVal isFascia As Boolean)
        If Not isFascia Then
            If isToptrim Then
                ToptrimPropertyGrid.Update()
                ToptrimPropertyGrid.Refresh()
            Else
                PanelPropertyGrid.Update()
                PanelPropertyGrid.Refresh()
            End If
        Else
            ElementPropertyGrid.Update()
            ElementPropertyGrid.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' The panel color item is disabled when the popup has no frame location, and for door, core,
    ''' glazed, laminate and add-on glazed frames; for every other frame type it is enabled. The
    ''' frame is the one recorded in currentPanelIndex by the label handlers.
    ''' </summary>
    Private Sub mnuPopupPanel_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles mnuPopupPanel.Opening
        If PopUpLocation = DragButton.PBDragButton.PanelLocations.None_TL Then
            mnucPanelColor.Enabled = False
        ElseIf cPanel(currentPanelIndex).pType = cU2Panel.FrameTypes.Door Or cPanel(currentPanelIndex).pType = cU2Panel.FrameTypes.Core Or cPanel(currentPanelIndex).pType = cU2Panel.FrameTypes.Glazed Or cPanel(currentPanelIndex).pType = cU2Panel.FrameTypes.Laminate Or cPanel(currentPanelIndex).pType = cU2Panel.FrameTypes.AddOn_Glazed Then
            mnucPanelColor.Enabled = False
        Else
            mnucPanelColor.Enabled = True
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Enter saves the files, but only when a panel type name has been entered.
    ''' </summary>
    Private Sub TextBox_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Return Then
            If cboTypes.Text <> "" Then
                SaveFiles()
            End If
        End If

    End Sub

#Region "PanelTypeDescription"

    ''' <summary>
    ''' The type description is stored on frame 0, and the panel grid is refreshed so the new text
    ''' shows at once.
    ''' </summary>
    Private Sub txtPanelTypeDescription_TextChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles txtPanelTypeDescription.TextChanged
        cPanel(0).TypeDescription = txtPanelTypeDescription.Text
        PanelPropertyGrid.Refresh()
        PanelPropertyGrid.Update()
    End Sub

    ''' <summary>
    ''' The tooltip repeats the whole description text, which helps when it is longer than the box.
    ''' </summary>
    Private Sub txtPanelTypeDescription_MouseHover(ByVal sender As System.Object, ByVal e As EventArgs) Handles txtPanelTypeDescription.MouseHover
        Call SetToolTips(sender, txtPanelTypeDescription.Text)
    End Sub

    Private Sub txtPanelTypeDescription_Leave(ByVal sender As System.Object, ByVal e As EventArgs) Handles txtPanelTypeDescription.Leave
        Call SetToolTips(sender, "")
    End Sub

#End Region

#Region "Select panel or tile from the design screen."
    ''' <summary>
    ''' Releasing the mouse on the type panel makes frame 0 the selected frame.
    ''' </summary>
    Private Sub pnlType_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pnlType.MouseUp
        selectedPanelIndex = 0
    End Sub

#End Region

    ''' <summary>
    ''' Shared by the type name combo and the description box: Enter in either saves the files when
    ''' the type name is not empty.
    ''' </summary>
    Private Sub cboTypes_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cboTypes.KeyUp, txtPanelTypeDescription.KeyUp
        If e.KeyCode = Keys.Return Then
            If cboTypes.Text <> "" Then
                SaveFiles()
            End If
        End If
    End Sub

End Class
