' Builds the print-preview data and drives the catalog-option and tooltip interactions of the
' panel designer form. SetPrintVariables loads each named panel type in turn. For each one it
' calls ColorTextLabel and ColorTextLabelTop to turn the placed tiles into comma-separated colour
' labels and vertical positions, captures the design panel as a bitmap, and then hides the form
' and opens the preview. PrintPreview is shared state: it is raised during that capture so
' pnlDesign_Paint leaves out its guide line, and it is cleared again if a panel type fails to
' load. The option labels share selectedPanelIndex, OptionEditing and topCapOptionEditing; the
' mouse-move and hover handlers set these before the click and menu handlers read them, while
' CatalogView_Panel and ShowPanelColorOption use the frame or top-trim option counters to choose
' icons and tooltip text.
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    'Print preview
    Private Function ColorTextLabelTop() As String
        ' Walks tiles 0 to 19 and records, for every placed tile, a vertical label position taken
        ' as the tile's Top minus 60. The result is "others|inside": the part before the bar lists
        ' positions of tiles not on the inside panel, the part after lists inside-panel positions,
        ' each as comma-separated integers in tile order. Preconfigured tiles add one position per
        ' coloured set, while plain tiles add exactly one.
        Dim sColor As String
        Dim strPosistions() As Integer
        Dim StrPosistionsset2() As Integer
        Dim strLabel As String
        Dim strLabel2 As String
        ' MyColor is never assigned, so it keeps the default Color value; each SetNColor test
        ' below counts a set only when its colour differs from that default.
        Dim MyColor As Color
        Dim count As Integer
        Dim count2 As Integer

        ' Both position arrays hold 17 entries (indices 0 to 16), which bounds how many positions
        ' each side can collect; count and count2 are their fill indexes, count2 starting at the
        ' Integer default of zero.
        ReDim strPosistions(16)
        ReDim StrPosistionsset2(16)
        strLabel = ""
        strLabel2 = ""
        count = 0

        For i = 0 To 19
            If cTile(i).Placed = True Then
                If cTile(i).Preconfigured = True Then
                    If cTile(i).PanelLocation = DragButton.PBDragButton.PanelLocations.Inside Then
                        If cTile(i).Set1Color <> MyColor Then
                            ' Example: a tile with Top 200 gives 140 here. The Set1 position is
                            ' derived from the tile itself, while later sets are offsets from the
                            ' entry written just before them.
                            StrPosistionsset2(count2) = cTile(i).Top - 60
                            If strLabel2 = "" Then
                                ' Assigning the Integer to the String converts it to text, and the
                                ' empty-string test keeps a comma from leading the list.
                                strLabel2 = StrPosistionsset2(count2)
                            Else
                                strLabel2 = strLabel2 & "," & StrPosistionsset2(count2)
                            End If
                            count2 = count2 + 1
                        End If
                        ' Only matched wood sets get extra positions for sets 2 to 4; other
                        ' preconfigured tiles contribute at most the Set1 position.
                        If cTile(i).Type = HCPAD.TileTypes.MatchedWoodSet Then
                            ' For the 24, 40 and 56 heights the second set sits 24 below the
                            ' first, otherwise 48. Example: Set1 at 140 on a TH_24 tile gives Set2
                            ' at 164, then Set3 at 212 and Set4 at 260; on any other height Set2
                            ' would be 188.
                            If cTile(i).TileHeight = HCPAD.TileHeights.TH_24 Or cTile(i).TileHeight = HCPAD.TileHeights.TH_40 Or cTile(i).TileHeight = HCPAD.TileHeights.TH_56 Then
                                If cTile(i).Set2Color <> MyColor Then
                                    ' Reads the entry at count2 - 1, which is the last position
                                    ' written on this side.
                                    StrPosistionsset2(count2) = StrPosistionsset2(count2 - 1) + 24
                                    If strLabel2 = "" Then
                                        strLabel2 = StrPosistionsset2(count2)
                                    Else
                                        strLabel2 = strLabel2 & "," & StrPosistionsset2(count2)
                                    End If
                                    count2 = count2 + 1
                                End If
                            Else
                                If cTile(i).Set2Color <> MyColor Then
                                    StrPosistionsset2(count2) = StrPosistionsset2(count2 - 1) + 48
                                    If strLabel2 = "" Then
                                        strLabel2 = StrPosistionsset2(count2)
                                    Else
                                        strLabel2 = strLabel2 & "," & StrPosistionsset2(count2)
                                    End If
                                    count2 = count2 + 1
                                End If
                            End If
                            If cTile(i).Set3Color <> MyColor Then
                                StrPosistionsset2(count2) = StrPosistionsset2(count2 - 1) + 48
                                If strLabel2 = "" Then
                                    strLabel2 = StrPosistionsset2(count2)
                                Else
                                    strLabel2 = strLabel2 & "," & StrPosistionsset2(count2)
                                End If
                                count2 = count2 + 1
                            End If
                            If cTile(i).Set4Color <> MyColor Then
                                StrPosistionsset2(count2) = StrPosistionsset2(count2 - 1) + 48
                                If strLabel2 = "" Then
                                    strLabel2 = StrPosistionsset2(count2)
                                Else
                                    strLabel2 = strLabel2 & "," & StrPosistionsset2(count2)
                                End If
                                count2 = count2 + 1
                            End If
                        End If
                    Else
                        ' Same derivation as the inside branch, but written to strPosistions and
                        ' strLabel, so every location other than Inside ends up before the bar.
                        If cTile(i).Set1Color <> MyColor Then
                            strPosistions(count) = cTile(i).Top - 60
                            If strLabel = "" Then
                                strLabel = strPosistions(count)
                            Else
                                strLabel = strLabel & "," & strPosistions(count)
                            End If
                            count = count + 1
                        End If
                        If cTile(i).Type = HCPAD.TileTypes.MatchedWoodSet Then
                            If cTile(i).TileHeight = HCPAD.TileHeights.TH_24 Or cTile(i).TileHeight = HCPAD.TileHeights.TH_40 Or cTile(i).TileHeight = HCPAD.TileHeights.TH_56 Then
                                If cTile(i).Set2Color <> MyColor Then
                                    strPosistions(count) = strPosistions(count - 1) + 24
                                    If strLabel = "" Then
                                        strLabel = strPosistions(count)
                                    Else
                                        strLabel = strLabel & "," & strPosistions(count)
                                    End If
                                    count = count + 1
                                End If
                            Else
                                If cTile(i).Set2Color <> MyColor Then
                                    strPosistions(count) = strPosistions(count - 1) + 48
                                    If strLabel = "" Then
                                        strLabel = strPosistions(count)
                                    Else
                                        strLabel = strLabel & "," & strPosistions(count)
                                    End If
                                    count = count + 1
                                End If
                            End If
                            If cTile(i).Set3Color <> MyColor Then
                                strPosistions(count) = strPosistions(count - 1) + 48
                                If strLabel = "" Then
                                    strLabel = strPosistions(count)
                                Else
                                    strLabel = strLabel & "," & strPosistions(count)
                                End If
                                count = count + 1
                            End If
                            If cTile(i).Set4Color <> MyColor Then
                                strPosistions(count) = strPosistions(count - 1) + 48
                                If strLabel = "" Then
                                    strLabel = strPosistions(count)
                                Else
                                    strLabel = strLabel & "," & strPosistions(count)
                                End If
                                count = count + 1
                            End If
                        End If
                    End If
                Else
                    ' Plain tiles add one position with no colour check, whatever their sets hold.
                    If cTile(i).PanelLocation = DragButton.PBDragButton.PanelLocations.Inside Then
                        StrPosistionsset2(count2) = cTile(i).Top - 60
                        If strLabel2 = "" Then
                            strLabel2 = StrPosistionsset2(count2)
                        Else
                            strLabel2 = strLabel2 & "," & StrPosistionsset2(count2)
                        End If
                        count2 = count2 + 1
                    Else
                        strPosistions(count) = cTile(i).Top - 60
                        If strLabel = "" Then
                            strLabel = strPosistions(count)
                        Else
                            strLabel = strLabel & "," & strPosistions(count)
                        End If
                        count = count + 1
                    End If
                End If
            End If
        Next i
        ' Positions for non-inside tiles come first and inside positions second, the same side
        ' order ColorTextLabel uses for its Outside and Inside labels.
        sColor = strLabel & "|" & strLabel2
        Return sColor
    End Function
    ''' <summary>
    ''' Builds the colour-name counterpart of ColorTextLabelTop: for each placed tile in slots 0 to
    ''' 19 it asks FindTileColorLabel for a label per colour and returns "outside|inside".
    ''' Preconfigured tiles contribute one label for each of the four sets whose colour differs from
    ''' the default Color, for every tile type, so for preconfigured tiles that are not matched wood
    ''' sets this string and the position string can hold different numbers of entries. Plain tiles
    ''' contribute one label from ButtonColor.
    ''' </summary>
    Private Function ColorTextLabel() As String
        Dim sColor As String
        Dim strLabel2 As String
        Dim strPosistions() As String
        Dim strLabel As String
        Dim strPosistionsset2() As String
        ' Left unassigned, so it holds the default Color and serves only as the "no colour set"
        ' comparison value.
        Dim MyColor As Color
        Dim count As Integer
        Dim index As Integer

        ' Each array holds 17 labels; count fills the inside list and index fills the outside
        ' list.
        ReDim strPosistionsset2(16)
        ReDim strPosistions(16)
        strLabel2 = ""
        strLabel = ""
        count = 0
        index = 0

        For i = 0 To 19
            If cTile(i).Placed = True Then
                If cTile(i).Preconfigured = True Then
                    ' Inside and Outside are tested as two separate Ifs, so a tile whose location
                    ' is neither adds no labels here.
                    If cTile(i).PanelLocation = DragButton.PBDragButton.PanelLocations.Inside Then
                        If cTile(i).Set1Color <> MyColor Then
                            strPosistions(count) = FindTileColorLabel(cTile(i).Set1Color, i)
                            If strLabel = "" Then
                                strLabel = strPosistions(count)
                            Else
                                strLabel = strLabel & "," & strPosistions(count)
                            End If
                            count = count + 1
                        End If
                        If cTile(i).Set2Color <> MyColor Then
                            strPosistions(count) = FindTileColorLabel(cTile(i).Set2Color, i)
                            If strLabel = "" Then
                                strLabel = strPosistions(count)
                            Else
                                strLabel = strLabel & "," & strPosistions(count)
                            End If
                            count = count + 1
                        End If
                        If cTile(i).Set3Color <> MyColor Then
                            strPosistions(count) = FindTileColorLabel(cTile(i).Set3Color, i)
                            If strLabel = "" Then
                                strLabel = strPosistions(count)
                            Else
                                strLabel = strLabel & "," & strPosistions(count)
                            End If
                            count = count + 1
                        End If
                        If cTile(i).Set4Color <> MyColor Then
                            strPosistions(count) = FindTileColorLabel(cTile(i).Set4Color, i)
                            If strLabel = "" Then
                                strLabel = strPosistions(count)
                            Else
                                strLabel = strLabel & "," & strPosistions(count)
                            End If
                            count = count + 1
                        End If
                    End If
                    If cTile(i).PanelLocation = DragButton.PBDragButton.PanelLocations.Outside Then
                        If cTile(i).Set1Color <> MyColor Then
                            strPosistionsset2(index) = FindTileColorLabel(cTile(i).Set1Color, i)
                            If strLabel2 = "" Then
                                strLabel2 = strPosistionsset2(index)
                            Else
                                strLabel2 = strLabel2 & "," & strPosistionsset2(index)
                            End If
                            index = index + 1
                        End If
                        If cTile(i).Set2Color <> MyColor Then
                            strPosistionsset2(index) = FindTileColorLabel(cTile(i).Set2Color, i)
                            If strLabel2 = "" Then
                                strLabel2 = strPosistionsset2(index)
                            Else
                                strLabel2 = strLabel2 & "," & strPosistionsset2(index)
                            End If
                            index = index + 1
                        End If
                        If cTile(i).Set3Color <> MyColor Then
                            strPosistionsset2(index) = FindTileColorLabel(cTile(i).Set3Color, i)
                            If strLabel2 = "" Then
                                strLabel2 = strPosistionsset2(index)
                            Else
                                strLabel2 = strLabel2 & "," & strPosistionsset2(index)
                            End If
                            index = index + 1
                        End If
                        If cTile(i).Set4Color <> MyColor Then
                            strPosistionsset2(index) = FindTileColorLabel(cTile(i).Set4Color, i)
                            If strLabel2 = "" Then
                                strLabel2 = strPosistionsset2(index)
                            Else
                                strLabel2 = strLabel2 & "," & strPosistionsset2(index)
                            End If
                            index = index + 1
                        End If
                    End If
                Else
                    If cTile(i).PanelLocation = DragButton.PBDragButton.PanelLocations.Inside Then
                        ' Plain tiles are labelled from ButtonColor with no default-colour check,
                        ' so each placed plain tile on either side adds exactly one entry.
                        strPosistions(count) = FindTileColorLabel(cTile(i).ButtonColor, i)
                        If strLabel = "" Then
                            strLabel = strPosistions(count)
                        Else
                            strLabel = strLabel & "," & strPosistions(count)
                        End If
                        count = count + 1
                    End If
                    If cTile(i).PanelLocation = DragButton.PBDragButton.PanelLocations.Outside Then
                        strPosistionsset2(index) = FindTileColorLabel(cTile(i).ButtonColor, i)
                        If strLabel2 = "" Then
                            strLabel2 = strPosistionsset2(index)
                        Else
                            strLabel2 = strLabel2 & "," & strPosistionsset2(index)
                        End If
                        index = index + 1
                    End If
                End If
            End If
        Next i
        ' Outside labels come before the bar and inside labels after it, even though the variables
        ' are concatenated in the opposite order from ColorTextLabelTop.
        sColor = strLabel2 & "|" & strLabel
        Return sColor
    End Function
    ''' <summary>
    ''' Collects everything the print preview needs for each non-empty panel-type name in
    ''' pnlTypeName(0..pnlIndex), loading each type into the designer so the colour labels, bitmap,
    ''' legends and notes reflect it. Preview slots are filled consecutively with pnl, so empty
    ''' names leave no gaps; the number of non-empty names must therefore fit within
    ''' SelectedListIndex.
    ''' </summary>
    Public Sub SetPrintVariables(ByVal pnlIndex As Integer, ByVal pnlTypeName() As String)
        Dim pnl As Integer
        Dim j As Integer
        Dim index As Integer

        ' Most arrays get SelectedListIndex zero-based slots, but the two colour-label arrays get
        ' one extra slot because they are filled at index pnl rather than pnl - 1.
        ReDim PreviewPanelType(SelectedListIndex - 1)
        ReDim TileColorTextLabel(SelectedListIndex)
        ReDim TileColorTextLabelTop(SelectedListIndex)
        ReDim PanelTypeBitmap(SelectedListIndex - 1)
        ReDim strFabricLegend(SelectedListIndex - 1, 1)
        ReDim Text_Notes(SelectedListIndex - 1, 2)
        ReDim PreviewPanelTypeDescription(SelectedListIndex - 1)
        ReDim PanelOptionPreview(0)

        ' Raised before any panel is loaded so pnlDesign_Paint skips its Max Height guide while
        ' the design panel is captured as a bitmap.
        PrintPreview = True
        pnl = 1
        For index = 0 To pnlIndex
            If pnlTypeName(index) <> "" Then
                If Load_PTY(strTheProjectPath & "\" & pnlTypeName(index)) Then
                    ' Lets pending window messages, such as repaints from the load, run before the
                    ' labels are read and the design panel is captured.
                    System.Windows.Forms.Application.DoEvents()
                    ' The stored path is rebuilt from strPanelTypeName rather than from
                    ' pnlTypeName(index), and given a .pty extension.
                    PreviewPanelType(pnl - 1) = strTheProjectPath & "\" & strPanelTypeName & ".pty"
                    PreviewPanelTypeDescription(pnl - 1) = cPanel(0).TypeDescription
                    ' Both label strings are computed from the tiles of the type just loaded, so
                    ' they must be read before the next iteration loads another type.
                    TileColorTextLabel(pnl) = ColorTextLabel()
                    TileColorTextLabelTop(pnl) = ColorTextLabelTop()
                    PanelTypeBitmap(pnl - 1) = cCopy.GetFormImage(pnlDesign)
                    SetupPanelOptionStructure(pnl - 1)
                    For j = 0 To 1
                        ' Each of the two legend columns receives the result of its own
                        ' FabricColorLegend call.
                        strFabricLegend(pnl - 1, j) = FabricColorLegend()
                    Next j
                    For j = 0 To 2
                        Text_Notes(pnl - 1, j) = Text_Note(j)
                    Next j
                    pnl = pnl + 1
                Else
                    ' If any type fails to load, the preview is abandoned: the flag is cleared so
                    ' the design panel paints its guide again, the form stays visible and arrays
                    ' filled so far keep their data.
                    PrintPreview = False
                    Exit Sub
                End If
            End If
        Next index

        ' The Print section is written with MeVisible and PrintClosed both False before the form
        ' hides itself and ShowPrintPreview receives SelectedListIndex.
        cmm.INI_Write("Print", "MeVisible", "False", strPathINI)
        cmm.INI_Write("Print", "PrintClosed", "False", strPathINI)
        Me.Visible = False
        ShowPrintPreview(SelectedListIndex)
    End Sub
    ''' <summary>
    ''' Shared by the design panel, both raceways, the side label and the inside and outside labels.
    ''' A right click attaches mnuPopupPanel to pnlDesign only while the first outside panel is
    ''' visible, and nothing here detaches it again.
    ''' </summary>
    Private Sub pnlDesign_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pnlDesign.MouseDown, OutsidePanel_raceway.MouseDown, InsidePanel_raceway.MouseDown, lblInside.MouseDown, lblOutside.MouseDown, pnlSideLabel.MouseDown
        If OutsidePanel_0.Visible = True Then

            If e.Button = Windows.Forms.MouseButtons.Right Then
                pnlDesign.ContextMenuStrip = mnuPopupPanel
            End If
        End If
    End Sub
    Private Sub pnlDesign_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlDesign.MouseMove

        ' The No cursor shows while Ctrl is held over the design area; the two raceway handlers
        ' below apply the same rule.
        If CtrL_Down = True Then
            Me.Cursor = Cursors.No
        Else
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub btToolTip_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btToolTip.Click
        ' Flips the tips setting and lets ShowTips apply the new state.
        boolViewTips = Not boolViewTips
        ShowTips()
    End Sub
    Private Sub OutsidePanel_raceway_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles OutsidePanel_raceway.MouseMove
        If CtrL_Down = True Then
            Me.Cursor = Cursors.No
        Else
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub InsidePanel_raceway_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles InsidePanel_raceway.MouseMove
        If CtrL_Down = True Then
            Me.Cursor = Cursors.No
        Else
            Me.Cursor = Cursors.Default
        End If
    End Sub


    Private Sub mnuTileToDefault_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTileToDefault.Click
        ' Copies the status-bar colour onto the current tile and keeps its ACAD colour in step by
        ' looking it up from that same colour.
        cTile(IntcurrentTile).ButtonColor = picStatusBarColor.BackColor
        cTile(IntcurrentTile).ACADColor = cColor.FindACAD_Color(picStatusBarColor.BackColor)
    End Sub

    Private Sub mnuDefaultToTile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuDefaultToTile.Click
        ' Reverse direction: the tile's colour becomes the status-bar colour and the tile itself
        ' is unchanged.
        picStatusBarColor.BackColor = cTile(IntcurrentTile).ButtonColor
    End Sub

    Private Sub lblSlidingDoorHandedness_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lblSlidingDoorHandedness.MouseDown, lblBeltlinePower.MouseDown, lblAcousticalLevel.MouseDown, lblLocking.MouseDown
    End Sub

    Private Sub lblTopcap_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lblTopCap.MouseDown
        ' Any button except the right one opens the top-cap option, and only while the first
        ' outside panel is visible; Cancel is reset afterwards so a cancelled choice does not
        ' linger for the next handler.
        If e.Button <> Windows.Forms.MouseButtons.Right Then
            If Outsidepanel(0).Visible = True Then
                ShowPanelOption(False, True)
                If Cancel = True Then Cancel = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the catalog for one tile. Special tiles skip the catalog and go straight to
    ''' IncompleteOptions, fabric tiles pick their catalog argument by height, and all others use
    ''' "36". Example: a fabric tile of height 120 is passed "30", one of height 119 is passed "36".
    ''' </summary>
    Private Sub CatalogView_Tile(ByVal index As Integer, Optional ByVal isFrame As Boolean = False, Optional ByVal isToptrim As Boolean = False, Optional ByVal editOption As Boolean = False)
        With cTile(index)
            If .Type = HCPAD.TileTypes.Special Then
                IncompleteOptions(index)
            Else
                If (.Type = HCPAD.TileTypes.Fabric) Or (.Type = HCPAD.TileTypes.Fabric_Green) Then
                    If .TileHeight >= 120 Then
                        GetCatalogReader(index, cTile(index).PartNumber, "30", isFrame, isToptrim, editOption)
                    Else
                        GetCatalogReader(index, cTile(index).PartNumber, "36", isFrame, isToptrim, editOption)
                    End If
                Else
                    GetCatalogReader(index, cTile(index).PartNumber, "36", isFrame, isToptrim, editOption)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Handles three cases: the top trim when toptrimOption is True, a single frame cPanel(index)
    ''' otherwise, and, when CatalogView is False, marking the chosen option incomplete without
    ''' opening the catalog. After the catalog returns, the option shows Complete only if its ON
    ''' counter is above zero and its complete flag is set; a zero counter forces the flag to False.
    ''' </summary>
    Private Sub CatalogView_Panel(ByVal index As Integer, Optional ByVal CatalogView As Boolean = True, Optional ByVal edition As Boolean = False, Optional ByVal toptrimOption As Boolean = False)
        If CatalogView = True Then
            If toptrimOption = True Then
                With cPanel(0)
                    ' A TopCap of "N" leads to a cleared icon and no catalog.
                    If .TopCap <> "N" Then
                        GetCatalogReader(index, .pTopcapPN, "36", True, True, edition)
                        If .TopTrimON_Counter > 0 Then
                            If .TopTrimOptionComplete = True Then
                                picTopTrimOption.Image = My.Resources.Complete
                            Else
                                picTopTrimOption.Image = My.Resources.Incomplete
                            End If
                        Else
                            .TopTrimOptionComplete = False
                            picTopTrimOption.Image = My.Resources.Incomplete
                        End If

                    Else
                        picTopTrimOption.Image = Nothing
                    End If
                    ' The colon keeps both statements under the single-line If, so
                    ' IncompleteOptions runs only when Cancel was set, right after it is cleared.
                    If Cancel = True Then Cancel = False : IncompleteOptions(False, 0)
                End With
            Else
                With cPanel(index)
                    GetCatalogReader(index, .PartNumber, "36", True, False, edition)
                    If .FrameON_Counter > 0 Then
                        If .Complete = True Then
                            lblFrameOPT(index).Image = My.Resources.Complete
                        Else
                            lblFrameOPT(index).Image = My.Resources.Incomplete
                        End If
                    Else
                        ' With no options chosen the frame is marked incomplete, whatever the flag
                        ' said before.
                        .Complete = False
                        lblFrameOPT(index).Image = My.Resources.Incomplete
                    End If
                    If Cancel = True Then Cancel = False : IncompleteOptions(True, index)
                End With
            End If
        Else
            ' Without the catalog the option is always marked incomplete, with its icon set to
            ' match.
            If toptrimOption = True Then
                IncompleteOptions(False, 0)
                picTopTrimOption.Image = My.Resources.Incomplete
            Else
                IncompleteOptions(True, index)
                cPanel(index).Complete = False
                lblFrameOPT(index).Image = My.Resources.Incomplete
            End If
        End If
    End Sub
    Private Sub mnuCatalogView_Panel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCatalogView_Panel.Click
        ' topCapOptionEditing is set by picTopTrimOption_MouseMove, so this menu acts on the top
        ' trim when the pointer was last over its icon and on the selected frame otherwise; it is
        ' cleared afterwards so the next use starts from the frame case.
        Call CatalogView_Panel(selectedPanelIndex, True, True, topCapOptionEditing)
        topCapOptionEditing = False
        ' newProperty is held True only for the two property-window calls and dropped right after
        ' them.
        newProperty = True
        Call ShowPropertyWindow(False, False)
        Call PropertyWindowUpdtated(False, False)
        newProperty = False
    End Sub

    Private Sub pnlDesign_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlDesign.Paint
        ' The guide is drawn only for full or open panels and never while PrintPreview is True,
        ' which keeps it out of the captured preview bitmaps.
        If ((cPanel(0).Type = cHCPanel.PanelTypes.PT_Full) Or (cPanel(0).Type = cHCPanel.PanelTypes.PT_Open)) And PrintPreview = False Then
            Dim myPen As New Pen(Color.CornflowerBlue, 1)
            myPen.DashCap = Drawing2D.DashCap.Round
            myPen.DashStyle = Drawing2D.DashStyle.Dash
            ' A fixed line at y = 93 spans 362 pixels, with the caption drawn just above it at y =
            ' 80.
            e.Graphics.DrawLine(myPen, 0, 93, 362, 93)
            Using maxFont As New Font("Arial", 7)
                e.Graphics.DrawString("Max Height", maxFont, Brushes.Fuchsia, 1, 80)
            End Using
            ' The pen is created on every paint, so it is disposed here; the font is disposed by
            ' its Using block.
            myPen.Dispose()
        End If
    End Sub

    Private Sub OutsidePanel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles OutsidePanel_0.Paint, InsidePanel_0.Paint
        ' Both the outside and inside first panels use this handler, and both measure from
        ' Outsidepanel(0).Height, so the lines sit at the same offsets on each. Example: with a
        ' height of 400 the dashed lines fall at 256 and 352, and the middle line at 328.
        If (cPanel(0).Type = cHCPanel.PanelTypes.PT_Full) Or (cPanel(0).Type = cHCPanel.PanelTypes.PT_Open) Then
            Dim myPen As New Pen(Color.CornflowerBlue, 1)
            myPen.DashCap = Drawing2D.DashCap.Round
            myPen.DashStyle = Drawing2D.DashStyle.Dash
            Dim myPen2 As New Pen(Brushes.Black, 2)
            e.Graphics.DrawLine(myPen, 5, Outsidepanel(0).Height - 144, 114, Outsidepanel(0).Height - 144)
            ' The middle line is dashed when there is no beltline power and a solid 2-pixel black
            ' line otherwise.
            If cPanel(0).pBeltlinePowerType = cHCPanel.BeltlinePowerType.none Then
                e.Graphics.DrawLine(myPen, 5, Outsidepanel(0).Height - 72, 114, Outsidepanel(0).Height - 72)
            Else
                e.Graphics.DrawLine(myPen2, 5, Outsidepanel(0).Height - 72, 114, Outsidepanel(0).Height - 72)
            End If
            e.Graphics.DrawLine(myPen, 5, Outsidepanel(0).Height - 48, 114, Outsidepanel(0).Height - 48)
            myPen.Dispose()
            myPen2.Dispose()
        End If
    End Sub

    Private Sub lblFrameOPT_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblFrame0OPT.MouseDown, lblFrame1OPT.MouseDown, lblFrame2OPT.MouseDown
        ' Left click opens the frame catalog for selectedPanelIndex, which the move and hover
        ' handlers have already set from the label's Tag.
        If e.Button = MouseButtons.Left Then
            CatalogView_Panel(selectedPanelIndex, True, True)
        End If
    End Sub

    Private Sub lblFrameOPT_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lblFrame0OPT.MouseMove, lblFrame1OPT.MouseMove, lblFrame2OPT.MouseMove
        ' The label's Tag holds its frame index as text; it is stored in selectedPanelIndex for
        ' the click handlers and menus that follow.
        selectedPanelIndex = cmm.ConvertStrToInt(CType(sender, Control).Tag.ToString)
        OptionEditing = True

        If cPanel(selectedPanelIndex).Complete = True Then
            Status_Text_Icon("Right click for changing options.", Nothing)
        Else
            Status_Text_Icon("Option incomplete. Right click for Options.", Nothing)
        End If
    End Sub
    Private Sub lblFrameOPT_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblFrame0OPT.MouseHover, lblFrame1OPT.MouseHover, lblFrame2OPT.MouseHover
        selectedPanelIndex = cmm.ConvertStrToInt(CType(sender, Control).Tag.ToString)
        ' Shows the option tooltip only once the frame has chosen options; otherwise the tooltip
        ' is left as it was.
        If cPanel(selectedPanelIndex).FrameON_Counter > 0 Then
            Call ShowPanelColorOption(selectedPanelIndex, sender, cPanel(selectedPanelIndex).PartNumber)
        End If
    End Sub

    Private Sub picTopTrimOption_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles picTopTrimOption.MouseHover
        ' With no chosen options the tooltip text is cleared and the status bar reports the option
        ' as incomplete.
        If cPanel(0).TopTrimON_Counter > 0 Then
            Call ShowPanelColorOption(0, sender, cPanel(0).pTopcapPN, True)
            Status_Text_Icon("Right click for changing options.", Nothing)
        Else
            Status_Text_Icon("Option incomplete. Right click for Options.", Nothing)
            Call SetToolTips(CType(sender, Control), "")
        End If
    End Sub

    Private Sub picTopTrimOption_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picTopTrimOption.MouseLeave, lblFrame0OPT.MouseLeave, lblFrame1OPT.MouseLeave, lblFrame2OPT.MouseLeave
        ' ToolTipTitle is cleared because the ToolTip component keeps one title for all controls,
        ' and SetToolTips sets it on each hover.
        OptionEditing = False
        ToolTip.ToolTipTitle = Nothing
    End Sub

    Private Sub picTopTrimOption_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles picTopTrimOption.MouseMove
        ' Marks the top trim as the option being edited so mnuCatalogView_Panel_Click acts on it.
        topCapOptionEditing = True
        OptionEditing = True
    End Sub

    ''' <summary>
    ''' Builds the option list shown as a tooltip: the part description, a header row, then one line
    ''' per chosen option from the ONs and ODs tables, walking group i from 1 to the G-table counter
    ''' and entry j from 1 to that group's level. The text goes into the shared Tips field, is
    ''' applied to sender with Title as heading, and is returned.
    ''' </summary>
    Private Function ShowPanelColorOption(ByVal index As Integer, ByVal sender As Object, Optional ByVal Title As String = "", Optional ByVal isTopTrim As Boolean = False) As String
        Dim i As Integer
        Dim j As Integer
        Dim sHeader As String
        sHeader = cmm.OptionsOnToolTip(1, "Option", "Description")
        sHeader = sHeader & "-----------------------------------------------------"
        With cPanel(index)
            If isTopTrim = True Then
                If cPanel(0).TopCap <> "N" Then
                    Tips = .TopTrimOption.PD & vbCr & vbCr
                    Tips = Tips & sHeader & vbCr
                    ' If the G-table counter is zero, the description and header remain; if it is
                    ' above zero but no option is chosen, the tooltip becomes empty. When TopCap
                    ' is "N", Tips is not assigned here and keeps its previous value.
                    If .TopTrim_Gtable_Counter > 0 Then
                        If .TopTrimON_Counter > 0 Then
                            For i = 1 To .TopTrim_Gtable_Counter
                                For j = 1 To .TopTrimON_Level(i)
                                    ' Each line is formatted by OptionsOnToolTip with the ON
                                    ' counter as its first argument, whereas the header line
                                    ' passes 1.
                                    Tips = Tips & cmm.OptionsOnToolTip(.TopTrimON_Counter, .TopTrimOption.ONs(i, j), .TopTrimOption.ODs(i, j))
                                Next j
                            Next i
                        Else
                            Tips = ""
                        End If
                    End If
                End If
            Else
                Tips = .sifData.PD & vbCr & vbCr
                Tips = Tips & sHeader & vbCr
                If .GTable_Counter > 0 Then
                    If .FrameON_Counter > 0 Then
                        For i = 1 To .GTable_Counter
                            For j = 1 To .FrameON_Level(i)
                                Tips = Tips & cmm.OptionsOnToolTip(.FrameON_Counter, .sifData.ONs(i, j), .sifData.ODs(i, j))
                            Next j
                        Next i
                    Else
                        Tips = ""
                    End If
                End If
            End If
        End With
        SetToolTips(CType(sender, Control), Tips, Title, ToolTipIcon.Info)
        ' Overrides the status text that SetToolTips just wrote with a fixed hint.
        Status_Text_Icon("Right click for Options", Nothing)
        Return Tips
    End Function
    Private Sub SetToolTips(ByVal sender As Object, ByVal text As String, Optional ByVal title As String = "", Optional ByVal ico As System.Windows.Forms.ToolTipIcon = System.Windows.Forms.ToolTipIcon.None)
        ' ToolTipTitle and ToolTipIcon belong to the whole ToolTip component, so they are set
        ' before SetToolTip for each caller; the same text is also echoed to the status bar.
        With ToolTip
            .ToolTipTitle = title
            .ToolTipIcon = ico
            .SetToolTip(sender, text)
            Status_Text_Icon(text, Nothing)
        End With
    End Sub

    Private Sub picTopTrimOption_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTopTrimOption.MouseDown
        If e.Button = MouseButtons.Left Then
            ' Left click opens the top-trim catalog; index 0 is used because the top trim lives on
            ' cPanel(0).
            CatalogView_Panel(0, True, True, True)
        End If
    End Sub

    Private Sub lblAcousticalLevel_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAcousticalLevel.MouseHover
        ' Only "R" counts as standard; any other value is shown as high acoustical.
        If cPanel(0).pAcousticalLevel = "R" Then
            SetToolTips(lblAcousticalLevel, "Standard Acoustical", "Acoustical Level Option", ToolTipIcon.Info)
        Else
            SetToolTips(lblAcousticalLevel, "High Acoustical", "Acoustical Level Option", ToolTipIcon.Info)
        End If
    End Sub

    Private Sub lblSlidingDoorHandedness_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSlidingDoorHandedness.MouseHover
        ' Reuses the shared Tips field for the handedness text.
        If cPanel(0).pSlidingDoorHandRight = True Then
            Tips = "Right"
        Else
            Tips = "Left"
        End If
        SetToolTips(sender, Tips, "Handedness Option", ToolTipIcon.Info)
    End Sub

    Private Sub lblSlidingDoorHandedness_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lblSlidingDoorHandedness.MouseMove

    End Sub

    Private Sub lblTopCap_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTopCap.MouseHover
        ' TopcapCaption turns cPanel(0).TopCap into the displayed text.
        SetToolTips(lblTopCap, TopcapCaption(cPanel(0).TopCap), "Top Cap Option", ToolTipIcon.Info)
    End Sub

End Class
