' Builds the per-type data that print and print preview consume, and routes menu and toolbar
' commands to form actions. SetPrintVariables opens each chosen panel type in turn and then
' snapshots the form's state for it. The snapshot covers the bitmap path, description, design
' image, tile position and color-label strings, fabric legend, notes, and the option table from
' SetupPanelOptionStructure. It then hides the form and calls ShowPrintPreview. Most view toggles
' flip a form-level Boolean, sync the matching menu check and toolbar button, and write the value
' to the Options section of the INI file.
Imports System.Drawing.Printing
Imports PBComm.cPanelBuilder
Imports PPU2.mTileInfo
Imports System.Security.Permissions
Imports PBComm.cPPU2File

Partial Public Class frmPanelBuilder
    Inherits System.Windows.Forms.Form

#Region "Menu Options Declarations"

#End Region

#Region "Panel Options Structure"

    ''' <summary>
    ''' Fills PanelOptionPreview(m) with one row per visible panel, then one row per placed tile,
    ''' that has G-table data; PN, OC, OD, UL, Side and IndexLevel are parallel arrays grown
    ''' together, so row i means the same item in each.
    ''' </summary>
    Private Sub SetupPanelOptionStructure(ByVal m As Integer)
        ' Panel (m) will be the Index for the 'PanelOptionPreview' array
        Dim items As Integer = (-1)

        ' With no frame on-times, one blank row (index 0) is made so the entry still exists; items
        ' ends at 0 and ItemCount becomes 0.
        If cPanel(0).FrameON_Counter <= 0 Then
            items += 1
            'Create space in PanelOptionPreview 
            ' to store Manual G table information
            'items is 0 if Manual G table information is added
            ReDim Preserve PanelOptionPreview(m)
            ReDim Preserve PanelOptionPreview(m).PN(items)
            ReDim Preserve PanelOptionPreview(m).OC(items)
            ReDim Preserve PanelOptionPreview(m).OD(items)
            ReDim Preserve PanelOptionPreview(m).UL(items)
            ReDim Preserve PanelOptionPreview(m).Side(items)
            ReDim Preserve PanelOptionPreview(m).IndexLevel(items)
        Else
            ReDim Preserve PanelOptionPreview(m)

            ' Panels come first, so their rows take the lowest indexes and tile rows follow in
            ' tile order 0 to 17.
            For PanelIndex As Integer = 0 To 4
                ' StackCount has always at least the Panel outline.
                If Outsidepanel(PanelIndex).Visible AndAlso cPanel(PanelIndex).GTable_Counter > 0 Then
                    items += 1

                    ReDim Preserve PanelOptionPreview(m).PN(items)
                    ReDim Preserve PanelOptionPreview(m).OC(items)
                    ReDim Preserve PanelOptionPreview(m).OD(items)
                    ReDim Preserve PanelOptionPreview(m).UL(items)
                    ReDim Preserve PanelOptionPreview(m).Side(items)
                    ReDim Preserve PanelOptionPreview(m).IndexLevel(items)

                    With PanelOptionPreview(m)
                        .PN(items) = cPanel(PanelIndex).PartNumber
                        .Side(items) = " "
                        ' Panel rows use 10 plus the panel index (panel 2 gives 12), which keeps
                        ' them apart from tile rows, whose IndexLevel is the tile's own Level.
                        .IndexLevel(items) = PanelIndex + 10  ' '0= Base of tile. 10 = Base of Panel
                        For G As Integer = 1 To cPanel(PanelIndex).GTable_Counter
                            For L As Integer = 1 To cPanel(PanelIndex).FrameON_Level(G)
                                ' Panel slots with an empty on-time are skipped, so OC, OD and UL
                                ' stay line-aligned: the nth line of each belongs to the same G/L
                                ' slot.
                                If cPanel(PanelIndex).sifData.ONs(G, L) <> "" Then
                                    ' A freshly grown element is Nothing, which VB compares equal
                                    ' to "", so the first value is stored without a leading line
                                    ' break.
                                    If .OC(items) = "" Then
                                        .OC(items) = cPanel(PanelIndex).sifData.ONs(G, L)
                                    Else
                                        .OC(items) += Environment.NewLine & cPanel(PanelIndex).sifData.ONs(G, L)
                                    End If

                                    If .OD(items) = "" Then
                                        .OD(items) = cPanel(PanelIndex).sifData.ODs(G, L)
                                    Else
                                        .OD(items) += Environment.NewLine & cPanel(PanelIndex).sifData.ODs(G, L)
                                    End If

                                    If .UL(items) = "" Then
                                        .UL(items) = cPanel(PanelIndex).sifData.OLs(G, L)
                                    Else
                                        .UL(items) += Environment.NewLine & cPanel(PanelIndex).sifData.OLs(G, L)
                                    End If
                                End If ' <> "" On-time
                            Next L
                        Next G
                    End With
                End If
            Next

            For TileIndex As Integer = 0 To 17
                With cTile(TileIndex)
                    ' Tile rows, unlike panel rows, copy every slot up to TileON_Level(G) even
                    ' when the on-time text is empty.
                    If .Placed AndAlso .GTable_Counter > 0 Then
                        items += 1

                        ReDim Preserve PanelOptionPreview(m).PN(items)
                        ReDim Preserve PanelOptionPreview(m).OC(items)
                        ReDim Preserve PanelOptionPreview(m).OD(items)
                        ReDim Preserve PanelOptionPreview(m).UL(items)
                        ReDim Preserve PanelOptionPreview(m).Side(items)
                        ReDim Preserve PanelOptionPreview(m).IndexLevel(items)
                        PanelOptionPreview(m).PN(items) = .PartNumber
                        PanelOptionPreview(m).Side(items) = ConvertTileLocation_Str(.PanelLocation)
                        PanelOptionPreview(m).IndexLevel(items) = .Level

                        For G As Integer = 1 To .GTable_Counter
                            For L As Integer = 1 To .TileON_Level(G)
                                If PanelOptionPreview(m).OC(items) = "" Then
                                    PanelOptionPreview(m).OC(items) = .sifData.ONs(G, L)
                                Else
                                    PanelOptionPreview(m).OC(items) += Environment.NewLine & .sifData.ONs(G, L)
                                End If
                                If PanelOptionPreview(m).OD(items) = "" Then
                                    PanelOptionPreview(m).OD(items) = .sifData.ODs(G, L)
                                Else
                                    PanelOptionPreview(m).OD(items) += Environment.NewLine & .sifData.ODs(G, L)
                                End If
                                If PanelOptionPreview(m).UL(items) = "" Then
                                    PanelOptionPreview(m).UL(items) = .sifData.OLs(G, L)
                                Else
                                    PanelOptionPreview(m).UL(items) += Environment.NewLine & .sifData.OLs(G, L)
                                End If
                            Next L

                        Next G
                    End If
                End With
            Next
        End If

        ' ItemCount holds the last row index, not the row count: two panel rows and one tile row
        ' give items 2. If the frame branch found no rows, items stays -1 and ItemCount is left
        ' unchanged.
        If items >= 0 Then
            PanelOptionPreview(m).ItemCount = items
        End If

    End Sub
#End Region

#Region "Print Section"

    Private Sub DoPrint()
        ' Printing reads the saved .pty files from the project folder, so an unsaved new or
        ' changed type must be saved first.
        If Not newType And Not typeChanged Then
            SelectedListIndex = cPrint.DoPrint(strTheProjectPath, My.Resources.HU) ' TotalPanelTypeToPrint based on selected Panel Type(s)

            ' The value returned by cPrint.DoPrint becomes SelectedListIndex, which
            ' SetPrintVariables then uses to size its arrays. A negative value skips printing.
            If SelectedListIndex >= 0 Then
                SetPrintVariables(cPrint.TotalPanelTypeToPrint, cPrint.SelectedTypesToPrint)
            End If
        Else
            MsgBox("To print, You must save this panel type.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, STITLE)
        End If

    End Sub

    Private Sub DoPrintPreview()

        ' Preview is offered only when outside panel 0 or 1 is shown, so an empty design does
        ' nothing.
        If Outsidepanel(0).Visible = True Or Outsidepanel(1).Visible = True Then
            If newType = True Or typeChanged = True Then
                MsgBox("To preview, You must save this panel type.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Panel Type Preview")
            Else
                ' Only the slot matching the current type's file name is filled; the others stay
                ' Nothing, which SetPrintVariables treats as "" and skips.
                ReDim SelectedTypes(lstTypeslist.Items.Count - 1)
                Dim typename As String = strPanelTypeName & ".pty"
                Dim i As Integer
                For i = 0 To lstTypeslist.Items.Count - 1
                    If typename = CStr(lstTypeslist.Items(i)) Then
                        SelectedTypes(i) = typename
                        Exit For
                    End If
                Next
                'SelectedListIndex = 1, used to call print preview
                SelectedListIndex = 1
                Application.DoEvents()
                ' SelectedListIndex was set to 1 just above, so the print arrays are sized for
                ' exactly this one type.
                SetPrintVariables(lstTypeslist.Items.Count - 1, SelectedTypes)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns the Top, less 60, of each placed tile as "inside|outside" comma lists in tile order.
    ''' Outside tiles at Top 100 and 160 plus one other at 80 give "20|40,100".
    ''' </summary>
    Private Function ColorTextLabelTop() As String
        Dim Toplist(16) As Integer
        Dim Bottomlist(16) As Integer
        Dim StrBottompanel As String = ""
        Dim StrTopPanel As String = ""
        Dim Indext As Integer
        Dim Indexb As Integer
        Dim k As Integer = 0
        ' Any placed tile that is not Outside goes in the first list, whatever its other location
        ' value.
        Do
            If cTile(k).Placed Then
                If cTile(k).PanelLocation = DragButton.PBDragButton.PanelLocations.Outside Then
                    Toplist(Indext) = cTile(k).Top - 60
                    ' String that holds the tile location
                    If StrTopPanel = "" Then
                        StrTopPanel = Toplist(Indext)
                    Else
                        StrTopPanel = StrTopPanel & "," & Toplist(Indext)
                    End If
                    Indext += 1
                Else
                    Bottomlist(Indexb) = cTile(k).Top - 60
                    ' String that holds the tile Location
                    If StrBottompanel = "" Then
                        StrBottompanel = Bottomlist(Indexb)
                    Else
                        StrBottompanel = StrBottompanel & "," & Bottomlist(Indexb)
                    End If
                    Indexb += 1
                End If
            End If
            k += 1
        Loop Until k > 17

        ' The bar is always present, so the receiver can split on it even when one side has no
        ' tiles: "|40" means nothing on the inside.
        Return StrBottompanel & "|" & StrTopPanel
    End Function

    ''' <summary>
    ''' Same layout as ColorTextLabelTop but holds FindColorLabel of each tile's color. Only tiles
    ''' whose location is exactly Inside go in the first list, so tiles with any other location
    ''' appear in neither list.
    ''' </summary>
    Private Function ColorTextLabel() As String
        Dim Indext As Integer
        Dim Indexb As Integer
        Dim Bottomlist(16) As String
        Dim StrBottompanel As String = ""
        Dim Toplist(16) As String
        Dim StrTopPanel As String = ""
        Dim k As Integer = 0
        Do
            If cTile(k).Placed Then
                If cTile(k).PanelLocation = DragButton.PBDragButton.PanelLocations.Outside Then
                    Toplist(Indext) = FindColorLabel(cTile(k).ButtonColor)
                    ' String that holds the tile color label
                    If StrTopPanel = "" Then
                        StrTopPanel = Toplist(Indext)
                    Else
                        StrTopPanel = StrTopPanel & "," & Toplist(Indext)
                    End If
                    Indext += 1
                End If
                If cTile(k).PanelLocation = DragButton.PBDragButton.PanelLocations.Inside Then
                    Bottomlist(Indexb) = FindColorLabel(cTile(k).ButtonColor)
                    ' String that holds the tile color label
                    If StrBottompanel = "" Then
                        StrBottompanel = Bottomlist(Indexb)
                    Else
                        StrBottompanel = StrBottompanel & "," & Bottomlist(Indexb)
                    End If
                    Indexb += 1
                End If
            End If
            k += 1
        Loop Until k > 17
        Return StrBottompanel & "|" & StrTopPanel
    End Function

    ''' <summary>
    ''' Requires SelectedListIndex to equal the number of non-empty names in pnlTypeName; the arrays
    ''' below hold that many types, and an extra name would index past them.
    ''' </summary>
    Public Sub SetPrintVariables(ByVal pnlIndex As Integer, ByVal pnlTypeName() As String)

        ' The zero-based arrays hold SelectedListIndex entries at m - 1. TileColorTextLabel and
        ' TileColorTextLabelTop are indexed by m itself, so slot 0 is unused. With
        ' SelectedListIndex 2, PreviewPanelType is (0..1) and the label arrays use slots 1 and 2.
        ReDim PreviewPanelType(SelectedListIndex - 1)
        ReDim TileColorTextLabel(SelectedListIndex)
        ReDim TileColorTextLabelTop(SelectedListIndex)
        ReDim PanelTypeBitmap(SelectedListIndex - 1)
        ReDim strFabricLegend(SelectedListIndex - 1, 1)
        ReDim PreviewPanelTypeDescription(SelectedListIndex - 1)
        ' Reset to one entry; SetupPanelOptionStructure grows it by ReDim Preserve as each type is
        ' added.
        ReDim PanelOptionPreview(0)
        ReDim Text_Notes(SelectedListIndex - 1, 2)

        PrintPreview = True
        ' m counts only names that were actually opened, so skipped empty slots leave no gaps in
        ' the output arrays.
        Dim m As Integer = 1

        For k As Integer = 0 To pnlIndex
            If pnlTypeName(k) <> "" Then
                ' The captures below read the form's current panels, tiles, type name and design
                ' surface, so they must run right after this open, before the next type is loaded.
                If OpenPTYFile(strTheProjectPath & "\" & pnlTypeName(k)) = True Then
                    Application.DoEvents()
                    PreviewPanelType(m - 1) = strTheProjectPath & "\" & strPanelTypeName & ".bmp"
                    PreviewPanelTypeDescription(m - 1) = cPanel(0).TypeDescription

                    ' Pass Tile Color Label location for thumbnail print
                    TileColorTextLabel(m) = ColorTextLabel()
                    TileColorTextLabelTop(m) = ColorTextLabelTop()
                    PanelTypeBitmap(m - 1) = cCopy.GetFormImage(pnlDesign)

                    'get option preview
                    SetupPanelOptionStructure(m - 1)

                    For i As Integer = 0 To 1
                        ' Both columns receive the same FabricColorLegend result.
                        strFabricLegend(m - 1, i) = FabricColorLegend()
                    Next i

                    For i As Integer = 0 To 2
                        Text_Notes(m - 1, i) = Text_Note(i)
                    Next i
                    m += 1
                    Application.DoEvents()
                Else
                    ' A failed open ends the whole run: later types are not processed and the
                    ' preview is not shown.
                    Exit Sub
                End If
            End If

        Next k
        ' Reset these Print flags in the INI before the form hides and the preview opens.
        cmm.INI_Write("Print", "MeVisible", "False", strPathINI)
        cmm.INI_Write("Print", "PrintClosed", "False", strPathINI)

        Me.Visible = False

        ' The form is hidden first; ShowPrintPreview gets the type count.
        ShowPrintPreview(SelectedListIndex)

    End Sub

#End Region

#Region "Menu & Toolbar options"

    ' menu and toolbar subs
    Private Sub MnuToolBar_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) _
        Handles MnuToolBar.ItemClicked
        'toolbar selections and menu items are equal

        On Error Resume Next
        ' Toolbar Tag strings match the names Menu_Click takes, except "New", "Save", "Print",
        ' "Preview", "Status", "Exit" and "Catalog", which are handled here.
        Select Case e.ClickedItem.Tag.ToString
            Case "New"
                ' New clears the frame and then hides the first outside and inside panels, as
                ' mnuNew_Click does.
                CheckFrameAndClear()
                Me.Outsidepanel(0).Visible = False
                Me.Insidepanel(0).Visible = False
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
            Case "Tip"
                Menu_Click("Tip")
            Case "Status"
                boolViewStatusBar = Not boolViewStatusBar
                ViewStatusbar()
            Case "Help"
                Menu_Click("Help")
            Case "Exit"
                Me.Close()
            ' Catalog view is toggled and persisted here without going through Menu_Click.
            Case "Catalog"
                btCatalogView.Checked = Not btCatalogView.Checked
                boolCatalogView = btCatalogView.Checked
                cmm.INI_Write("Options", "Catalog View", CStr(boolCatalogView), strPathINI)
        End Select
    End Sub

    Private Sub mnuShowTip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuShowTip.Click
        Menu_Click("Tip")
    End Sub

    Private Sub mnuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears every selection, then selects each item whose text equals typename, so the list shows
    ''' only the opened type.
    ''' </summary>
    Private Sub HighlightPanelTypeName(ByVal typename As String)
        For i As Integer = 0 To Me.lstTypeslist.Items.Count - 1
            Me.lstTypeslist.SetSelected(i, False)
            If CStr(Me.lstTypeslist.Items(i)) = typename Then Me.lstTypeslist.SetSelected(i, True)
        Next
    End Sub

    ''' <summary>
    ''' Shared dispatcher for menu and toolbar commands; each view option flips its Boolean and then
    ''' calls the routine that applies and saves it.
    ''' </summary>
    Private Sub Menu_Click(ByVal mnuName As String)
        Dim selectFiles As OpenFileDialog

        Dim mstream As System.IO.Stream
        Dim pos As Integer
        Dim panelBuilder As PPU2.cPBU2
        Dim strCopyright As String
        Select Case mnuName
            Case "Open"
                selectFiles = New OpenFileDialog
                With selectFiles
                    .DefaultExt = "pty"
                    .Title = "Select ProjectPanel Save File To Open"
                    .FileName = ""
                    .Filter = "pty files (*.pty)|*.pty|All files (*.*)|*.*"
                    .InitialDirectory = strTheProjectPath

                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                        ' The stream is opened only to confirm the chosen file can be read;
                        ' loading is done by OpenPTYFile from the file name, and the stream is
                        ' closed afterward.
                        mstream = .OpenFile()
                        If (mstream IsNot Nothing) Then
                            If OpenPTYFile(.FileName) = True Then
                                ' The Substring below always removes exactly four trailing
                                ' characters, the length of ".pty".
                                pos = InStrRev(.FileName, IO.Path.DirectorySeparatorChar)
                                If pos > 0 Then
                                    ' InStrRev is 1-based and Substring is 0-based, so this keeps
                                    ' the text after the last path separator less the extension. For
                                    ' example, "C:\p\a.pty" gives pos 5 and "a".
                                    strPanelTypeName = .FileName.Substring(pos, .FileName.Length - pos - 4)
                                    HighlightPanelTypeName(strPanelTypeName & ".pty")
                                End If
                                PicturePanelType()
                            Else
                                ' On a failed open, SelectedListIndex is reset to 0.
                                SelectedListIndex = 0
                            End If 'Panel Type Open with no error
                            mstream.Close()
                        End If 'Get stream file name end
                    End If
                End With
            Case "PN"
                boolViewPartNumber = Not boolViewPartNumber
                ViewPN()
            Case "Graph"
                boolViewImgOnTile = Not boolViewImgOnTile
                ViewImg()
            Case "OnTop"
                boolAlwaysOnTop = Not boolAlwaysOnTop
                AllWaysOnTop()
            Case "StatusBar"
                boolViewStatusBar = Not boolViewStatusBar
                ViewStatusbar()
            Case "Tip"
                boolViewTips = Not boolViewTips
                ShowTips()
            Case "Help"
                strCopyright = My.Application.Info.Copyright
                panelBuilder = New PPU2.cPBU2
                cmm.ShowSplash(True, panelBuilder.PanelBuilderBitmap, "Version: " & strVersion, strCopyright)
        End Select
    End Sub

    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        Menu_Click("Open")
    End Sub

    Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click
        CheckFrameAndClear()
        Me.Outsidepanel(0).Visible = False
        Me.Insidepanel(0).Visible = False
    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        SaveFiles()
    End Sub

    Private Sub mnuPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintPreview.Click
        DoPrintPreview()
    End Sub

    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click
        DoPrint()
    End Sub
    ''' <summary>
    ''' Set or UnSet the tips.
    ''' </summary>
    Private Sub ShowTips()
        mnuShowTip.Checked = boolViewTips
        btTips.Checked = boolViewTips
        ToolTip.Active = boolViewTips
        cmm.INI_Write("Options", "Show Tip", CStr(boolViewTips), strPathINI)
    End Sub

    ''' <summary>
    ''' Applies boolAlwaysOnTop to the form, the toolbar button and the menu check, and saves it to
    ''' the INI file.
    ''' </summary>
    Private Sub AllWaysOnTop()
        Me.TopMost = boolAlwaysOnTop
        btOnTop.Checked = boolAlwaysOnTop
        mnuOnTop.Checked = boolAlwaysOnTop
        cmm.INI_Write("Options", "Always On Top", CStr(boolAlwaysOnTop), strPathINI)

    End Sub

    ''' <summary>
    ''' The form height switches between two stored heights so the window grows or shrinks with the
    ''' status bar.
    ''' </summary>
    Private Sub ViewStatusbar()
        mnuStatusbar.Checked = boolViewStatusBar
        btStatus.Checked = boolViewStatusBar
        If Not boolViewStatusBar Then   'if want no status bar
            Me.Height = HeightNoStatusbar
            StatusBar.Visible = False
        Else
            Me.Height = HeightStatusbar
            StatusBar.Visible = True
        End If
        cmm.INI_Write("Options", "Status Bar", CStr(boolViewStatusBar), strPathINI)
    End Sub

    ''' <summary>
    ''' Applies boolViewPartNumber: syncs the controls, saves the option, then relabels the panel
    ''' and every placed tile.
    ''' </summary>
    Private Sub ViewPN()

        btPN.Checked = boolViewPartNumber
        mnuPN.Checked = boolViewPartNumber
        cmm.INI_Write("Options", "Part Number", CStr(boolViewPartNumber), strPathINI)

        AssignPanelPartnumber(cPanel(0).StackOnCount)

        'assign the part number string to the text
        'property of every tile

        Dim i As Short
        ' Only placed tiles are relabeled and refreshed.
        For i = 0 To 17
            If cTile(i).Placed Then
                AssignTilePartnumbers(i, cTile(i).PartNumber)
                cTile(i).Refresh()
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Applies boolViewImgOnTile to the controls, saves it, and redraws tile images through
    ''' AssignImageOnTile.
    ''' </summary>
    Private Sub ViewImg()

        btGraphic.Checked = boolViewImgOnTile
        mnuGraphic.Checked = boolViewImgOnTile          'adjust the value of image
        cmm.INI_Write("Options", "Tile Image", CStr(boolViewImgOnTile), strPathINI)
        AssignImageOnTile()

    End Sub

    Private Sub mnuPN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPN.Click
        Menu_Click("PN")
    End Sub

    Private Sub mnuGraphic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGraphic.Click
        Menu_Click("Graph")
    End Sub

    Private Sub mnuOnTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOnTop.Click
        Menu_Click("OnTop")
    End Sub

    ''' <summary>
    ''' TopMost is turned off after the project path is shown.
    ''' </summary>
    Private Sub mnuPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPath.Click
        cmm.ShowProjectPath(strTheProjectPath)
        Me.TopMost = False
    End Sub

    Private Sub mnuStatusbar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStatusbar.Click
        Menu_Click("StatusBar")
    End Sub

    ''' <summary>
    ''' Keeps the two Tag 5 menu items opposite each other: the clicked one toggles, and the other
    ''' takes the inverse. Starting with Color checked, clicking SideLevel checks it and unchecks
    ''' Color; clicking SideLevel again restores Color. The saved flag always follows the Color
    ''' item.
    ''' </summary>
    Private Sub sifOption_Color(ByVal optionColor As Boolean)
        'False = Side Location
        'True = color
        If Not optionColor Then
            mnuSifTag5SideLevel.Checked = Not mnuSifTag5SideLevel.Checked
            mnuSIFTag5Color.Checked = Not mnuSifTag5SideLevel.Checked
        Else
            mnuSIFTag5Color.Checked = Not mnuSIFTag5Color.Checked
            mnuSifTag5SideLevel.Checked = Not mnuSIFTag5Color.Checked
        End If
        bool_Tag5_IsColor = mnuSIFTag5Color.Checked
        cmm.INI_Write("Options", "TAG 5 Is Color", CStr(bool_Tag5_IsColor), strPathINI)

    End Sub

    Private Sub mnuSifSideLevel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSifTag5SideLevel.Click
        sifOption_Color(False)
    End Sub

    Private Sub mnuSIFColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSIFTag5Color.Click
        sifOption_Color(True)
    End Sub

    Private Sub mnusiftag_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSIFTAG3.Click
        ' TopMost is dropped so the input box is not covered by the form. It is set back to True
        ' afterward, whatever boolAlwaysOnTop holds.
        Me.TopMost = False
        Dim str_sifTag3 As String = InputBox(vbLf & "Enter the new SIF Tag 3 value below:", "SIF Tag 3 Value", strSIFtag3)
        ' InputBox returns "" on Cancel or empty input, so in both cases the old Tag 3 value and
        ' frame properties are left unchanged.
        If str_sifTag3 <> "" Then
            strSIFtag3 = str_sifTag3
            UpdateFrameProperty(0)
        End If

        Me.TopMost = True

    End Sub

    ''' <summary>
    ''' Toggles the Tag 4 option, saves it, and mirrors the check state into bool_TAG4.
    ''' </summary>
    Private Sub mnuSIFTAG4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSIFTAG4.Click
        mnuSIFTAG4.Checked = Not mnuSIFTAG4.Checked
        cmm.INI_Write("Options", "TAG 4", CStr(mnuSIFTAG4.Checked), strPathINI)

        If mnuSIFTAG4.Checked = True Then
            bool_TAG4 = True
        Else
            bool_TAG4 = False
        End If

    End Sub

    ''' <summary>
    ''' Cancel is cleared after the panel options dialog returns.
    ''' </summary>
    Private Sub mnuPanelOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPanelOptions.Click
        SelectPanelOptions()
        Cancel = False
    End Sub

#End Region

End Class
