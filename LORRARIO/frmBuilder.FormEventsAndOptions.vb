' Code behind the panel-type designer window: it handles the window's lifecycle, its menu commands
' and tab strip, and it sets or clears the options shown for the panel being designed. Load builds
' eight cHWPanel objects, fills the list of .pty files and either reopens the type remembered in
' the INI file or clears the design. Closing first asks through PromptForSaving, which may call
' SaveAs or SaveFiles; only when that lets the close go ahead does CloseBuilder write the current
' type name back to the INI file for the next Load. ShowPanelOptions, SetOptionLable and
' SetDoorPanel work on the shared panel at Idx_All, while ClearFrame and its helpers put the
' design surface back to empty.
Imports LORRARIO.mComm
Imports LORRARIO.mPanelInfo
Imports LORRARIO.mDeclare
Imports LORRARIO.mDragDrop

Imports PBComm.cCaptureScreen

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region " Custom Helper Functions "

#Region " Custom Seconary Property Variables "

#End Region

#End Region


    ''' <summary>
    ''' TempName only gets a value when a selected entry matches the type open in the designer, so
    ''' the frame is cleared after a successful delete only when that open type was among the
    ''' deleted ones.
    ''' </summary>
    Private Sub mnuDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim TempName As String = Nothing
        SelectedListIndex = MultiselectedIndex()

        ' The match is only looked for when MultiselectedIndex gives a value above zero.
        If SelectedListIndex > 0 Then
            'older code was using selectedtypes, for delete method providing operation on multiple 
            'selected lines in the lstType box. This method was erroneous and deleting unselected lines
            'this was fixed by adding new code. The new code will check if the selected type is same 
            'as the current panel in the designer. 
            For K = 0 To lstTypesList.Items.Count - 1
                If SelectedTypes(K) = strPanelTypeName + ".pty" Then
                    TempName = SelectedTypes(K)
                End If
            Next K
        End If

        ' The designer is cleared only when the delete call returns True and TempName matched; a
        ' failed delete leaves the open design alone.
        If cmm.DeletPanelTypeSelected(lstTypesList, strTheProjectPath, strThe3DSym_Dir, strTheSIFFiles_Dir) Then
            If TempName = (strPanelTypeName & ".pty") Then
                ClearFrame()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Print variables are set only when MultiselectedIndex gives a value above zero, otherwise the
    ''' user is asked to pick a type.
    ''' </summary>
    Private Sub mnuCPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SelectedListIndex = MultiselectedIndex()

        If SelectedListIndex > 0 Then
            ' Passes the last list index together with the selection array, so the print code can
            ' walk every entry.
            SetPrintVariables(lstTypesList.Items.Count - 1, SelectedTypes)
        Else
            MsgBox("Please select panel type to print.")
        End If


    End Sub

    Private Sub mnuPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles mnuPrintPreview.Click
        DoPrintPreview()
    End Sub

    Private Sub mnuPrint_Click(ByVal sender As Object, ByVal e As EventArgs) _
    Handles mnuPrint.Click
        DoPrint()
    End Sub

    Private Sub mnuInsertTile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles mnuInsertTile.Click

    End Sub

    ''' <summary>
    ''' Writes to the first status bar item only; callers that pass no image get the default button
    ''' image.
    ''' </summary>
    Private Sub Status_Text_Icon(ByVal txt As String, Optional ByVal imgName As Image = Nothing)
        With StatusBar.Items.Item(0)
            'Put Info Message In The Text Part Of The Status Bar.
            .Text = txt

            'If Not Specified, Set The Image To The Default Image.
            If imgName Is Nothing Then
                .Image = My.Resources.Button_Default
            Else
                'Put Bitmap Next To The Info Message In The Status Bar.
                .Image = imgName
            End If
        End With
    End Sub

    ''' <summary>
    ''' Hides all eight panel slots (indices 0 to 7) with their inside, outside and part number
    ''' parts, and resets each to no height and no type, so nothing shows until a type is loaded or
    ''' built.
    ''' </summary>
    Private Sub SetPanelUp()
        For K = 0 To 7
            With cPanel(K)
                .Visible = False
                Outsidepanel(K).Visible = False
                Insidepanel(K).Visible = False
                .pHeight = cHWPanel.PanelHeights.PH_0
                .Type = cHWPanel.PanelTypes.PT_None
                pnlPartnumber(K).Visible = False
            End With
        Next K

        pnlTopCap.Visible = False
        pnlType.Visible = False
    End Sub

    ''' <summary>
    ''' Both parts run by default. The frame part resets the option data of every one of the eight
    ''' panels and marks each incomplete; the top trim part only resets the shared panel at Idx_All.
    ''' </summary>
    Private Sub ClearFrameOptions(Optional ByVal toptrim As Boolean = True, Optional ByVal frame As Boolean = True)
        If frame Then
            For K = 0 To 7
                With cPanel(K)
                    .sifData = New PBComm.cSifDataStructure.SIFDataStructure
                    .FrameON_Counter = 0
                    .GTable_Counter = 0
                    .FrameON_Level = Nothing
                    .FrameOptions = ""
                    .FrameOptionDescriptions = ""
                    .Complete = False
                    lblFrameOPT(K).Image = My.Resources.Incomplete
                End With
            Next K
        End If

        If toptrim Then
            With cPanel(Idx_All)
                .TopTrimON_Counter = 0
                .TopTrim_Gtable_Counter = 0
                .TopTrimON_Level = Nothing
                .TopTrimOption = New PBComm.cSifDataStructure.SIFDataStructure
                .TopTrimOptions = ""
                .TopTrimOptiondescriptions = ""
                .TopTrimOptionComplete = False

                picTopTrimOption.Image = My.Resources.Incomplete
            End With
        End If
    End Sub

    ''' <summary>
    ''' Puts the designer back to an empty design: tiles, frame and top trim options, tile levels,
    ''' panel images, stack-ons, the ex-frame pictures and the type name and description.
    ''' </summary>
    Private Sub ClearFrame()
        ClearAlltiles()
        ClearFrameOptions()
        Tile_Level1 = noneSL1
        Tile_Level2 = noneSL2
        Tile_Level3 = noneSL3
        Tile_Level4 = noneSL4
        Tile_Level5 = noneSL5
        Tile_Level6 = noneSL6
        Tile_Level7 = noneSL7
        Outsidepanel(Idx_All).BackgroundImage = Nothing
        ' Copies the outside background, just set to Nothing, so both sides are cleared together.
        Insidepanel(Idx_All).BackgroundImage = Outsidepanel(Idx_All).BackgroundImage
        ' The bordered, visible base rails undo the borderless open-base look set in
        ' SetOptionLable and the hiding done in SetDoorPanel.
        OutsideBaseRail.BorderStyle = BorderStyle.FixedSingle
        ' The inside rail copies the outside style, so that line must run after the one above it.
        InsideBaseRail.BorderStyle = OutsideBaseRail.BorderStyle
        OutsideBaseRail.BackgroundImage = Nothing
        InsideBaseRail.BackgroundImage = Nothing
        InsideBaseRail.Visible = True
        OutsideBaseRail.Visible = True
        lblDoorSwingIndicator.Visible = False
        RemoveAllStackOns()
        ClearExFrameImage()
        cboTypes.Text = ""
        txtPanelTypeDescription.Text = ""
    End Sub

    ''' <summary>
    ''' Puts the default frame picture back in each of the six monolithic base sizes.
    ''' </summary>
    Private Sub ClearExFrameImage()
        picMonolithicBase32.Image = My.Resources.HW_Frame32
        picMonolithicBase42.Image = My.Resources.HW_Frame42
        picMonolithicBase48.Image = My.Resources.HW_Frame48
        picMonolithicBase53.Image = My.Resources.HW_Frame53
        picMonolithicBase64.Image = My.Resources.HW_Frame64
        picMonolithicBase80.Image = My.Resources.HW_Frame80
    End Sub

    ''' <summary>
    ''' TopMost is reapplied from the Always On Top option every time the window is activated.
    ''' </summary>
    Private Sub frmBuilder_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        Me.TopMost = boolAlwaysOnTop
    End Sub

    ''' <summary>
    ''' Runs only after FormClosing has let the close go ahead.
    ''' </summary>
    Private Sub frmBuilder_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseBuilder()
    End Sub

    ''' <summary>
    ''' Writes the open type name to the INI file, and Load reads it back to reopen that type; the
    ''' write has to come before cmm is released.
    ''' </summary>
    Private Sub CloseBuilder()
        PanelBuilderClosed = True
        ' Tells the shared object whether the builder closed without a print preview open, using
        ' the flag before it is reset on the next line.
        cPBHW.PrintPreviewClosed = Not printPreview
        printPreview = False
        cPrint = Nothing
        cmm.INI_Write(iniFileName, "Current Selected Type", strPanelTypeName, strPathINI)
        cmm = Nothing
        cCopy = Nothing
        cCursors = Nothing
        ' Stopping the timer means the next Load is treated as a first load again.
        Timer.Enabled = False
    End Sub

    Private Sub frmBuilder_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' PromptForSaving returns True when the user chose Cancel or the save did not happen,
        ' which keeps the window open.
        If PromptForSaving() Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' When nothing has changed the function ends without a Return and gives False, so the window
    ''' closes without asking.
    ''' </summary>
    Private Function PromptForSaving() As Boolean
        Dim MsgResult As MsgBoxResult
        If typeChanged Then
            ' "Untitled" is only used in the prompt text; the name is put back to empty right
            ' after, so the save path below can still tell that no name exists.
            If strPanelTypeName = "" Then
                strPanelTypeName = "Untitled"
            End If
            MsgResult = MsgBox("Do you want to save changes to """ & strPanelTypeName & """ ?", _
            MsgBoxStyle.Question Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Critical Or MsgBoxStyle.OkCancel)
            If strPanelTypeName = "Untitled" Then
                strPanelTypeName = ""
            End If
            If MsgResult = MsgBoxResult.Cancel Then
                Return True
            ElseIf MsgResult = MsgBoxResult.No Then
                ' Choosing No drops the changes, so the flag is cleared and the close goes ahead.
                typeChanged = False
                Return False
            Else
                ' Any other answer saves: an unnamed type goes through SaveAs, a named one through
                ' SaveFiles, and a failed save keeps the window open.
                If strPanelTypeName = "" Then
                    Return Not SaveAs()
                Else
                    Return Not SaveFiles()
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Gives False when no panel is shown or the dialog is cancelled, and otherwise gives the
    ''' result of SaveFiles.
    ''' </summary>
    Private Function SaveAs() As Boolean
        If Not Outsidepanel(Idx_All).Visible Then
            Exit Function
        End If
        Dim dlg As New SaveFileDialog()
        Dim oldName = strPanelTypeName
        With dlg
            .Title = "Save As"
            .Filter = "pty files (*.pty)|*.pty|All files (*.*)|*.*"
            .DefaultExt = "pty"
            .InitialDirectory = strTheProjectPath
            .FileName = strPanelTypeName & ".pty"
            Dim separatorPos As Integer
            If .ShowDialog() = DialogResult.OK Then
                ' InStrRev gives the 1-based position of the last path separator, and the 0-based
                ' Substring starts right after it. For "C:\Proj\Wall A.pty", separatorPos = 8 and
                ' Substring(8) gives "Wall A.pty".
                separatorPos = InStrRev(.FileName, IO.Path.DirectorySeparatorChar)
                strPanelTypeName = .FileName.Substring(separatorPos)
                ' Removes the last four characters, the ".pty" extension, so "Wall A.pty" becomes
                ' "Wall A".
                strPanelTypeName = strPanelTypeName.Substring(0, strPanelTypeName.Length - 4)
                cboTypes.Text = strPanelTypeName
                ' Saving under the same name as before keeps the existing item number rather than
                ' making a new one.
                If strPanelTypeName = oldName Then
                    cmm.ReplaceExistingFile = True 'This tells the cmm object to use the same Item Number for the existing panel type
                End If
                If SaveFiles() Then
                    Return True
                Else
                    Return False
                End If

            End If
        End With

    End Function

    ''' <summary>
    ''' Sets up screen positions, the panel objects, the type list and the colors, then opens the
    ''' remembered type or an empty design.
    ''' </summary>
    Private Sub frmPanelBuilder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load
        ' Under Mono the window's Load runs again when it shows itself after a print preview (its
        ' ShowDialog ended when it hid, and a new handle is made); the timer, started at the end
        ' of the first Load, tells so, and the design and options stay as they are.
        If Timer.Enabled Then Exit Sub
        Try
            PanelBuilderClosed = False
            ' Reads the name that CloseBuilder stored; an empty value means no type is reopened.
            CurrentSelectedType = cmm.INI_Read(iniFileName, "Current Selected Type", strPathINI, "")
            strPanelTypeName = CurrentSelectedType
            ' Stores the window height with and without the status bar, so the status bar can
            ' later be shown or hidden by resizing.
            HeightStatusbar = Height
            HeightNoStatusbar = Height - StatusBar.Height
            ' The panel's left edge is the sum of the left offsets of its three nested containers;
            ' the inside and outside offsets add one more pixel for the border.
            panelLeft = pnlDesign.Left + pnlGroup.Left + pnlType.Left
            insidepanelleft = InsidePanel_0.Left + panelLeft + 1
            outsidepanelleft = OutsidePanel_0.Left + panelLeft + 1
            Ok_Stackon = True

            ' The eight panel objects are made here, before SetControlArray and the settings calls
            ' that use them.
            For K = 0 To 7
                cPanel(K) = New cHWPanel
                cPanel(K).Index = K
            Next K

            SetControlArray()
            GetPanelSettings()
            SetupLevel()
            With lstTypesList
                .Items.Clear()
                .Refresh()
                ' The first Dir$ call takes the pattern, each Dir$() after it gives the next
                ' matching name, and an empty string ends the loop; only .pty files directly in
                ' the project folder are listed.
                Dim NextName = Dir$(strTheProjectPath & "\*.pty", FileAttribute.Normal)
                Do While (NextName <> vbNullString)
                    .Items.Add(NextName)
                    NextName = Dir$()
                    Application.DoEvents()
                Loop
            End With


            ' The ten fabric colors fill slots 1 to 10, each paired with a text code from "FB1" to
            ' "FB10" at the same index; slot 0 is not set here.
            With cColor
                ColorColor(1) = .Color_1
                ColorColor(2) = .Color_2
                ColorColor(3) = .Color_3
                ColorColor(4) = .Color_4
                ColorColor(5) = .Color_5
                ColorColor(6) = .Color_6
                ColorColor(7) = .Color_7
                ColorColor(8) = .Color_8
                ColorColor(9) = .Color_9
                ColorColor(10) = .Color_10

                ColorText(1) = "FB1"
                ColorText(2) = "FB2"
                ColorText(3) = "FB3"
                ColorText(4) = "FB4"
                ColorText(5) = "FB5"
                ColorText(6) = "FB6"
                ColorText(7) = "FB7"
                ColorText(8) = "FB8"
                ColorText(9) = "FB9"
                ColorText(10) = "FB10"

            End With

            picStatusBarColor.BackColor = cColor.tileColorFabric

            cCursors.LoadCustomCursors()

            ' Without the registration flag, print, save, help and the type box stay disabled.
            If Not PMRegistered Then
                DisableProjectPanel()
            Else
                EnableProjectPanel()
            End If

            TabG_14.Checked = True

            ' Clearing the name after Load_PTY means it is used only once, for this first load.
            If CurrentSelectedType <> "" Then
                Load_PTY(strTheProjectPath & "\" & CurrentSelectedType & ".pty")
                CurrentSelectedType = ""
            Else
                ClearFrame()
                SetPanelUp()
            End If

            ' Enabled only when every step above has worked, which marks the first load as done
            ' for the check at the top; after an exception the message is shown and the timer
            ' stays off.
            Timer.Enabled = True

        Catch ex As Exception
            MsgBox(ex.ToString & vbCr & vbCr & ex.Message)
        End Try
    End Sub

    Private Sub DisableProjectPanel()
        mnuPrint.Enabled = False
        mnuPrintPreview.Enabled = False
        mnuSave.Enabled = False
        cboTypes.Enabled = False
        mnuHelp.Enabled = False

    End Sub

    Private Sub EnableProjectPanel()
        mnuPrint.Enabled = True
        mnuPrintPreview.Enabled = True
        mnuSave.Enabled = True
        cboTypes.Enabled = True
        mnuHelp.Enabled = True

    End Sub

    ''' <summary>
    ''' One handler serves all sixteen tab buttons; each button's Tag must hold its index into Pages
    ''' and Tab_Page.
    ''' </summary>
    Private Sub TabG_CheckedChanged _
(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles TabG_0.CheckedChanged, TabG_1.CheckedChanged, _
    TabG_2.CheckedChanged, TabG_3.CheckedChanged, TabG_4.CheckedChanged, _
    TabG_5.CheckedChanged, TabG_6.CheckedChanged, TabG_7.CheckedChanged, _
    TabG_8.CheckedChanged, TabG_9.CheckedChanged, TabG_10.CheckedChanged, _
    TabG_11.CheckedChanged, TabG_12.CheckedChanged, TabG_13.CheckedChanged, _
    TabG_14.CheckedChanged, TabG_15.CheckedChanged

        ' While Wait is set, tab changes caused by the code itself are ignored.
        If Wait Then Exit Sub
        Dim Idx As Integer = ConvertStrToInt(CType(sender, RadioButton).Tag)
        With Pages(Idx)
            ' A radio button raises CheckedChanged both when it is checked and when it is
            ' unchecked, so the tab that loses the check goes back to standard style and the new
            ' one turns flat.
            If .Checked Then
                .FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Else
                .FlatStyle = System.Windows.Forms.FlatStyle.Standard
            End If
        End With

        Tab_Page(Idx).BringToFront()
    End Sub

    ''' <summary>
    ''' With MouseMove, shows a hand cursor while the pointer is over a tab and the normal cursor
    ''' after it leaves.
    ''' </summary>
    Private Sub TabG_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles TabG_0.MouseLeave, TabG_1.MouseLeave, TabG_2.MouseLeave, TabG_3.MouseLeave, _
    TabG_4.MouseLeave, TabG_5.MouseLeave, TabG_6.MouseLeave, TabG_7.MouseLeave, _
    TabG_8.MouseLeave, TabG_9.MouseLeave, TabG_10.MouseLeave, TabG_11.MouseLeave, _
    TabG_12.MouseLeave, TabG_13.MouseLeave, TabG_14.MouseLeave, TabG_15.MouseLeave
        CType(sender, Control).Cursor = Cursors.Default
    End Sub

    Private Sub TabG_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles TabG_0.MouseMove, TabG_1.MouseMove, TabG_2.MouseMove, TabG_3.MouseMove, _
    TabG_4.MouseMove, TabG_5.MouseMove, TabG_6.MouseMove, TabG_7.MouseMove, _
    TabG_8.MouseMove, TabG_9.MouseMove, TabG_10.MouseMove, TabG_11.MouseMove, _
    TabG_12.MouseMove, TabG_13.MouseMove, TabG_14.MouseMove, TabG_15.MouseMove
        CType(sender, Control).Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Shows the options dialog; the shared Cancel flag, read after it closes, decides whether the
    ''' new choices are applied.
    ''' </summary>
    Private Sub ShowPanelOptions(Optional ByVal NewPanel As Boolean = True)
        Dim frmOderComponents As New frmOptions_Panel
        Dim Tile As HWPAD
        Dim OTileIdx As Integer
        frmOderComponents.ShowDialog()
        If Not Cancel Then
            cPanel(Idx_All).PartNumber = FindPartNumber_Panel()

            ' For an existing panel the catalog view is redrawn, and super panels are checked for
            ' 32-inch tiles that face a tile of the other finish.
            If Not NewPanel Then
                CatalogView_Panel(Idx_All, boolCatalogView, True, CatalogFrameSize(Idx_All), False)

                'Check for partnumber change for tqb on-off 5/4/6
                If cPanel(Idx_All).Type = cHWPanel.PanelTypes.PT_Super Then
                    For K = 0 To Idx_Tile14
                        Tile = cTile(K)
                        If Tile.Placed Then
                            If Tile.TileHeight = HWPAD.TileHeights.height_32in Then
                                OTileIdx = FindPad_OppositeSide_Idx(K)
                                ' 100 is the value for a tile with no opposite tile, and those
                                ' tiles are skipped.
                                If OTileIdx <> 100 Then
                                    ' Only a wood tile facing a painted one, or a painted tile
                                    ' facing a wood one, makes all part numbers be assigned again;
                                    ' this can happen more than once in the loop.
                                    If Tile.Type = HWPAD.TileTypes.Wood Then
                                        If cTile(OTileIdx).Type = HWPAD.TileTypes.Painted Then
                                            AssignAllPartNumbers()
                                        End If
                                    ElseIf Tile.Type = HWPAD.TileTypes.Painted Then
                                        If cTile(OTileIdx).Type = HWPAD.TileTypes.Wood Then
                                            AssignAllPartNumbers()
                                        End If
                                    End If
                                End If
                            End If
                        End If
                        Tile = Nothing
                    Next
                End If
            End If
            ' Runs for both new and existing panels, so the labels always show the options just
            ' chosen.
            SetOptionLable()
        End If
    End Sub

    ''' <summary>
    ''' Adds the text for the shared panel's base power type to a fixed prefix; a power type with no
    ''' matching case gives the prefix alone.
    ''' </summary>
    Private Function BaseRacewayPowerTips() As String
        'Purpose : Tips for circuits of the base raceway
        'Outputs : Tips
        Dim Result As String

        Dim tips As String = "Base Raceway Options -"
        Select Case cPanel(Idx_All).Base_PowerType
            Case cHWPanel.PowerTypes.PW_None
                tips = tips & strNoPower
            Case cHWPanel.PowerTypes.PW_NonePoweredNYPA
                tips = tips & strNoPowerNYPA
            Case cHWPanel.PowerTypes.PW_3Circuit
                tips = tips & strCircuit3
            Case cHWPanel.PowerTypes.PW_OpenBase
                tips = tips & strOPenBase
            Case cHWPanel.PowerTypes.PW_3CirCuitNRC
                tips = tips & strCircuit3NRC
            Case cHWPanel.PowerTypes.PW_3CircuitNYC
                tips = tips & strCircuit3NYC
            Case cHWPanel.PowerTypes.PW_3CircuitNYPA
                tips = tips & strCircuit3NYAP
            Case cHWPanel.PowerTypes.PW_4Circuit22
                tips = tips & strCircuit4_2plus2
            Case cHWPanel.PowerTypes.PW_4Circuit22NYC
                tips = tips & strCircuit4_2plus2NYC
            Case cHWPanel.PowerTypes.PW_4Circuit22NYPA
                tips = tips & strCircuit4_2plus2NYAP
            Case cHWPanel.PowerTypes.PW_4Circuit22NRC
                tips = tips & strCircuit4_2plus2NRC
            Case cHWPanel.PowerTypes.PW_4Circuit31
                tips = tips & strCircuit4_3plus1
            Case cHWPanel.PowerTypes.PW_4Circuit31NYC
                tips = tips & strCircuit4_3plus1NYC
            Case cHWPanel.PowerTypes.PW_4Circuit31NYPA
                tips = tips & strCircuit4_3plus1NYAP
            Case cHWPanel.PowerTypes.PW_4Circuit31NRC
                tips = tips & strCircuit4_3plus1NRC
            Case cHWPanel.PowerTypes.PW_Hardwire
                tips = tips & strHardwire
        End Select

        Result = tips

        Return Result

    End Function

    Private Sub pnlNRCPartnumber_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlNRCPartnumber.VisibleChanged
        On Error Resume Next
    End Sub

    ''' <summary>
    ''' Door panels only get the door display; other panels get the power labels and then the NRC
    ''' part number or the open-base rails, depending on the power type.
    ''' </summary>
    Private Sub SetOptionLable()
        'Purpose : Sets options label for panel
        'Inputs  : TypeIDX should equal Idx_All if applies to all

        If cPanel(Idx_All).Type = cHWPanel.PanelTypes.PT_Door Then
            SetDoorPanel()

        Else

            lblPowerIndicator_Inside.Text = PowerTypeText(cPanel(Idx_All).Base_PowerType)
            lblPowerIndicator_Outside.Text = lblPowerIndicator_Inside.Text

            ' The NRC part number panel is only possible for the three NRC power types.
            If cPanel(Idx_All).Base_PowerType = cHWPanel.PowerTypes.PW_3CirCuitNRC Or _
            cPanel(Idx_All).Base_PowerType = cHWPanel.PowerTypes.PW_4Circuit22NRC Or _
            cPanel(Idx_All).Base_PowerType = cHWPanel.PowerTypes.PW_4Circuit31NRC Then

                ' A cover outside the listed values hides the panel, clears the part number and
                ' resets the cover to None, so a cover left from an earlier choice does not stay.
                Select Case cPanel(Idx_All).Base_RacewayCover
                    Case _
                    cHWPanel.NoRaceWayCover.NRC_NonePower, _
                    cHWPanel.NoRaceWayCover.NRC_PowerIn, _
                    cHWPanel.NoRaceWayCover.NRC_PowerOut, _
                    cHWPanel.NoRaceWayCover.NRC_PowerTwo, _
                    cHWPanel.NoRaceWayCover.NRC_PowerSingleGangIn, _
                    cHWPanel.NoRaceWayCover.NRC_PowerSingleGangOut, _
                    cHWPanel.NoRaceWayCover.NRC_PowerSingleGangTwo, _
                    cHWPanel.NoRaceWayCover.NRC_PowerInfoIn, _
                    cHWPanel.NoRaceWayCover.NRC_PowerInfoOut, _
                    cHWPanel.NoRaceWayCover.NRC_PowerInfoTwo

                        pnlNRCPartnumber.Visible = True
                        ' The part number is looked up from the cover value, with "xx" as the
                        ' first argument.
                        cPanel(Idx_All).NRCPartnumber = FindPartNumber_NRC("xx", cPanel(Idx_All).Base_RacewayCover)

                        lblNRCPartnumber.Text = cPanel(Idx_All).NRCPartnumber
                    Case Else
                        pnlNRCPartnumber.Visible = False
                        cPanel(Idx_All).NRCPartnumber = ""
                        lblNRCPartnumber.Text = ""
                        cPanel(Idx_All).Base_RacewayCover = cHWPanel.NoRaceWayCover.None
                End Select
            ElseIf cPanel(Idx_All).Base_PowerType = cHWPanel.PowerTypes.PW_OpenBase Then
                pnlNRCPartnumber.Visible = False
                cPanel(Idx_All).NRCPartnumber = ""
                lblNRCPartnumber.Text = ""
                cPanel(Idx_All).Base_RacewayCover = cHWPanel.NoRaceWayCover.None

                'Show the Open base Rails.
                OutsideBaseRail.BackgroundImage = My.Resources.OpenBaseLag
                InsideBaseRail.BackgroundImage = OutsideBaseRail.BackgroundImage
                OutsideBaseRail.BorderStyle = BorderStyle.None
                InsideBaseRail.BorderStyle = OutsideBaseRail.BorderStyle

            Else
                pnlNRCPartnumber.Visible = False
                cPanel(Idx_All).NRCPartnumber = ""
                lblNRCPartnumber.Text = ""
                cPanel(Idx_All).Base_RacewayCover = cHWPanel.NoRaceWayCover.None
            End If
        End If

        ' Runs for every panel type, doors included, so the frame label always shows the current
        ' part number.
        lblFramePN(Idx_All).Text = cPanel(Idx_All).PartNumber

    End Sub

    ''' <summary>
    ''' The part number is worked out first, before the frame heights and the ex-frame picture are
    ''' set for the shared panel.
    ''' </summary>
    Private Sub SetBaseFrameInfo()
        cPanel(Idx_All).PartNumber = FindPartNumber_Panel()
        SetPanelFrameHeights(Idx_All, cPanel(Idx_All).pHeight, True)

        SetExFrameImage(Idx_All)
    End Sub

    ''' <summary>
    ''' Shows the swing letter, hides both base rails and picks the door pictures from the handle
    ''' and the swing.
    ''' </summary>
    Private Sub SetDoorPanel()
        If cPanel(Idx_All).Type = cHWPanel.PanelTypes.PT_Door Then
            lblDoorSwingIndicator.Visible = True
            lblDoorSwingIndicator.Text = cPanel(Idx_All).DoorSwing.ToString
            OutsideBaseRail.Visible = False
            InsideBaseRail.Visible = False

            If cPanel(Idx_All).DoorHandle = cHWPanel.DoorPanelHandle.K Then
                ' Swing L puts the "Out" picture on the inside view and the "In" picture on the
                ' outside view, and any other swing is the reverse; handle K uses the "k" versions
                ' of the same pictures.
                If cPanel(Idx_All).DoorSwing = cHWPanel.DoorPanelSwing.L Then
                    Insidepanel(Idx_All).BackgroundImage = My.Resources.DoorOutk
                    Outsidepanel(Idx_All).BackgroundImage = My.Resources.DoorInk
                Else
                    Insidepanel(Idx_All).BackgroundImage = My.Resources.DoorInk
                    Outsidepanel(Idx_All).BackgroundImage = My.Resources.DoorOutk
                End If
            Else
                If cPanel(Idx_All).DoorSwing = cHWPanel.DoorPanelSwing.L Then

                    Insidepanel(Idx_All).BackgroundImage = My.Resources.DoorOut
                    Outsidepanel(Idx_All).BackgroundImage = My.Resources.DoorIn
                Else
                    Insidepanel(Idx_All).BackgroundImage = My.Resources.DoorIn
                    Outsidepanel(Idx_All).BackgroundImage = My.Resources.DoorOut
                End If
            End If

        End If
    End Sub

End Class
