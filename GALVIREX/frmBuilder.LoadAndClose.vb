' Sets up, saves and tears down the panel builder form. Load maps the designer controls into
' indexed arrays and builds twenty tile controls. It then restores options from the INI file,
' lists the .pty files in the project folder, reopens the last selected type and starts the timer.
' The timer keeps the title and height labels current until the closed flag stops it. A close
' first asks about saving through PromptForSaving and SaveAs; only when the close goes ahead does
' CloseBuilder write the selected type back and release the helper objects.
Option Strict Off
Option Explicit On
Imports GALVIREX.mPartnumber
Imports GALVIREX.modMain
Imports GALVIREX.mDeclare
Imports PBComm
Imports VB = Microsoft.VisualBasic

Partial Public Class frmBuilder
	Inherits System.Windows.Forms.Form

    '************************************* Set Control Array ***************************************
    Private Sub SetControlArray()
        ' Copies the designer controls into indexed arrays so other routines can loop over pages,
        ' panels and frames by number instead of naming each control.
        Pages(0) = TabG_0
        Pages(1) = TabG_1
        Pages(2) = TabG_2
        Pages(3) = TabG_3
        Pages(4) = TabG_4
        Pages(5) = TabG_5
        Pages(6) = TabG_6
        Pages(7) = TabG_7
        Pages(8) = TabG_8
        Pages(9) = TabG_9
        '-- v4.4 - New options...
        Pages(10) = TabG_10
        Pages(11) = TabG_11
        Pages(12) = TabG_12
        Pages(13) = TabG_13

        Tab_Page(0) = Tab_Page0
        Tab_Page(1) = Tab_Page1
        Tab_Page(2) = Tab_Page2
        Tab_Page(3) = Tab_Page3
        Tab_Page(4) = Tab_Page4
        Tab_Page(5) = Tab_Page5
        Tab_Page(6) = Tab_Page6
        Tab_Page(7) = Tab_Page7
        Tab_Page(8) = Tab_Page8
        Tab_Page(9) = Tab_Page9
        '-- v4.4 - New options...
        Tab_Page(10) = Tab_Page10
        Tab_Page(11) = Tab_Page11
        Tab_Page(12) = Tab_Page12
        Tab_Page(13) = Tab_Page13

        Outsidepanel(0) = OutsidePanel_0
        Outsidepanel(1) = OutsidePanel_1
        Outsidepanel(2) = OutsidePanel_2

        Insidepanel(0) = InsidePanel_0
        Insidepanel(1) = InsidePanel_1
        Insidepanel(2) = InsidePanel_2

        pnlPartnumber(0) = pnlPartnumber0
        pnlPartnumber(1) = pnlPartnumber1
        pnlPartnumber(2) = pnlPartnumber2

        lblFramePN(0) = lblFrame0PN
        lblFramePN(1) = lblFrame1PN
        lblFramePN(2) = lblFrame2PN

        lblFrameOPT(0) = lblFrame0OPT
        lblFrameOPT(1) = lblFrame1OPT
        lblFrameOPT(2) = lblFrame2OPT

        Ex_BaseFrame(0) = Ex_BaseFrame_0
        Ex_BaseFrame(1) = Ex_BaseFrame_1
        Ex_BaseFrame(2) = Ex_BaseFrame_2
        Ex_BaseFrame(3) = Ex_BaseFrame_3
        Ex_BaseFrame(4) = Ex_BaseFrame_4
        Ex_BaseFrame(5) = Ex_BaseFrame_5

        Ex_OpenBaseFrame(0) = Ex_OpenBaseFrame_0
        Ex_OpenBaseFrame(1) = Ex_OpenBaseFrame_1
        Ex_OpenBaseFrame(2) = Ex_OpenBaseFrame_2
        Ex_OpenBaseFrame(3) = Ex_OpenBaseFrame_3
        Ex_OpenBaseFrame(4) = Ex_OpenBaseFrame_4
        Ex_OpenBaseFrame(5) = Ex_OpenBaseFrame_5

        Ex_GlassFrame0(0) = Ex_GlassFrame_NRC0
        Ex_GlassFrame0(1) = Ex_GlassFrame_NRC1
        Ex_GlassFrame0(2) = Ex_GlassFrame_NRC2
        Ex_GlassFrame0(3) = Ex_GlassFrame_NRC3
        Ex_GlassFrame0(4) = Ex_GlassFrame_NRC4

        Ex_GlassFrame(0) = Ex_GlassFrame_RC0
        Ex_GlassFrame(1) = Ex_GlassFrame_RC1
        Ex_GlassFrame(2) = Ex_GlassFrame_RC2
        Ex_GlassFrame(3) = Ex_GlassFrame_RC3
        Ex_GlassFrame(4) = Ex_GlassFrame_RC4
        '-- v4.4 - New option...
        Ex_AddFrame(0) = Ex_AddFrame_0
        Ex_AddFrame(1) = Ex_AddFrame_1
        Ex_AddFrame(2) = Ex_AddFrame_2

        ' The Mark arrays are filled from index 1 to 8, so slot 0 is left unset and loops over
        ' them must start at 1.
        MarkOutside(1) = MarkOutside_1
        MarkOutside(2) = MarkOutside_2
        MarkOutside(3) = MarkOutside_3
        MarkOutside(4) = MarkOutside_4
        MarkOutside(5) = MarkOutside_5
        MarkOutside(6) = MarkOutside_6
        MarkOutside(7) = MarkOutside_7
        MarkOutside(8) = MarkOutside_8

        MarkInside(1) = MarkInside_1
        MarkInside(2) = MarkInside_2
        MarkInside(3) = MarkInside_3
        MarkInside(4) = MarkInside_4
        MarkInside(5) = MarkInside_5
        MarkInside(6) = MarkInside_6
        MarkInside(7) = MarkInside_7
        MarkInside(8) = MarkInside_8

        InsideStackOn(0) = InsideStackOn_0
        InsideStackOn(1) = InsideStackOn_1
        InsideStackOn(2) = InsideStackOn_2
        InsideStackOn(3) = InsideStackOn_3

        OutsideStackOn(0) = OutsideStackOn_0
        OutsideStackOn(1) = OutsideStackOn_1
        OutsideStackOn(2) = OutsideStackOn_2
        OutsideStackOn(3) = OutsideStackOn_3

        ' Slots 0, 3 and 4 hold Nothing, so any code that indexes PanelOptions must check for
        ' Nothing before using an entry.
        PanelOptions(0) = Nothing
        PanelOptions(1) = PanelOptions1
        PanelOptions(2) = PanelOptions2
        PanelOptions(3) = Nothing
        PanelOptions(4) = Nothing
        PanelOptions(5) = PanelOptions5
        PanelOptions(6) = PanelOptions6

        Dim i As Integer
        ' Creates the three panel objects that the rest of the form reaches as cPanel(0) to
        ' cPanel(2). Each one carries its own array position in Index.
        For i = 0 To 2
            cPanel(i) = New cHCPanel
            cPanel(i).Index = i
        Next i

        Dim intIndex As Integer

        ' Builds twenty hidden tiles at a fixed parking spot, 115 pixels wide. All of them share
        ' one context menu and one set of mouse and paint handlers, which receive the tile as
        ' sender; each tile carries its own Index. After the loop, _HCPAd still refers to the last
        ' tile created, and cTile holds all twenty.
        For intIndex = 0 To 19
            _HCPAd = New HCPAD
            With _HCPAd
                .Name = "HCPAD" & intIndex.ToString
                .Parent = Me
                .Location = New Point(100, 500)
                .Index = CShort(intIndex)
                .Visible = False
                .ContextMenuStrip = mnuPopupTile
                .Width = 115

                Controls.Add(_HCPAd)
                AddHandler .MouseDown, AddressOf Me.cTile_MouseDown
                AddHandler .MouseMove, AddressOf Me.cTile_MouseMove
                AddHandler .MouseLeave, AddressOf Me.cTile_MouseLeave
                AddHandler .MouseUp, AddressOf Me.cTile_MouseUp
                AddHandler .Paint, AddressOf Me.cTile_Paint
                cTile(intIndex) = _HCPAd
            End With
        Next intIndex

    End Sub

    '**
    ' Me_FormClosed()
    '
    ' Event - When the form has closed
    '
    ' 4/8/09  -  Call the routine CloseBuilder()
    '**
    Private Sub frmBuilder_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs only after FormClosing has let the close go ahead, so cleanup never happens while
        ' the user is still choosing whether to save.
        CloseBuilder()
    End Sub

    '**
    ' CloseBuilder()
    '
    ' 2/5/07
    '
    ' Called to completely close the Build Panel and cleanup all memory
    '**
    Private Sub CloseBuilder()
        ' Setting this flag makes the next Timer_Tick switch the timer off, even if a tick is
        ' already queued.
        PanelBuilderClosed = True

        ' Records whether the builder closed while a print preview was active, then clears the
        ' preview state.
        cPBHC.PrintPreviewClosed = Not PrintPreview
        PrintPreview = False
        cPrint = Nothing


        ' The selected type is written before cmm is released, because INI_Write goes through cmm.
        ' The next Load reads this value back and reopens that type.
        cmm.INI_Write(iniFileName, "Current Selected Type", strPanelTypeName, strPathINI)

        cmm = Nothing
        cCopy = Nothing
        cCursors = Nothing
        Timer.Enabled = False
    End Sub

    Private Sub frmBuilder_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Returning True from PromptForSaving sets e.Cancel, which keeps the form open. That
        ' happens when the user picks Cancel or the changes are not saved.
        If PromptForSaving() Then e.Cancel = True
    End Sub

    '**
    ' PicturePanelType()
    '
    '
    ' 11/20/06  -  v5.3.0  -  Paint each panel and picture tags by type
    ' 4/8/09    -  Added code to set the INI flag for the print routine
    '**
    Private Sub frmPanelBuilder_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Lets pending paint messages finish so the form is drawn before the panel types are
        ' painted over it.
        Application.DoEvents()

        PicturePanelType()
        ' Marks the builder as visible and no print as closed. Timer_Tick later watches
        ' PrintClosed to decide when to show the form again after a preview.
        cmm.INI_Write("Print", "MeVisible", "True", strPathINI)
        cmm.INI_Write("Print", "PrintClosed", "False", strPathINI)

    End Sub

    '**
    ' PromptForSaving()
    '
    ' Boolean Function
    '
    ' Function called to prompt for saving before closing the form
    ' Returns Boolean
    '**
    Private Function PromptForSaving() As Boolean
        ' Returns True to block the close. That happens on Cancel or when a save fails or is
        ' abandoned; with no unsaved changes it returns False straight away.
        Dim intResult As MsgBoxResult

        If typeChanged = True Then
            ' The name is swapped to "Untitled" only for the prompt text and swapped back
            ' afterwards, so an unnamed type still reaches the save step as "".
            If strPanelTypeName = "" Then strPanelTypeName = "Untitled"
            intResult = MsgBox("Do you want to save changes to """ & strPanelTypeName & """ ?", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkCancel Or MsgBoxStyle.Question Or MsgBoxStyle.AbortRetryIgnore)

            If strPanelTypeName = "Untitled" Then strPanelTypeName = ""
            ' Any result other than Cancel or No counts as agreeing to save. An unnamed type goes
            ' through the Save As dialog; a named one is saved in place.
            If intResult = MsgBoxResult.Cancel Then
                PromptForSaving = True
                Exit Function
            ElseIf intResult = MsgBoxResult.No Then
                ' Discards the changes by clearing the flag, then falls through and returns False
                ' so the form closes.
                typeChanged = False
            Else
                ' yes - answer yes or ok to saving changes
                If strPanelTypeName = "" Then
                    ' bring up dialog and get name
                    If Not SaveAs() Then
                        PromptForSaving = True
                        Exit Function
                    End If
                ElseIf Not SaveFiles() Then
                    PromptForSaving = True
                    Exit Function
                End If
            End If
        End If

        PromptForSaving = False
 
    End Function

    '**
    ' SaveAs()
    '
    '
    ' 10/6/06  -  v5.3.0  -  Added Boolean return
    '**
    Private Function SaveAs() As Boolean
        ' Returns False without showing a dialog when Outsidepanel(0) is hidden. If the user
        ' cancels the dialog, the function also exits without assigning, so the result is the
        ' default False.
        Dim x As Integer
        Dim temp_PTY As String

        If Outsidepanel(0).Visible = True Then
        Else
            Exit Function
        End If

        Dim SaveFileDlg As New SaveFileDialog
        temp_PTY = strPanelTypeName

        With SaveFileDlg
            .Title = "Save As"
            .Filter = "pty files (*.pty)|*.pty|All files (*.*)|*.*"
            .DefaultExt = "pty"
            .InitialDirectory = strTheProjectPath
            .FileName = strPanelTypeName + ".pty"

            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                ' InStrRev gives the 1-based position of the last separator, and Substring treats
                ' that number as a 0-based start, so the name begins just after the separator. For
                ' "C:\proj\Desk.pty" the position is 8, Substring(8) gives "Desk.pty", and
                ' dropping the last four characters leaves "Desk". With no separator the position
                ' is 0 and the whole name is kept.
                x = InStrRev(.FileName, IO.Path.DirectorySeparatorChar)
                strPanelTypeName = .FileName.Substring(x)
                strPanelTypeName = strPanelTypeName.Substring(0, strPanelTypeName.Length - 4)
                cboTypes.Text = strPanelTypeName
                ' Saving under the same name as before sets ReplaceExistingFile, so SaveFiles is
                ' told to overwrite the current file.
                If strPanelTypeName = temp_PTY Then cmm.ReplaceExistingFile = True

                If SaveFiles() Then
                    SaveAs = True
                Else
                    SaveAs = False
                End If
            End If
        End With
        SaveFileDlg.Dispose()
    End Function

    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        ' Once the form is closing, the timer turns itself off. Otherwise it refreshes the title
        ' bar and the type name on each tick.
        If PanelBuilderClosed Then
            Timer.Enabled = False
        Else
            Timer.Enabled = True
            If PMRegistered = False Then
                Me.Text = "ProjectPanel for Zalvovex Compose - Panel Builder   [ " & strTheProjectName & " ] - DEMO MODE"
            Else
                Me.Text = "ProjectPanel for Zalvovex Compose - Panel Builder [" & strTheProjectName & " - " & strPanelTypeName & ".pty]"
            End If
            lblPanelTypeName.Text = strPanelTypeName
            ' The total height is the stack height plus the base height, both read from their
            ' labels. The sum is then turned into the panel height value kept on cPanel(0). For
            ' example, 40 and 6 give 46.
            lblTotalHeight.Text = CStr(cmm.ConvertStrToInt(lblStackHeight.Text) + cmm.ConvertStrToInt(lblBaseHeight.Text))
            cPanel(0).pHeightTotal = mPanelInfo.ConvertPanelHeight_STR_PH(lblTotalHeight.Text)

            If PrintPreview = True Then
                ' During a print preview the form is shown again only once the INI flag
                ' PrintClosed reads "True".
                If (cmm.INI_Read("Print", "PrintClosed", strPathINI, "") = "True") Then Me.Visible = True
            End If
        End If
    End Sub


    '**
    ' FindTileColorLabel()
    '
    ' 3/2/06
    '
    ' Find the color text label
    '**
    Private Function FindTileColorLabel(ByVal TilesColor As System.Drawing.Color, ByVal Index As Integer) As String
        Dim TilesColorLabel As String
        Dim i As Short

        ' A colour whose OLE value is 0, such as black, gets an empty label without checking the
        ' tile type.
        If System.Drawing.ColorTranslator.ToOle(TilesColor) = 0 Then
            FindTileColorLabel = ""
            Exit Function
        End If
        Select Case cTile(Index).Type
            ' For fabric-type tiles the colour is matched by its string form against the ten
            ' palette entries filled in Load, and the first match returns its FB label. With no
            ' match the function exits without assigning, so its result is Nothing.
            Case HCPAD.TileTypes.Technology_Fab_L, HCPAD.TileTypes.Technology_Fab_R, HCPAD.TileTypes.Technology_Fab_Dbl, HCPAD.TileTypes.Fabric, HCPAD.TileTypes.Fabric_Green, HCPAD.TileTypes.Technology_FabGreen_L, HCPAD.TileTypes.Technology_FabGreen_R, HCPAD.TileTypes.Technology_FabGreen_Dbl
                TilesColorLabel = ""
                For i = 1 To 10
                    If TilesColor.ToString = ColorColor(i).ToString() Then
                        TilesColorLabel = ColorText(i)
                        FindTileColorLabel = TilesColorLabel
                        Exit Function
                    End If
                Next i
                Exit Function
            Case HCPAD.TileTypes.Markerboard
                FindTileColorLabel = "MARKBD"
                Exit Function
            Case HCPAD.TileTypes.Steel
                FindTileColorLabel = "STEEL"
                Exit Function
            Case HCPAD.TileTypes.Technology_Slat_L, HCPAD.TileTypes.Technology_Slat_R, HCPAD.TileTypes.Technology_Slat_Dbl, HCPAD.TileTypes.Slat
                FindTileColorLabel = "SLAT"
                Exit Function
            Case HCPAD.TileTypes.Special
                FindTileColorLabel = "SPECIAL"
                Exit Function
            Case HCPAD.TileTypes.Technology_Wood_L, HCPAD.TileTypes.Technology_Wood_R, HCPAD.TileTypes.Technology_Wood_Dbl, HCPAD.TileTypes.Wood
                FindTileColorLabel = "WOOD"
                Exit Function
            Case HCPAD.TileTypes.Technology_Laminate_L, HCPAD.TileTypes.Technology_Laminate_R, HCPAD.TileTypes.Technology_Laminate_Dbl, HCPAD.TileTypes.Laminate
                FindTileColorLabel = "LAMINA"
                Exit Function
            Case HCPAD.TileTypes.MatchedWoodSet
                FindTileColorLabel = "WDSET"
                Exit Function
            Case HCPAD.TileTypes.Open
                FindTileColorLabel = "Open"
                Exit Function
            Case HCPAD.TileTypes.Glass
                FindTileColorLabel = "Glass"
                Exit Function
        End Select
        ' This is reached only by tile types that none of the cases cover.
        FindTileColorLabel = ""
    End Function

    Private Sub SetupLevel()
        ' Level 1 is one pixel below the top of the lowest 24-pixel row in the inside panel, and
        ' each later level sits 24 pixels higher. For example, with Top 10, Height 240 and
        ' panelTop 50, Level1 is 277, Level2 is 253 and Level10 is 61.
        Tile_Level1 = InsidePanel_0.Top + InsidePanel_0.Height + panelTop - 24 + 1
        Tile_Level2 = Tile_Level1 - 24
        Tile_Level3 = Tile_Level2 - 24
        Tile_Level4 = Tile_Level3 - 24
        Tile_Level5 = Tile_Level4 - 24
        Tile_Level6 = Tile_Level5 - 24
        Tile_Level7 = Tile_Level6 - 24
        Tile_Level8 = Tile_Level7 - 24
        Tile_Level9 = Tile_Level8 - 24
        Tile_Level10 = Tile_Level9 - 24
    End Sub

    Private Sub GetPanelSettings()
        ' Each option is read with its own default when the key is missing and is applied right
        ' away by its matching routine.
        boolAlwaysOnTop = cmm.ConvertStrToBool(cmm.INI_Read("Options", "Always On Top", strPathINI, "True"))
        AllWaysOnTop()

        boolViewStatusBar = cmm.ConvertStrToBool(cmm.INI_Read("Options", "Status Bar", strPathINI, "True"))
        ViewStatusbar()

        boolViewPartNumber = cmm.ConvertStrToBool(cmm.INI_Read("Options", "Part Number", strPathINI, "True"))
        ViewPN()

        boolViewImgOnTile = cmm.ConvertStrToBool(cmm.INI_Read("Options", "Tile Image", strPathINI, "False"))
        ViewImg()

        boolViewTips = cmm.ConvertStrToBool(cmm.INI_Read("Options", "Show Tip", strPathINI, "True"))
        ShowTips()

        ' These two keys are compared with the literal text "True" rather than converted. TAG 4
        ' defaults to "", so it is off unless the key was saved as "True".
        If cmm.INI_Read("Options", "TAG 5 Is Color", strPathINI, "True") = "True" Then
            sifOption_Color(True)
        Else
            sifOption_Color(False)
        End If

        If cmm.INI_Read("Options", "TAG 4", strPathINI, "") = "True" Then
            mnuSIFTag4.Checked = True
            bool_TAG4 = True
        Else
            mnuSIFTag4.Checked = False
            bool_TAG4 = False
        End If
        boolCatalogView = cmm.ConvertStrToBool(cmm.INI_Read("Options", "Catalog View", strPathINI, "False"))
        btCatalogView.Checked = boolCatalogView
    End Sub

    Private Sub frmBuilder_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' TopMost is set again on every activation so the saved Always On Top choice keeps
        ' holding.
        TopMost = boolAlwaysOnTop
    End Sub
    Private Sub frmBuilder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono the window's Load runs again when it shows itself after a print preview (its
        ' ShowDialog ended when it hid, and a new handle is made); the timer, started at the end
        ' of the first Load, tells so, and the design and options stay as they are.
        If Timer.Enabled Then Exit Sub
        ' Clears the closed flag so the timer started at the end of Load keeps running.
        PanelBuilderClosed = False
        lstTypeHeight = lstTypesList.Height

        CurrentSelectedType = cmm.INI_Read(iniFileName, "Current Selected Type", strPathINI, "")
        strPanelTypeName = CurrentSelectedType
        '--new
        HeightStatusbar = Me.Height
        ' Stores the form height with and without the status bar, for use when the status bar is
        ' shown or hidden.
        HeightNoStatusbar = Me.Height - StatusBar.Height
        ' Adds up the Left offsets of the nested containers. The inside and outside panel
        ' positions below are then measured from the same origin.
        panelLeft = pnlDesign.Left + pnlGroup.Left + pnlType.Left
        insidepanelleft = InsidePanel_0.Left + panelLeft + 2
        outsidepanelleft = OutsidePanel_0.Left + panelLeft + 2

        Stack_Ok = True

        ' The control arrays must exist first, because GetPanelSettings, SetPanelUp and the type
        ' loading that follows all index them.
        SetControlArray()

        GetPanelSettings()
        SetupLevel()

        '-- initialzing
        mBtmap.Load_imgBaseFrame()
        SetPanelUp()

        ' get a list of available panels from the project directory
        Dim strName As String
        With lstTypesList
            .Items.Clear()
            .Refresh()
            ' Dir called with a pattern returns the first match. Each call with no arguments
            ' returns the next file, and an empty string ends the loop. The list shows file names
            ' with their extension.
            strName = Dir(strTheProjectPath & "\*.pty", 0)
            Do Until strName = vbNullString
                .Items.Add(strName)
                strName = Dir()
                Application.DoEvents()
            Loop
        End With

        With cColor
            ' ColorColor and ColorText are parallel arrays over indices 1 to 10;
            ' FindTileColorLabel relies on them.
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

        ' The registration state decides whether the full builder features are switched on.
        If PMRegistered = False Then
            DisableProjectPanel()
        Else
            EnableProjectPanel()
        End If

        SetPanelOptionLabel()

        TabG_5.Checked = True

        ' A type remembered from the last session is reopened from the project folder. The name is
        ' then cleared, while strPanelTypeName keeps it.
        If CurrentSelectedType <> "" Then
            Load_PTY(strTheProjectPath & "\" & CurrentSelectedType & ".pty")
            CurrentSelectedType = ""
            CurrentSelectedType = ""
        End If

        ' Enabling the timer last makes it mark that Load has finished, which the check at the top
        ' of Load depends on.
        Timer.Enabled = True
    End Sub
    '- Set Panel to Init when add a new
    Private Sub SetPanelUp()
        Dim i As Integer

        ' The loop resets all three panels to hidden, no type and zero height. The top cap,
        ' acoustical and raceway defaults after it apply only to cPanel(0).
        With cPanel(0)
            For i = 0 To 2
                cPanel(i).Visible = False
                Outsidepanel(i).Visible = False
                Insidepanel(i).Visible = False
                cPanel(i).pHeight = cHCPanel.PanelHeights.PH_0
                cPanel(i).Type = cHCPanel.PanelTypes.PT_None
                pnlPartnumber(i).Visible = False
            Next
            .TopCap = "N"
            .pAcousticalLevel = "R"
            .pRacewayPower = "N"
            ' Called after the defaults are set so the option label shows the reset values.
            SetPanelOptionLabel()
            .pHeightTotal = cHCPanel.PanelHeights.PH_0
        End With
    End Sub

    Private Sub SetTopcap()
        ' The top cap part number and panel appear only when the first panel has a type other than
        ' None or SlidingDoor. A top cap of "N" also clears the trim image.
        If cPanel(0).Type <> cHCPanel.PanelTypes.PT_None And cPanel(0).Type <> cHCPanel.PanelTypes.PT_SlidingDoor Then
            cPanel(0).pTopcapPN = mPanelInfo.PanelTopCapPartnumber(cPanel(0).TopCap)
            pnlTopCap.Visible = True
            lblTopCap.Text = cPanel(0).pTopcapPN
            If cPanel(0).TopCap = "N" Then
                picTopTrimOption.Image = Nothing
            End If
        Else
            pnlTopCap.Visible = False
        End If
    End Sub

    Private Sub setBaseRacewayPowerLbl(ByVal outside As Boolean, ByVal inside As Boolean)
        ' Labels 1 and 2 belong to the outside face and 3 and 4 to the inside face.
        bRacewayPower1.Visible = outside
        bRacewayPower2.Visible = outside
        bRacewayPower3.Visible = inside
        bRacewayPower4.Visible = inside
    End Sub

    Private Sub setBeltlinePowerLable(ByVal power As Boolean, ByVal top As Integer)
        ' All four beltline power labels share one visibility setting and one vertical position.
        lblBeltlinePower1.Visible = power
        lblBeltlinePower2.Visible = power
        lblBeltlinePower3.Visible = power
        lblBeltlinePower4.Visible = power

        lblBeltlinePower1.Top = top
        lblBeltlinePower2.Top = top
        lblBeltlinePower3.Top = top
        lblBeltlinePower4.Top = top

    End Sub

End Class
