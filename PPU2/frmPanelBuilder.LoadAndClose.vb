' Prepares and tears down the panel builder window. Load first creates the tile and panel objects
' and maps the designer controls into indexed arrays through SetControlArray. It then applies the
' options saved in the INI file, lists the project's .pty files and starts the timer as its last
' step. From then on each Timer_Tick polls shared state: it opens any type queued in
' CurrentSelectedType, redraws the door images, and refreshes the title and height totals. Closing
' runs the save prompt in FormClosing, which may cancel; otherwise FormClosed saves the current
' type name to the INI file, releases the shared helpers and stops the timer.
Imports DragButton.PBDragButton
Imports PBPrint.clsPrint
Partial Public Class frmPanelBuilder

    Public WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Working reference while SetControlArray builds the eighteen pads; after the loop it still
    ''' points at the last pad (index 17), and every pad is kept in cTile.
    ''' </summary>
    Private WithEvents _U2PAd As U2PAD


    'Set global array values, to assign existing control names - 20140506
    Private Sub SetControlArray()
        'Create Control Array - 20130313
        Dim i As Integer
        ' Pages_Click turns a radio button's Tag into an index into Tab_Page, so each button's Tag
        ' must match the slot it gets here.
        Pages(0) = Pages_0
        Pages(1) = Pages_1
        Pages(2) = Pages_2
        Pages(3) = Pages_3
        Pages(4) = Pages_4
        Pages(5) = Pages_5
        Pages(6) = Pages_6
        Pages(7) = Pages_7
        Pages(8) = Pages_8
        Pages(9) = Pages_9

        Tab_Page(0) = Tab_Page_0
        Tab_Page(1) = Tab_Page_1
        Tab_Page(2) = Tab_Page_2
        Tab_Page(3) = Tab_Page_3
        Tab_Page(4) = Tab_Page_4
        Tab_Page(5) = Tab_Page_5
        Tab_Page(6) = Tab_Page_6
        Tab_Page(7) = Tab_Page_7
        Tab_Page(8) = Tab_Page_8
        Tab_Page(9) = Tab_Page_9

        ' Every slot 0 to 4 is reassigned to a designer panel right after this loop, so the arrays
        ' end up holding the form's own panels.
        For i = 0 To 4
            Outsidepanel(i) = New Panel
            Insidepanel(i) = New Panel
        Next
        Outsidepanel(0) = OutsidePanel_0
        Outsidepanel(1) = OutsidePanel_1
        Outsidepanel(2) = OutsidePanel_2
        Outsidepanel(3) = OutsidePanel_3
        Outsidepanel(4) = OutsidePanel_4
        Insidepanel(0) = InsidePanel_0
        Insidepanel(1) = InsidePanel_1
        Insidepanel(2) = InsidePanel_2
        Insidepanel(3) = InsidePanel_3
        Insidepanel(4) = InsidePanel_4

        OutsideLabel(0) = lblOutside_0
        OutsideLabel(1) = lblOutside_1
        OutsideLabel(2) = lblOutside_2
        OutsideLabel(3) = lblOutside_3
        OutsideLabel(4) = lblOutside_4
        InsideLabel(0) = lblInside_0
        InsideLabel(1) = lblInside_1
        InsideLabel(2) = lblInside_2
        InsideLabel(3) = lblInside_3
        InsideLabel(4) = lblInside_4
        '0 to 4 - 1 for each panel array
        outsidePic(0) = outsidePic_0
        outsidePic(1) = outsidePic_1
        outsidePic(2) = outsidePic_2
        outsidePic(3) = outsidePic_3
        outsidePic(4) = outsidePic_4
        Frame32(0) = lblFram32_0
        Frame32(1) = lblFram32_1
        'Frame32(2) is just in the frmPrint form, nomally it's invisible.
        Frame32(2) = Nothing
        Frame32(3) = lblFram32_3
        Frame32(4) = lblFram32_4
        Frame40(0) = lblFram40_0
        Frame40(1) = lblFram40_1
        Frame40(2) = lblFram40_2
        Frame40(3) = lblFram40_3
        Frame40(4) = lblFram40_4
        Frame48(0) = lblFram48_0
        Frame48(1) = lblFram48_1
        Frame48(2) = lblFram48_2
        Frame48(3) = lblFram48_3
        Frame48(4) = lblFram48_4
        Frame56(0) = lblFram56_0
        Frame56(1) = lblFram56_1
        Frame56(2) = lblFram56_2
        Frame56(3) = lblFram56_3
        Frame56(4) = lblFram56_4
        Frame64(0) = lblFram64_0
        Frame64(1) = lblFram64_1
        Frame64(2) = lblFram64_2
        Frame64(3) = lblFram64_3
        Frame64(4) = lblFram64_4
        Frame72(0) = lblFram72_0
        Frame72(1) = lblFram72_1
        Frame72(2) = lblFram72_2
        Frame72(3) = lblFram72_3
        Frame72(4) = lblFram72_4
        Frame80(0) = lblFram80_0
        Frame80(1) = lblFram80_1
        Frame80(2) = lblFram80_2
        Frame80(3) = lblFram80_3
        Frame80(4) = lblFram80_4

        ' OutsideMark and InsideMark are filled from index 1 to 8; index 0 is not assigned here.
        OutsideMark(1) = MarkOutside_1
        OutsideMark(2) = MarkOutside_2
        OutsideMark(3) = MarkOutside_3
        OutsideMark(4) = MarkOutside_4
        OutsideMark(5) = MarkOutside_5
        OutsideMark(6) = MarkOutside_6
        OutsideMark(7) = MarkOutside_7
        OutsideMark(8) = MarkOutside_8
        InsideMark(1) = MarkInside_1
        InsideMark(2) = MarkInside_2
        InsideMark(3) = MarkInside_3
        InsideMark(4) = MarkInside_4
        InsideMark(5) = MarkInside_5
        InsideMark(6) = MarkInside_6
        InsideMark(7) = MarkInside_7
        InsideMark(8) = MarkInside_8

        'GlassFrame() is used for mark the glass sety and plasma stack on. The index is same as panel index.
        GlassFrame(0) = GlassFrame_0
        GlassFrame(1) = GlassFrame_1
        GlassFrame(2) = GlassFrame_2

        StackOnFrame(0) = StackOn_0
        StackOnFrame(1) = StackOn_1
        StackOnLabel(0) = lblStackOnIndicator_0
        StackOnLabel(1) = lblStackOnIndicator_1

        ' Load has already filled cTile with bare U2PAD objects; this loop replaces each one with
        ' a pad hosted on the form. Each pad starts hidden at (100, 500), carries the tile popup
        ' menu and shares one set of mouse handlers, and keeps cTile(i).Index equal to i.
        For i = 0 To 17
            _U2PAd = New U2PAD
            With _U2PAd
                .Name = "HCPAD" & i.ToString()
                .Parent = Me
                .Location = New System.Drawing.Point(100, 500)
                .Index = i
                .Visible = False
                .ContextMenuStrip = mnuPopupTile
                ' The pad joins the form's Controls here, so it is drawn and gets mouse events
                ' once it is made visible.
                Me.Controls.Add(_U2PAd)
                AddHandler .MouseDown, AddressOf cTile_MouseDown
                AddHandler .MouseMove, AddressOf cTile_MouseMove
                AddHandler .MouseLeave, AddressOf cTile_MouseLeave
                AddHandler .MouseUp, AddressOf cTile_MouseUp

            End With
            cTile(i) = _U2PAd
        Next

        'For Print Function
        Ex_Fabric(0) = Ex_Fabric_1
        Ex_Fabric(1) = Ex_Fabric_2
        Ex_Fabric(2) = Ex_Fabric_3
        Ex_Fabric(3) = Ex_Fabric_4
        Ex_Fabric(4) = Ex_Fabric_5
        Ex_Fabric(5) = Ex_Fabric_6
        Ex_Fabric(6) = Ex_Fabric_7
        Ex_Fabric(7) = Ex_Fabric_8
        Ex_Fabric(8) = Ex_Fabric_9
        Ex_Fabric(9) = Ex_Fabric_10
        Ex_Translucent(0) = Ex_Translucent_0
        Ex_Translucent(1) = Ex_Translucent_1
        Ex_Translucent(2) = Ex_Translucent_2
        Ex_Translucent(3) = Ex_Translucent_3
        Ex_Translucent(4) = Ex_Translucent_4
        Ex_Translucent(5) = Ex_Translucent_5
        Ex_Translucent(6) = Ex_Translucent_6
        Ex_Translucent(7) = Ex_Translucent_7
        Ex_Translucent(8) = Ex_Translucent_8
        Ex_Translucent(9) = Ex_Translucent_9
        Ex_Translucent(10) = Ex_Translucent_10
        Ex_Markerboard(0) = Ex_Markerboard_1
        Ex_Markerboard(1) = Ex_Markerboard_2
        Ex_Special(0) = Ex_Special_0
        Ex_Special(1) = Ex_Special_1
        Ex_Special(2) = Ex_Special_2
        Ex_Special(3) = Ex_Special_3
        Ex_Special(4) = Ex_Special_4
        Ex_Special(5) = Ex_Special_5
        Ex_Special(6) = Ex_Special_6
        Ex_Special(7) = Ex_Special_7
        Ex_Special(8) = Ex_Special_8
        Ex_Special(9) = Ex_Special_9
        Ex_Special(10) = Ex_Special_10
        Ex_WallCovering(0) = Ex_WallCovering_0
        Ex_WallCovering(1) = Ex_WallCovering_1
        Ex_WallCovering(2) = Ex_WallCovering_2
        Ex_WallCovering(3) = Ex_WallCovering_3
        Ex_WallCovering(4) = Ex_WallCovering_4
        Ex_WallCovering(5) = Ex_WallCovering_5
        Ex_WallCovering(6) = Ex_WallCovering_6
        Ex_WallCovering(7) = Ex_WallCovering_7
        Ex_WallCovering(8) = Ex_WallCovering_8
        Ex_WallCovering(9) = Ex_WallCovering_9
        Ex_WallCovering(10) = Ex_WallCovering_10
    End Sub
    ''' <summary>
    ''' Each option is read from the INI file, stored in its flag and then applied right away. When
    ''' a key is missing the defaults are: on top, status bar, part number, TAG 5 color and tips on;
    ''' tile image, TAG 4 and catalog view off.
    ''' </summary>
    Private Sub GetPanelSettings()

        ' If a read or apply step fails, execution goes on with the next statement, so options
        ' already applied stay and the later ones are still read.
        On Error Resume Next

        'Get default values setting (Options)
        '1.AllwaysOnTop
        boolAlwaysOnTop = cmm.ConvertStrToBool(cmm.INI_Read("Options", "Always On Top", strPathINI, "True"))
        AllWaysOnTop()

        '2.Status bar
        boolViewStatusBar = cmm.ConvertStrToBool(cmm.INI_Read("Options", "Status Bar", strPathINI, "True"))
        ViewStatusbar()


        '7.PartNumber
        boolViewPartNumber = cmm.ConvertStrToBool(cmm.INI_Read("Options", "Part Number", strPathINI, "True"))
        ViewPN()

        '8.Image On Tile
        boolViewImgOnTile = cmm.ConvertStrToBool(cmm.INI_Read("Options", "Tile Image", strPathINI, "false"))
        ViewImg()

        ' This compares the raw INI text with "True" instead of converting it, so anything other
        ' than that text selects the non-color mode.
        If cmm.INI_Read("Options", "TAG 5 Is Color", strPathINI, "True") = "True" Then
            sifOption_Color(True)
        Else
            sifOption_Color(False)
        End If
        boolViewTips = cmm.ConvertStrToBool(cmm.INI_Read("Options", "Show Tip", strPathINI, "True"))
        ShowTips()
        ' The default is an empty string, so a missing TAG 4 key turns the flag and its menu check
        ' off.
        If cmm.INI_Read("Options", "TAG 4", strPathINI, "") = "True" Then
            bool_TAG4 = True
            Me.mnuSIFTAG4.Checked = True
        Else
            bool_TAG4 = False
            Me.mnuSIFTAG4.Checked = False
        End If
        ' CBool takes "True" or "False"; other text raises an error, which Resume Next skips, so
        ' boolCatalogView keeps its earlier value and the button below still mirrors it.
        boolCatalogView = CBool(cmm.INI_Read("Options", "Catalog View", strPathINI, "False"))
        btCatalogView.Checked = boolCatalogView

    End Sub

    ''' <summary>
    ''' Used for an unregistered copy: print, preview, save, the type list and help are turned off
    ''' in both the menu and the toolbar.
    ''' </summary>
    Private Sub DisableProjectPanel()

        On Error Resume Next

        mnuPrint.Enabled = False
        mnuPrintPreview.Enabled = False
        mnuSave.Enabled = False
        cboTypes.Enabled = False
        mnuHelp.Enabled = False

        btPrintPreview.Enabled = False
        btPrint.Enabled = False
        btSave.Enabled = False

    End Sub
    ''' <summary>
    ''' Mirror of DisableProjectPanel for a registered copy, turning the same menu items and toolbar
    ''' buttons back on.
    ''' </summary>
    Private Sub EnableProjectPanel()

        On Error Resume Next

        mnuPrint.Enabled = True
        mnuPrintPreview.Enabled = True
        mnuSave.Enabled = True
        cboTypes.Enabled = True
        mnuHelp.Enabled = True

        'Enable preview toolbar 
        btPrintPreview.Enabled = True
        btPrint.Enabled = True
        btSave.Enabled = True

    End Sub
    Private Sub SetUpPanelLevel()


        'Set level to insert tiles above the design area
        Tile_Level1 = CShort(InsidePanel_0.Top + InsidePanel_0.Height + panelTop - 30 + 2)
        Tile_Level2 = Tile_Level1 - 15
        Tile_Level3 = Tile_Level2 - 15
        Tile_Level4 = Tile_Level3 - 15
        Tile_Level5 = Tile_Level4 - 15
        Tile_Level6 = Tile_Level5 - 15
        Tile_Level7 = Tile_Level6 - 15
        Tile_Level8 = Tile_Level7 - 15
        Tile_Level9 = Tile_Level8 - 15
    End Sub

    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        'Enable PrintForm if print/print preview routine is over

        On Error Resume Next

        ' Once the builder has closed, the timer switches itself off so no tick touches released
        ' helpers.
        If PanelBuilderClosed = True Then
            Timer.Enabled = False
            Exit Sub
        End If

        'The file name selected in the menu is stored in CurrentSelectedType.
        'If it is not empty, open that file here (closing the currently open one) and reset the variable.
        If CurrentSelectedType <> "" Then

            ' The opened path is the project folder plus the name plus ".pty". Load seeds
            ' CurrentSelectedType from the INI file, so the first tick reopens the last used type.
            ' Clearing the name afterwards makes each request open only once.
            OpenPTYFile(strTheProjectPath & "\" & CurrentSelectedType & ".pty")
            HighlightPanelTypeName(CurrentSelectedType & ".pty")
            CurrentSelectedType = ""
        End If

        'Control visible of the door swing label indicator. - 20130401
        If cPanel(0).pType = cU2Panel.FrameTypes.Door Then
            lblDoorSwing.Visible = True
            If cPanel(0).DoorKnob = True Then
                'Knob image for 8.0 - 20130401
                If cPanel(0).DoorSwingRight = True Then
                    lblDoorSwing.Text = "R"
                    Insidepanel(0).BackgroundImage = My.Resources.PPHU_80Door_In
                    Outsidepanel(0).BackgroundImage = My.Resources.PPHU_80door_out

                Else
                    lblDoorSwing.Text = "L"
                    Insidepanel(0).BackgroundImage = My.Resources.PPHU_80door_out
                    Outsidepanel(0).BackgroundImage = My.Resources.PPHU_80Door_In
                End If
            Else
                'Lever image for 8.0 - 20130401
                If cPanel(0).DoorSwingRight = True Then
                    lblDoorSwing.Text = "R"
                    'DoorL = Door w/Lever
                    Insidepanel(0).BackgroundImage = My.Resources.PPHU_80DoorL_In
                    Outsidepanel(0).BackgroundImage = My.Resources.PPHU_80DoorL_Out
                Else
                    lblDoorSwing.Text = "L"
                    Insidepanel(0).BackgroundImage = My.Resources.PPHU_80DoorL_Out
                    Outsidepanel(0).BackgroundImage = My.Resources.PPHU_80DoorL_In
                End If
            End If
        Else
            lblDoorSwing.Visible = False
        End If
        lblTopCap.Text = "Steel Top Cap"
        ' An unregistered copy shows the demo title and jumps past the registered title line.
        If PMRegistered = False Then Text = "ProjectPanel - Panel Builder   [ " & strTheProjectName & " ]" & " - DEMO MODE" : GoTo Passit

        Text = STITLE & " - Panel Builder [" & strTheProjectName & " - " & strPanelTypeName & ".pty]"

Passit:
        ' Example: base "36" and stack "12" give total 48; a base of "0" forces a total of 0
        ' whatever the stack shows.
        If lblBaseHeight.Text = "0" Then
            lblTotalHeight.Text = "0"
        ElseIf lblStackHeight.Text = "0" Then
            lblTotalHeight.Text = cmm.ConvertStrToInt(lblBaseHeight.Text)
        Else
            lblTotalHeight.Text = CStr(cmm.ConvertStrToInt(lblBaseHeight.Text) + cmm.ConvertStrToInt(lblStackHeight.Text))
        End If

        ' The print window sets PrintClosed in the INI file; when a preview is running and it
        ' reads "True", the builder shows itself again. Shown resets the key to "False".
        If PrintPreview = True Then
            If cmm.INI_Read("Print", "PrintClosed", strPathINI, "") = "True" Then
                Me.Visible = True
            End If
        End If
        ' The stack-on count is shown in parentheses, e.g. "(2)".
        lblStackOn.Text = "(" & cPanel(0).StackOnCount & ")"

    End Sub

    ''' <summary>
    ''' Every activation makes the window topmost again.
    ''' </summary>
    Private Sub frmBuilder_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.TopMost = True
    End Sub

    ''' <summary>
    ''' After the first display the panel type picture is drawn, and the INI keys that Timer_Tick
    ''' polls during print preview are reset.
    ''' </summary>
    Private Sub frmPanelBuilder_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        PicturePanelType()
        cmm.INI_Write("Print", "MeVisible", "True", strPathINI)
        cmm.INI_Write("Print", "PrintClosed", "False", strPathINI)


    End Sub

    Private Sub frmBuilder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono the window's Load runs again when it shows itself after a print preview (its
        ' ShowDialog ended when it hid, and a new handle is made); the timer, started at the end
        ' of the first Load, tells so, and the design and options stay as they are.
        If Timer.Enabled Then Exit Sub

        ' If any step throws, the message is shown and Timer stays off, so the polling in
        ' Timer_Tick never starts.
        Try

            PanelBuilderClosed = False

            'Path for updated .pty file
            '2 of 4 iniFileName is the same value as "strPanelTypeName", it used to save current selected panel type. - 20140328
            CurrentSelectedType = cmm.INI_Read(iniFileName, "Current Selected Type", strPathINI, "")
            ' CurrentSelectedType stays non-empty on purpose, so the first Timer_Tick opens that
            ' file.
            strPanelTypeName = CurrentSelectedType

            ' Both heights are taken before GetPanelSettings can hide the status bar, so they come
            ' from the designer layout.
            HeightStatusbar = Me.Height
            HeightNoStatusbar = Me.Height - StatusBar.Height

            'Get off set value of the diaply items. - 20130222
            panelLeft = pnlDesign.Left + pnlGroup.Left + pnlType.Left
            'Get panelLeft plus frame border's linestyle, which is LineStyle.None. - 20130311
            insidePanelLeft = InsidePanel_0.Left + panelLeft + 1
            outsidePanelLeft = OutsidePanel_0.Left + panelLeft + 1

            ' cTile (0 to 17) and cPanel (0 to 4) must exist before SetControlArray and
            ' GetPanelSettings run, since both write into them.
            ReDim cTile(17)
            For i As Short = 0 To 17
                cTile(i) = New U2PAD
                cTile(i).Index = i
            Next

            ReDim cPanel(4)
            For i As Short = 0 To 4
                cPanel(i) = New cU2Panel
                cPanel(i).Index = i
            Next

            ' Ctrl reaches the form's KeyDown and KeyUp first, for the Ctrl-click insert.
            Me.KeyPreview = True
            'label array setup function
            SetControlArray()

            GetPanelSettings()
            'Default to Base tab
            Tab_Page_0.BringToFront()
            'Get all panel types in the project folder
            With lstTypeslist
                .Items.Clear()
                .Refresh()
                Dim tmpStr As String
                ' Dir returns the first matching file name with its extension, and each Dir() call
                ' returns the next one. The empty string at the end equals Nothing in a VB string
                ' comparison, which ends the loop.
                tmpStr = Dir(strTheProjectPath & "\" & "*.pty")

                Do Until tmpStr = Nothing
                    .Items.Add(tmpStr)
                    tmpStr = Dir()
                    ' DoEvents lets the window repaint while a large folder is listed.
                    Application.DoEvents()
                Loop
            End With

            'Get Color Setting

            With cColor
                'Expose color value and color text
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

            'Default Script
            picStatusBarColor.BackColor = cColor.tileColorFabric
            'Default the door swing and lever for 8.0 - 20130408
            cPanel(0).DoorKnob = False
            cPanel(0).DoorSwingRight = False
            cCursors.LoadCustomCursors()
            mPanelBuilder.Status_Text_Icon(StatusBar, "Select a base panel frame.", My.Resources.Button_Default)

            If PMRegistered = False Then
                DisableProjectPanel()
            Else
                EnableProjectPanel()
            End If
            cPanel(0).TopCap = "S"

            ' Enabling the timer last marks a completed Load; the check at the top of this handler
            ' depends on it.
            Timer.Enabled = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, STITLE)
        End Try

    End Sub

    Private Sub frmBuilder_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' FormClosed fires only when FormClosing did not cancel, so the save prompt has already
        ' run.
        CloseBuilder()
    End Sub
    Private Sub CloseBuilder()

        ' Setting this flag first makes any pending tick stop the timer instead of using the
        ' helpers released below.
        mDeclare.PanelBuilderClosed = True

        PrintPreview = False

        cPrint = Nothing

        '2 of 4 iniFileName is the same value as "strPanelTypeName", it used to save current selected panel type. - 20140328
        cmm.INI_Write(iniFileName, "Current Selected Type", strPanelTypeName, strPathINI)
        cmm = Nothing
        cCopy = Nothing
        cCursors = Nothing


        ' PrintPreview was cleared above, so PrintPreviewClosed is always set to True here.
        cPBU2.PrintPreviewClosed = Not PrintPreview
        Timer.Enabled = False

    End Sub
    Private Sub frmBuilder_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A True result means the user cancelled or the save failed, so the form stays open.
        If PromptForSaving() = True Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' The function returns True to keep the form open. The style flags OR together to buttons 1|2
    ''' = 3 (Yes/No/Cancel) and icons 48|32|16 = 48 (Exclamation). The name "Untitled" is used only
    ''' in the prompt. Yes goes on to save through SaveAs when the type has no name, otherwise
    ''' through SaveFiles.
    ''' </summary>
    Private Function PromptForSaving() As Boolean

        If typeChanged = True Then
            If strPanelTypeName = "" Then strPanelTypeName = "Untitled"
            Dim msg As MsgBoxResult
            msg = MsgBox("Do you want to save changes to """ & strPanelTypeName & """ ?", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkCancel Or MsgBoxStyle.Question Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Critical)
            If strPanelTypeName = "Untitled" Then strPanelTypeName = ""
            If msg = vbCancel Then Return True
            If msg = MsgBoxResult.No Then
                typeChanged = False
                Return False
            End If
            If strPanelTypeName = "" Then
                If SaveAs() = False Then Return True
            Else
                If SaveFiles() = False Then Return True
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' Returns True only when SaveFiles succeeds. A cancelled dialog, a failed save, or a hidden
    ''' outside panel all end in False (Nothing converts to False).
    ''' </summary>
    Private Function SaveAs() As Boolean
        'Open save file dialog
        If Outsidepanel(0).Visible = True Then
            Dim SaveDialog As New SaveFileDialog
            Dim i As Integer
            Dim OldName As String = strPanelTypeName
            With SaveDialog
                .Title = "Save As"
                .Filter = "pty files (*.pty)|*.pty|All files (*.*)|*.*"
                .DefaultExt = "pty"
                .InitialDirectory = strTheProjectPath
                .FileName = strPanelTypeName & ".pty"
                If .ShowDialog() = DialogResult.OK Then
                    ' Example: "C:\Proj\Wall.pty" has its last separator at 1-based position 8.
                    ' Substring(8) gives "Wall.pty", and dropping the last four characters leaves
                    ' "Wall".
                    i = InStrRev(.FileName, IO.Path.DirectorySeparatorChar)
                    strPanelTypeName = .FileName.Substring(i)
                    strPanelTypeName = strPanelTypeName.Substring(0, strPanelTypeName.Length - 4)
                    cboTypes.Text = strPanelTypeName
                    If strPanelTypeName = OldName Then cmm.ReplaceExistingFile = True
                    If SaveFiles() = True Then Return True

                Else
                    Return False
                End If
            End With
        End If
        Return Nothing
    End Function

    Private Sub Pages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pages_1.Click, Pages_3.Click, Pages_0.Click, Pages_2.Click, Pages_7.Click, Pages_9.Click, Pages_6.Click, Pages_5.Click, Pages_4.Click, Pages_8.Click
        ' While Wait is set, tab clicks are ignored.
        If Wait = True Then Exit Sub
        Dim i As Integer = Convert.ToInt32(DirectCast(sender, RadioButton).Tag)
        ' Tags 5, 6 and 7 open no page; tags 0, 2 and 3 also bring the option page forward.
        If i = 5 Or i = 6 Or i = 7 Then Exit Sub
        Tab_Page(i).BringToFront()
        If i = 0 Or i = 3 Or i = 2 Then optionPage.BringToFront()
    End Sub

    Private Sub Pages_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pages_1.MouseLeave, Pages_3.MouseLeave, Pages_0.MouseLeave, Pages_2.MouseLeave, Pages_7.MouseLeave, Pages_9.MouseLeave, Pages_6.MouseLeave, Pages_5.MouseLeave, Pages_4.MouseLeave, Pages_8.MouseLeave
        ' Leaving any tab button clears the status bar text and icon.
        mPanelBuilder.Status_Text_Icon(StatusBar, "", Nothing)
    End Sub
End Class
