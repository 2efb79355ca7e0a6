' Handles the panel builder form's menu, toolbar and list commands, and sets tile placement and
' panel saving in motion. Most menu and toolbar clicks pass a name to Menu_Click or flip a
' form-level Boolean, then call a View or Show routine that syncs the matching menu item and
' toolbar button, applies the setting and writes it to the "Options" section of the INI file at
' strPathINI. Tile work runs over the fixed cTile slots 0 to 19 and reads the shared Captured,
' Captured_Index, IntcurrentTile and Insert_Level state. Saving writes the .pty file first, and
' only if that succeeds writes the SIF, MSB and JPEG picture files and updates the type list.
Option Strict Off
Option Explicit On

Imports PBComm.MECWCommon
Imports DragButton.PBDragButton
Imports C1.Win.C1Command


Partial Public Class frmBuilder
	Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns True when an incoming object whose left edge is at X1 and which spans Y1 to Y2 would
    ''' overlap any placed tile. It stops at the first conflict. When nothing conflicts the function
    ''' result is never assigned, so it keeps the Boolean default of False.
    ''' </summary>
    Private Function BadInsertionPoint(ByVal X1 As Integer, ByVal Y1 As Integer, ByVal Y2 As Integer) As Boolean
        Dim Index As Integer
        Dim TopOfTile As Integer

        'look at the incoming object.
        'check the top-left and bottom-left corners.
        'if either are in the defined area of an existing tile, do not allow

        For Index = 0 To 19
            ' Only placed tiles count, so empty slots never block an insertion.
            If cTile(Index).Placed Then

                TopOfTile = cTile(Index).Top

                Dim BottomOfTile As Integer = cTile(Index).Top + cTile(Index).Height
                Dim LeftOfTile As Integer = cTile(Index).Left
                ' A tile's edges come from its own control bounds. The left edge allows 10 pixels
                ' of slack, so an object up to 10 pixels left of a tile still counts as over it.
                Dim RightOfTile As Integer = cTile(Index).Left + cTile(Index).Width

                'LEFT
                If X1 <= RightOfTile And X1 >= (LeftOfTile - 10) Then
                    ' The incoming object spans Y1 to Y2. It is refused when it starts at or above
                    ' the tile's top and reaches more than 10 past it, or when its top lies inside
                    ' the tile's vertical span. For example, a tile with
                    ' Left 100, Width 50 and Top 200 blocks X1 from 90 to 150 when Y1 <= 200 and
                    ' Y2 > 210.
                    If (Y1 <= TopOfTile And Y2 > (TopOfTile + 10)) Or (Y1 > TopOfTile And Y1 < BottomOfTile) Then
                        ' Exit For leaves the loop as soon as one tile conflicts, so the True
                        ' result stands.
                        BadInsertionPoint = True
                        Exit For
                    End If
                End If

            End If
        Next Index

    End Function
    ''' <summary>
    ''' Adds a new tile copied from the captured tile, but only while a tile is captured and both
    ''' the Ctrl-down and Ctrl-insert flags are set. Otherwise it does nothing.
    ''' </summary>
    Private Sub InsertTile(ByVal TheLocation As PanelLocations)
        If Captured = True Then
            If CtrL_Down = True Then
                If Ctrl_Insert = True Then
                    Dim NewSocket As Short
                    Dim newTile As HCPAD

                    ' The new tile takes a free slot. A returned value of 100 is treated as no
                    ' free slot, and nothing is inserted.
                    NewSocket = FindAvailableTileIndex()

                    If NewSocket = 100 Then
                        MsgBox("Ran out of tiles to insert.", MsgBoxStyle.Critical, "  Could Not Find Available Tile")
                    Else
                        ' newTile refers to the control in the cTile array, so the settings below
                        ' apply straight to that slot.
                        newTile = cTile(NewSocket)

                        With newTile
                            .Enabled = True
                            .Placed = True
                            ' Appearance, size, colour sets, options and SIF data all come from
                            ' cTile(Captured_Index). Index, Level and PanelLocation are the new
                            ' tile's own: its slot, the current Insert_Level and the requested
                            ' side.
                            .Type = cTile(Captured_Index).Type
                            .Picture = cTile(Captured_Index).Picture

                            .ButtonColor = cTile(Captured_Index).ButtonColor
                            .ACADColor = cTile(Captured_Index).ACADColor

                            .StackOnLevel = cTile(Captured_Index).StackOnLevel

                            .Height = cTile(Captured_Index).Height
                            .TileHeight = cTile(Captured_Index).TileHeight

                            .Index = NewSocket

                            .Level = Insert_Level
                            .PanelLocation = TheLocation


                            .TileBottom = cTile(Captured_Index).TileBottom

                            'all part number variables
                            .Preconfigured = cTile(Captured_Index).Preconfigured
                            .Set1Color = cTile(Captured_Index).Set1Color
                            .Set2Color = cTile(Captured_Index).Set2Color
                            .Set3Color = cTile(Captured_Index).Set3Color
                            .Set4Color = cTile(Captured_Index).Set4Color
                            .Set1ACADColor = cTile(Captured_Index).Set1ACADColor
                            .Set2ACADColor = cTile(Captured_Index).Set2ACADColor
                            .Set3ACADColor = cTile(Captured_Index).Set3ACADColor
                            .Set4ACADColor = cTile(Captured_Index).Set4ACADColor
                            .Technology = cTile(Captured_Index).Technology
                            .TileON_Counter = cTile(Captured_Index).TileON_Counter
                            .TileON_Level = cTile(Captured_Index).TileON_Level
                            .TileOptionDescriptions = cTile(Captured_Index).TileOptionDescriptions
                            .TileOptions = cTile(Captured_Index).TileOptions

                            .GTable_Counter = cTile(Captured_Index).GTable_Counter

                            .sifData = cTile(Captured_Index).sifData
                            .Complete = cTile(Captured_Index).Complete


                            ' Positioning runs before the tile is made visible, so it first shows
                            ' at its snapped place rather than wherever the control last was.
                            SnapTileIntoPlace(NewSocket, TheLocation)

                            .Visible = True
                        End With
                    End If 'new socket <> 100

                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Applies boolAlwaysOnTop to the form, the toolbar button and the menu check, then saves it.
    ''' Callers flip the flag first and then call this routine.
    ''' </summary>
    Private Sub AllWaysOnTop()
        Me.TopMost = boolAlwaysOnTop
        btOnTop.Checked = boolAlwaysOnTop
        mnuOnTop.Checked = boolAlwaysOnTop
        Me.TopMost = boolAlwaysOnTop
        Me.cmm.INI_Write("Options", "Always On Top", boolAlwaysOnTop, strPathINI)
    End Sub
    ''' <summary>
    ''' Shows or hides the status bar and switches the form between its two stored heights, so the
    ''' window grows or shrinks by the bar instead of leaving a gap.
    ''' </summary>
    Private Sub ViewStatusbar()
        mnuStatusbar.Checked = boolViewStatusBar
        btStatus.Checked = boolViewStatusBar
        StatusBar.Visible = boolViewStatusBar

        If boolViewStatusBar = False Then
            Me.Height = HeightNoStatusbar
        Else
            Me.Height = HeightStatusbar
        End If

        Me.cmm.INI_Write("Options", "Status Bar", boolViewStatusBar, strPathINI)
    End Sub
    ''' <summary>
    ''' After saving the part-number setting, it reassigns the part-number display on all 20 tile
    ''' slots and panel indices 0 to 2, so the new setting shows at once.
    ''' </summary>
    Private Sub ViewPN()
        Dim Index As Integer

        btPN.Checked = boolViewPartNumber
        mnuPN.Checked = boolViewPartNumber
        Me.cmm.INI_Write("Options", "Part Number", boolViewPartNumber, strPathINI)

        For Index = 0 To 19
            AssignTilePartnumber(Index)
        Next Index

        For Index = 0 To 2
            AssignPanelPartNumber(Index)
        Next

    End Sub
    ''' <summary>
    ''' Saves the image-on-tile setting, then redraws every tile image to match it.
    ''' </summary>
    Private Sub ViewImg()
        btGraphic.Checked = boolViewImgOnTile
        mnuGraphic.Checked = boolViewImgOnTile

        Me.cmm.INI_Write("Options", "Tile Image", boolViewImgOnTile, strPathINI)

        AssignAllTileImage()
    End Sub
    ''' <summary>
    ''' The flag drives ToolTip.Active, so tips turn on or off for the whole form at once.
    ''' </summary>
    Private Sub ShowTips()
        mnuShowTip.Checked = boolViewTips
        btToolTip.Checked = boolViewTips

        Me.ToolTip.Active = boolViewTips
        Me.cmm.INI_Write("Options", "Show Tip", boolViewTips, strPathINI)

    End Sub
    Private Sub mnuClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuClose.Click
        ' BuiltPanel is cleared before the form closes.
        BuiltPanel = False
        Me.Close()
    End Sub
    ''' <summary>
    ''' The menu check is the source of truth here: it is toggled first, then saved and copied into
    ''' bool_TAG4.
    ''' </summary>
    Private Sub mnuSIFTag4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSIFTag4.Click
        mnuSIFTag4.Checked = Not (mnuSIFTag4.Checked)
        Me.cmm.INI_Write("Options", "TAG 4", mnuSIFTag4.Checked, strPathINI)
        bool_TAG4 = mnuSIFTag4.Checked
    End Sub
    Private Sub mnuNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuNew.Click
        Menu_Click("NEW")
    End Sub
    Private Sub mnuGraphic_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuGraphic.Click
        Menu_Click("Graph")
    End Sub
    Private Sub mnuPN_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPN.Click
        Menu_Click("PN")
    End Sub
    ''' <summary>
    ''' Carries out a command by name for the menu and toolbar handlers. The names must match
    ''' exactly, including case ("NEW", "StatusBar"). An unknown name does nothing.
    ''' </summary>
    Private Sub Menu_Click(ByVal mnuName As String)

        Select Case mnuName
            Case "Open"
	            Dim objStream As System.IO.Stream

	            With New System.Windows.Forms.OpenFileDialog
                    .DefaultExt = "pty"
                    .Title = "Select ProjectPanel Save File To Open"
                    .FileName = ""
                    .Filter = "pty files (*.pty)|*.pty|All files (*.*)|*.*"
                    .InitialDirectory = strTheProjectPath

                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                        ' OpenFile gives a stream on the chosen file. Load_PTY is then given the
                        ' file name rather than this stream, and the stream is closed after
                        ' loading.
                        objStream = .OpenFile
                        If Not (objStream Is Nothing) Then
                            If Load_PTY(.FileName) = True Then
                                Dim LastBackslash As Integer

                                LastBackslash = InStrRev(.FileName, IO.Path.DirectorySeparatorChar)
                                If LastBackslash > 0 Then
                                    ' InStrRev gives a 1-based position, which as a 0-based start
                                    ' index lands on the first character after the separator, and
                                    ' the length drops the last four characters. For example
                                    ' "C:\P\Box.pty" (length 12, backslash at 5) gives start 5,
                                    ' length 12 - 5 - 4 = 3, so "Box". Any four-character tail is
                                    ' dropped, whatever the extension.
                                    strPanelTypeName = New String(.FileName.ToCharArray(LastBackslash, .FileName.Length - LastBackslash - 4))
                                End If
                                ' The panel is captured again once the new type is loaded, so the
                                ' stored print picture matches what was loaded.
                                PicturePanelType()
                            Else
                                ' When loading fails, the list selection index is set back to 0.
                                SelectedListIndex = 0
                            End If

                            objStream.Close()

                        End If
                    End If
                End With
            Case "PN"
                ' Each toggle case flips its flag first and then calls the matching View routine,
                ' which applies the flag and saves it.
                boolViewPartNumber = Not (boolViewPartNumber)
                ViewPN()
            Case "Graph"
                boolViewImgOnTile = Not (boolViewImgOnTile)
                ViewImg()
            Case "NEW"
                ' A new panel clears the frame before setting up a fresh panel.
                ClearFrame()
                SetPanelUp()
            Case "OnTop"

                boolAlwaysOnTop = Not (boolAlwaysOnTop)
                AllWaysOnTop()
            Case "StatusBar"

                boolViewStatusBar = Not (boolViewStatusBar)
                ViewStatusbar()
            Case "Help"
                Dim strInfo As String
                Dim launcher As cPBHC

                strInfo = My.Application.Info.Copyright

                launcher = New cPBHC

                Me.cmm.ShowSplash(True, launcher.PanelBuilderBitmap, "Version: " + strVersion, strInfo)
        End Select

    End Sub
    Private Sub mnuPath_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPath.Click
        Me.cmm.ShowProjectPath(strTheProjectPath)
        ' Topmost is restored from the saved preference after the path dialog.
        Me.TopMost = boolAlwaysOnTop
    End Sub
    Private Sub mnuOnTop_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOnTop.Click
        Menu_Click("OnTop")
    End Sub
    Private Sub mnuAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAbout.Click
        Menu_Click("Help")
    End Sub
    Private Sub mnuStatusbar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuStatusbar.Click
        Menu_Click("StatusBar")
    End Sub
    Private Sub mnuShowTip_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuShowTip.Click
        boolViewTips = Not (boolViewTips)
        ShowTips()
    End Sub

    ''' <summary>
    ''' The side-level item and the colour item act as a pair of options. Both go through
    ''' sifOption_Color, with False meaning the side-level item was clicked.
    ''' </summary>
    Private Sub mnuSIFTag5SideLevel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSIFTag5SideLevel.Click
        sifOption_Color(False)
    End Sub
    ''' <summary>
    ''' Toggles the clicked item and sets the other to the opposite, so exactly one stays checked.
    ''' For example, if side-level is checked and gets clicked, side-level becomes unchecked and
    ''' colour becomes checked. Only the colour state is stored, as bool_TAG5_IsColor.
    ''' </summary>
    Private Sub sifOption_Color(ByVal optionColor As Boolean)
        If optionColor = False Then
            mnuSIFTag5SideLevel.Checked = Not (mnuSIFTag5SideLevel.Checked)
            mnuSIFTag5Color.Checked = Not (mnuSIFTag5SideLevel.Checked)
        Else
            mnuSIFTag5Color.Checked = Not (mnuSIFTag5Color.Checked)
            mnuSIFTag5SideLevel.Checked = Not (mnuSIFTag5Color.Checked)
        End If

        bool_TAG5_IsColor = mnuSIFTag5Color.Checked
        Me.cmm.INI_Write("Options", "TAG 5 Is Color", bool_TAG5_IsColor, strPathINI)
    End Sub
    ''' <summary>
    ''' Handles the TAG 5 colour item, despite its name.
    ''' </summary>
    Private Sub mnuSIFTag4Color_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSIFTag5Color.Click
        sifOption_Color(True)
    End Sub

    Private Sub mnuRemoveTop_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRemoveTop.Click
        ' Passes panel 0's current stack-on count to StackOn_Remove. The main menu item and the
        ' mnuC item act the same way.
        StackOn_Remove(cPanel(0).StackOnCount)
    End Sub
    Private Sub mnuCRemoveTop_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCRemoveTop.Click
        StackOn_Remove(cPanel(0).StackOnCount)
    End Sub
    Private Sub mnuRemoveAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRemoveAll.Click
        RemoveAllStackOns()
    End Sub
    Private Sub mnuCRemoveAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCRemoveAll.Click
        RemoveAllStackOns()
    End Sub
    Private Sub mnuClearAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuClearAll.Click
        ' Clearing only happens when CheckIfTilesPlaced returns True.
        If CheckIfTilesPlaced() = True Then
            ClearAllTiles()
        End If
    End Sub

    Private Sub mnuCClearAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCClearAll.Click
        If CheckIfTilesPlaced() = True Then
            ClearAllTiles()
        End If
    End Sub
    Private Sub mnuProperties_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuProperties.Click, mnuCProperties.Click
        ' Both the main menu item and the mnuC item open the frame properties for
        ' selectedPanelIndex.
        UpdateFrameProperty(selectedPanelIndex)
    End Sub

    Private Sub mnuDeleteTile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDeleteTile.Click
        ' Delete, properties and insert work on the tile held in IntcurrentTile.
        ClearTile(IntcurrentTile)
    End Sub
    Private Sub mnuTileProperties_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuTileProperties.Click
        UpdatePadProperty(IntcurrentTile)
    End Sub
    Private Sub mnuMatch_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMatch.Click
        MatchInside2Outside()
    End Sub
    Private Sub mnuCMatch_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCMatch.Click
        MatchInside2Outside()
    End Sub
    ''' <summary>
    ''' Matches each toolbar item by its Tag text. "Status" maps to "StatusBar" and "New" to "NEW".
    ''' On Error Resume Next lets any error in this routine pass without a message.
    ''' </summary>
    Private Sub MnuToolBar_ItemClicked(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MnuToolBar.ItemClicked
        On Error Resume Next

        Select Case eventArgs.ClickedItem.Tag.ToString

            Case "New"
                Menu_Click("NEW")
            Case "Open"
                Menu_Click("Open")
            Case "Save"
                SaveFiles()
            Case "Print"
                DoPrint()
            Case "Preview"
                DoPrintPreview()
            Case "PN"
                Menu_Click("PN")
            Case "Graph"
                Menu_Click("Graph")
            Case "OnTop"
                Menu_Click("OnTop")
            Case "Status"
                Menu_Click("StatusBar")
            Case "Help"
                Menu_Click("Help")

            Case "Exit"
                Me.Close()
            Case "Catalog"
                ' The catalog view has no View routine. The button's check state is flipped,
                ' copied into boolCatalogView and saved here.
                btCatalogView.Checked = Not (btCatalogView.Checked)
                boolCatalogView = btCatalogView.Checked
                Me.cmm.INI_Write("Options", "Catalog View", boolCatalogView, strPathINI)
        End Select
    End Sub
    Private Sub mnuPanelOptions_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPanelOptions.Click
        ShowPanelOption(False, False)

        ' The shared Cancel flag is cleared after the dialog, so a cancel there does not carry
        ' over to the next command that reads it.
        If Cancel Then
            Cancel = False
        End If
    End Sub
    Private Sub mnuCPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCPanel.Click
        ShowPanelOption(False, False)

        If Cancel Then
            Cancel = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the colour picker with the 10-entry custom palette. On OK, the chosen colour goes to
    ''' the current tile (as a colour and its ACAD colour) or to the status-bar swatch, and the
    ''' picker's palette is copied back. Palette edits are kept even when the colour is applied to
    ''' the status bar.
    ''' </summary>
    Private Sub EditTileColor(ByVal LoadColor As System.Drawing.Color, ByVal EditTile As Boolean)
        Dim Color_RGB_Without_VB_Confusion As String = ""
        Dim Color_Label_Without_VB_Confusion As String = ""
        Dim Index As Short

        ' TopMost is turned off while the picker is open and set back from boolAlwaysOnTop
        ' afterwards.
        Me.TopMost = False
        For Index = 1 To 10
            If Color_RGB_Without_VB_Confusion = "" Then
                ' Palette entries 1 to 10 are joined with spaces as OLE colour integers. For
                ' example, Color.Red becomes 255 and Color.White becomes 16777215, giving "255
                ' 16777215 ...".
                Color_RGB_Without_VB_Confusion = CStr(CInt(ColorTranslator.ToOle(ColorColor(Index))))
            Else
                Color_RGB_Without_VB_Confusion = Color_RGB_Without_VB_Confusion & " " & CInt(ColorTranslator.ToOle(ColorColor(Index)))
            End If
        Next Index

        For Index = 1 To 10
            If Index = 1 Then
                ' The labels are joined the same way in upper case, with position n matching
                ' colour n.
                Color_Label_Without_VB_Confusion = UCase(ColorText(Index))
            Else
                Color_Label_Without_VB_Confusion = Color_Label_Without_VB_Confusion & " " & UCase(ColorText(Index))
            End If
        Next

        cColor.LoadColorPicker(LoadColor, Color_RGB_Without_VB_Confusion, Color_Label_Without_VB_Confusion)

        If cColor.OkToChangeColor = True Then
            If EditTile = True Then
                cTile(IntcurrentTile).ButtonColor = cColor.ColorToChangeTo
                cTile(IntcurrentTile).ACADColor = cColor.FindACAD_Color(cColor.ColorToChangeTo)
            Else
                picStatusBarColor.BackColor = cColor.ColorToChangeTo
            End If
            For Index = 1 To 10
                ' The picker may have changed palette slots, so all 10 colours and labels are read
                ' back into ColorColor and ColorText.
                ColorColor(Index) = CType(cColor.ColorPal_Color(Index), Drawing.Color)
                ColorText(Index) = CStr(cColor.ColorPal_Label(Index))
            Next
        End If

        If boolAlwaysOnTop = True Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If

    End Sub
    Private Sub mnuEditColor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEditColor.Click
        EditTileColor(cTile(IntcurrentTile).ButtonColor, True)
        ' newProperty is True only while the property window is shown and updated after the colour
        ' change, then it is set back to False.
        newProperty = True
        ShowPropertyWindow(False, True)
        PropertyWindowUpdtated(False, True)
        newProperty = False
    End Sub
    Private Sub picStatusBarColor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picStatusBarColor.Click
        EditTileColor(picStatusBarColor.BackColor, False)
    End Sub
    Private Sub mnuSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSave.Click
        SaveFiles()
    End Sub
    Private Sub mnuOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOpen.Click
        Menu_Click("Open")
    End Sub
    Private Sub lstTypesList_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles lstTypesList.KeyDown
        Dim KeyCode As Keys = eventArgs.KeyCode

        Select Case KeyCode
            Case Keys.Delete
                Me.cmm.DeletPanelTypeSelected(Me.lstTypesList, strTheProjectPath, strThe3DSym_Dir, strTheSIFFiles_Dir)
            Case Keys.Enter
                ' Enter opens the selected type only when a list index is set (0 or more). Delete
                ' passes the list and the project, 3D symbol and SIF folders to the shared delete
                ' routine.
                If SelectedListIndex >= 0 Then
                    OpenPanelTypeSelected()
                End If
            Case Else

        End Select
    End Sub
    Private Sub mnuCOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' A negative SelectedListIndex means no type is selected.
        If SelectedListIndex < 0 Then
            MsgBox("Please select one type to open.")
        Else
            OpenPanelTypeSelected()
        End If
    End Sub
    Private Sub mnuRefresh_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Me.lstTypesList.Refresh()
    End Sub
    Private Sub mnuSelectAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Integer

        ' Selects every entry in the type list one at a time.
        For Index = 0 To Me.lstTypesList.Items.Count - 1
            Me.lstTypesList.SetSelected(Index, True)
        Next
    End Sub
    Private Sub mnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim DeletedPanel_IsCurrentPanel As String = Nothing
        Dim Index As Integer

        ' First notes whether the panel now open is among the selected entries. If that file is
        ' deleted, the frame is reset so the open panel no longer refers to a removed file.
        SelectedListIndex = MultiselectedIndex()

        If SelectedListIndex > 0 Then
            For Index = 0 To Me.lstTypesList.Items.Count - 1
                If SelectedTypes(Index) = strPanelTypeName & ".pty" Then
                    DeletedPanel_IsCurrentPanel = SelectedTypes(Index)
                End If
            Next
        End If

        If Me.cmm.DeletPanelTypeSelected(Me.lstTypesList, strTheProjectPath, strThe3DSym_Dir, strTheSIFFiles_Dir) = True Then
            ' If no match was found the variable stays Nothing. The right side always ends in
            ' ".pty", so it never equals Nothing here.
            If DeletedPanel_IsCurrentPanel = (strPanelTypeName & ".pty") Then
                ClearFrame()
                SetPanelUp()
            End If
        End If

    End Sub
    Private Sub mnuCPreview_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        SelectedListIndex = MultiselectedIndex()

        ' The preview only runs when MultiselectedIndex reports a value above 0. It passes the
        ' last list index and the SelectedTypes array.
        If SelectedListIndex > 0 Then
            SetPrintVariables((Me.lstTypesList.Items.Count - 1), SelectedTypes)
        Else
            MsgBox("Please select panel type to print.")
        End If
    End Sub
    Private Sub mnuPrintPreview_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPrintPreview.Click
        DoPrintPreview()
    End Sub
    Private Sub mnuPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPrint.Click
        DoPrint()
    End Sub
    Private Sub mnuInsertTile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuInsertTile.Click
        CaptureTile(IntcurrentTile)
    End Sub
    ''' <summary>
    ''' Captures pnlType into bmpPanelType with the option markers hidden, then shows them again, so
    ''' the markers never appear in the saved or printed picture.
    ''' </summary>
    Private Sub PicturePanelType()
        'take picture of the panel to be printed

        OptionCheckMarkerOff(False)

        ' DoEvents lets the hidden markers repaint before the screen grab. Without it the old
        ' image with markers could be captured.
        System.Windows.Forms.Application.DoEvents()
        bmpPanelType = cCopy.GetFormImage(pnlType)
        ' The captured bitmap is scaled by ResizedBitmap, which receives "0.85" as text.
        bmpPanelType = cmm.ResizedBitmap("0.85", bmpPanelType)

        OptionCheckMarkerOff(True)

    End Sub
    ''' <summary>
    ''' Takes a fresh picture and writes it as JPEG. The extension comes from the format name, so
    ''' "...\Box" is saved as "...\Box.Jpeg". On Error Resume Next means a failed capture or write
    ''' is passed over silently.
    ''' </summary>
    Private Sub SavePanelBMP(ByVal filePath As String)
        On Error Resume Next
        Dim FMT As System.Drawing.Imaging.ImageFormat = Imaging.ImageFormat.Jpeg
        Dim strOut As String

        PicturePanelType()
        strOut = (filePath & "." & FMT.ToString)
        ' Written through a file stream, whose path the runtime maps like every other file path.
        Dim jpegFile As IO.Stream = IO.File.Create(strOut)
        bmpPanelType.Save(jpegFile, FMT)
        jpegFile.Close()
    End Sub
    ''' <summary>
    ''' Passing False hides and True shows the option marker on every placed tile and the option
    ''' label on every visible panel side. Hidden sides and unplaced tiles are left as they are.
    ''' </summary>
    Private Sub OptionCheckMarkerOff(ByVal taking As Boolean)
        Dim Index As Integer

        For Index = 0 To (MaxTiles - 1)
            If cTile(Index).Placed Then
                cTile(Index).picOption.Visible = taking
            End If
        Next Index

        For Index = 0 To (MaxPanelSides - 1)
            If Outsidepanel(Index).Visible Then
                lblFrameOPT(Index).Visible = taking
            End If
        Next Index
    End Sub
    ''' <summary>
    ''' Returns False, with a message or focus change, when there is no panel type, no project path
    ''' or no panel name. The checks run in that order. Otherwise it saves and returns whether the
    ''' .pty save succeeded.
    ''' </summary>
    Private Function SaveFiles() As Boolean
        If cPanel(0).Type = cHCPanel.PanelTypes.PT_None Then
            MsgBox("There is currently no type to save.", MsgBoxStyle.Information, "Save File")
            SaveFiles = False
        ElseIf strTheProjectPath = "" Then
            MsgBox("There is currently no project path set." & vbCr & "Save files are saved to the project directory, so can not continue.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "  No Project Path Specified - Can Not Save")
            SaveFiles = False
        ElseIf strPanelTypeName = "" Then
            'A panel can not be saved without a panel name
            'change focus to panel name combo.
            cboTypes.Focus()
            SaveFiles = False
        Else
            ' The name is validated before any path is built, and the cleaned name is written back
            ' to the combo box so the user sees the name actually used.
            strPanelTypeName = PBComm.cValidation.ValidPanelTypeName(strPanelTypeName)
            cboTypes.Text = strPanelTypeName
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' Wait and the wait cursor are set for the whole save and reset on both success and
            ' failure.
            Wait = True
            If Save_PTY(strTheProjectPath & "\" & strPanelTypeName & ".pty", False) = True Then
                'saved ptyfile. now save sif and msb files
                Save_SIF(strTheSIFFiles_Dir)
                Save_MSB(strThe3DSym_Dir & "\" & strPanelTypeName & ".msb")
                'After panel has been saved as a file, take picture of it and save it too.
                SavePanelBMP(strTheSIFFiles_Dir & "\" & strPanelTypeName)

                'if this panel typename is not in list
                'Then add it
                Dim strSelection As String
                Dim Index As Integer

                strSelection = strPanelTypeName & ".pty"
                With Me.lstTypesList
                    ' The saved type is added to the list only if FindString finds no entry for
                    ' it, so re-saving does not add a duplicate.
                    If .FindString(strSelection) < 0 Then
                        .Items.Add(strSelection)
                    End If
                    ' Clears the current selection and then selects the saved type, so the list
                    ' highlights the file just written.
                    For Index = 0 To (Me.lstTypesList.Items.Count - 1)
                        If .SelectedIndex = Index Then
                            .SetSelected(Index, False)
                        End If
                    Next Index

                    .SelectedIndex = .FindString(strSelection)
                End With


                newType = False

                If typeChanged = True Then
                    typeChanged = False
                End If

                SaveFiles = True

                ' After a successful save, ReplaceExistingFile is set back to False and the panel
                ' types tab is brought to the front.
                cmm.ReplaceExistingFile = False

                C1DockingTab.SelectedTab = c1dtpPanelTypes
            Else
                Status_Text_Icon("File not saved.", Nothing)
                SaveFiles = False
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Wait = False

        End If

    End Function
    ''' <summary>
    ''' Records, for each level 1 to 10, which placed tile sits on the inside (PanelLocation 2) and
    ''' which on the outside (PanelLocation 1).
    ''' </summary>
    Private Sub FindInsideOutsideTiles()
        'LEVEL 1-10 INSIDE AND OUTSIDE

        Dim X As Short
        For X = 1 To 11
            ' Only the found flags are reset, and intTileInside and intTileOutside keep old
            ' values, so callers must check the flag before using an index. The flags are cleared
            ' for 1 to 11, but only 1 to 10 are set.
            boolFoundInside(X) = False
            boolFoundOutside(X) = False
        Next

        For X = 0 To 19
            ' If two placed tiles share a side and level, the higher slot is recorded last and
            ' wins. For example, tile 7 outside on level 3 sets intTileOutside(3) = 7 and
            ' boolFoundOutside(3) = True. Levels outside 1 to 10 and other locations are ignored.
            If cTile(X).Placed Then

                'here it must check both inside and outside
                'inside is 2
                'outside is 1
                Select Case cTile(X).PanelLocation

                    Case 2 'inside
                        Select Case cTile(X).Level
                            Case 1
                                intTileInside(1) = X
                                boolFoundInside(1) = True
                            Case 2
                                intTileInside(2) = X
                                boolFoundInside(2) = True
                            Case 3
                                intTileInside(3) = X
                                boolFoundInside(3) = True
                            Case 4
                                intTileInside(4) = X
                                boolFoundInside(4) = True
                            Case 5
                                intTileInside(5) = X
                                boolFoundInside(5) = True
                            Case 6
                                intTileInside(6) = X
                                boolFoundInside(6) = True
                            Case 7
                                intTileInside(7) = X
                                boolFoundInside(7) = True
                            Case 8
                                intTileInside(8) = X
                                boolFoundInside(8) = True
                            Case 9
                                intTileInside(9) = X
                                boolFoundInside(9) = True
                            Case 10
                                intTileInside(10) = X
                                boolFoundInside(10) = True
                        End Select
                    Case 1 'outside
                        Select Case cTile(X).Level
                            Case 1
                                intTileOutside(1) = X
                                boolFoundOutside(1) = True
                            Case 2
                                intTileOutside(2) = X
                                boolFoundOutside(2) = True
                            Case 3
                                intTileOutside(3) = X
                                boolFoundOutside(3) = True
                            Case 4
                                intTileOutside(4) = X
                                boolFoundOutside(4) = True
                            Case 5
                                intTileOutside(5) = X
                                boolFoundOutside(5) = True
                            Case 6
                                intTileOutside(6) = X
                                boolFoundOutside(6) = True
                            Case 7
                                intTileOutside(7) = X
                                boolFoundOutside(7) = True
                            Case 8
                                intTileOutside(8) = X
                                boolFoundOutside(8) = True
                            Case 9
                                intTileOutside(9) = X
                                boolFoundOutside(9) = True
                            Case 10
                                intTileOutside(10) = X
                                boolFoundOutside(10) = True
                        End Select
                End Select
            End If
        Next X
    End Sub

End Class
