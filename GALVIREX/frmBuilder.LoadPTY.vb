' Loads a saved panel-type file in INI format into the builder form and returns whether the load
' worked. It clears the frame, checks the path, whether the file exists and its signature, and
' then reads the version. Current-format files fill the base panel cPanel(0), its top trim, up to
' two stack-on panels, up to 20 placed tiles, ten colors and three notes into form state and
' controls. Files whose version begins below 3 go to OpenOldType and are then written back through
' Save_PTY. ShowOptionWindow stays off while panels are restored, and the Finally block turns it
' back on if it was on before.
Imports System.Drawing.Printing
Imports System.ComponentModel
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The base panel must be read before the stack-ons, because stack-ons are added through
    ''' cPanel(0).StackOn_Add and indexed by its StackOnCount.
    ''' </summary>
    Private Function Load_PTY(ByVal FilePath As String) As Boolean

        ' Set when the first character of the saved version is below 3, which sends the file down
        ' the upgrade branch instead of the current-format reader.
        Dim Old_PanelBuild As Boolean
        ' This is never assigned, so it keeps the default Color value and fills the unused color
        ' slots of preconfigured tiles.
        Dim EmptyColor As Color

        ' groupIndex walks the option groups (G tables), and e walks the entries inside one group.
        ' Both loops start at 1.
        Dim groupIndex As Integer
        Dim e As Integer
        ' This is the live cTile slot a saved tile is placed into. It is not the same as the saved
        ' tile number tID.
        Dim tIndex As Short

        Dim sVer As String

        ' This holds the saved panel number 0–2, then the saved tile number 0–19, then the color
        ' number 1–10.
        Dim tID As Short

        ' This remembers whether the option window was on, so it can be turned back on after the
        ' load.
        Dim optionvisible As Boolean = False


        Me.Cursor = Cursors.WaitCursor

        Try

            ' ClearFrame runs before the path checks, so a rejected or missing file still leaves
            ' the current frame cleared.
            Call ClearFrame()

            ' The option window is kept from opening while panels are restored. It is turned back
            ' on when the base panel (index 0) is read, and in any case when the load ends.
            If ShowOptionWindow = True Then
                ' optionvisible only becomes True here. If the window was already off, neither the
                ' base-panel branch nor Finally turns it on.
                optionvisible = ShowOptionWindow
                ShowOptionWindow = False
            End If


            ' Each early Return below still runs the Finally block, so the option window is
            ' restored on these paths too.
            If FilePath = "" Then
                MsgBox("No file path specified to load from.", MsgBoxStyle.Exclamation, "  No Load Path Specified")
                Me.Cursor = Cursors.Default
                Return False

            ElseIf Dir$(FilePath) = "" Then
                MsgBox(FilePath & vbCr & "This file could not be located to load.", MsgBoxStyle.Exclamation, "  File Not Found")
                Me.Cursor = Cursors.Default
                Return False
            ElseIf cmm.INI_Read("PanelBuilder Info", "Name", FilePath, "") <> "ProjectPanel for  Zalvovex Compose" Then
                MsgBox(FilePath & vbCr & "The selected file is not a valid ProjectPanel for  Zalvovex Compose save file.", MsgBoxStyle.Exclamation, "  Invalid Save File")
                Me.Cursor = Cursors.Default
                Return False
            Else
                ' sVer is used here for the version text and is reused later for the raceway and
                ' beltline power-type strings.
                sVer = cmm.INI_Read("PanelBuilder Info", "Version", FilePath, "")
                ' Only the first character counts. For example, "3.2" becomes "3" and is current,
                ' while "2.5" becomes "2" and is old. An empty version makes ToCharArray(0, 1)
                ' throw, and the Catch reports it.
                sVer = New String(sVer.ToCharArray(0, 1))
                If cmm.ConvertStrToInt(sVer) < 3 Then
                    Old_PanelBuild = True
                End If
                ' Tag 3 is read before the version branch, so both old and current files set
                ' strTag3.
                strTag3 = cmm.INI_Read("SIF Tag 3", "Tag 3", FilePath, "")
                If Old_PanelBuild = False Then

                    ' These heights are copied into the labels as raw text. lblTotalHeight is
                    ' parsed again later to set pHeightTotal.
                    lblBaseHeight.Text = cmm.INI_Read("Panels", "Base Height", FilePath, "")
                    lblTotalHeight.Text = cmm.INI_Read("Panels", "Total Height", FilePath, "")
                    lblStackHeight.Text = cmm.INI_Read("Panels", "Total Stack Height", FilePath, "")

                    With cPanel(0)

                        ' When TopCap is "N", no top trim data is read and the trim status image
                        ' is cleared.
                        .TopCap = cmm.INI_Read("Panels", "pTopTrim", FilePath, "")
                        If .TopCap <> "N" Then


                            .TopTrimOptionComplete = cmm.ConvertStrToBool(cmm.INI_Read("Panels", CStr(0) + "_trON_Complete", FilePath, ""))
                            .TopTrimON_Counter = cmm.ConvertStrToInt(cmm.INI_Read("Panels", CStr(0) + "_trON_Counter", FilePath, ""))
                            .TopTrim_Gtable_Counter = cmm.ConvertStrToInt(cmm.INI_Read("Panels", CStr(0) + "_trGtable_Counter", FilePath, ""))
                            If .TopTrim_Gtable_Counter > 0 Then
                                ' ReDim (n) gives indices 0 to n. Only 1 to n are filled, so index
                                ' 0 of each level array stays unused.
                                ReDim .TopTrimON_Level(.TopTrim_Gtable_Counter)
                                For e = 1 To .TopTrim_Gtable_Counter

                                    ' Each group's entry count is read from a key such as
                                    ' "0_2_trON_G_Counter" for group 2 of panel 0.
                                    .TopTrimON_Level(e) = cmm.ConvertStrToInt(cmm.INI_Read("Panels", CStr(0) & "_" & CStr(e) + "_trON_G_Counter", FilePath, ""))
                                Next e
                            End If

                            .TopTrimOption.PD = cmm.INI_Read("Panels", CStr(0) + "_trPD", FilePath, "")
                            .TopTrimOption.PL = cmm.INI_Read("Panels", CStr(0) & "_trPL", FilePath, "")
                            .TopTrimOption.WT = cmm.INI_Read("Panels", CStr(0) & "_trWT", FilePath, "")
                            .TopTrimOption.PZ = cmm.INI_Read("Panels", CStr(0) & "_trPZ", FilePath, "")
                            .TopTrimOption.IM = cmm.INI_Read("Panels", CStr(0) & "_trIM", FilePath, "")
                            .TopTrimOption.CG = cmm.INI_Read("Panels", CStr(0) & "_trCG", FilePath, "")
                            .TopTrimOption.VO = cmm.INI_Read("Panels", CStr(0) & "_trVO", FilePath, "")

                            If .TopTrimON_Counter > 0 Then
                                ' The arrays are sized by group count and the total ON count, and
                                ' each group fills its first TopTrimON_Level(group) slots. A group
                                ' level above the total would throw, and the Catch would handle
                                ' it.
                                ReDim .TopTrimOption.ONs(.TopTrim_Gtable_Counter, .TopTrimON_Counter)
                                ReDim .TopTrimOption.ODs(.TopTrim_Gtable_Counter, .TopTrimON_Counter)
                                ReDim .TopTrimOption.OGs(.TopTrim_Gtable_Counter, .TopTrimON_Counter)
                                ReDim .TopTrimOption.OLs(.TopTrim_Gtable_Counter, .TopTrimON_Counter)

                                For groupIndex = 1 To .TopTrim_Gtable_Counter
                                    For e = 1 To .TopTrimON_Level(groupIndex)
                                        ' The keys join the panel, group and entry numbers. For
                                        ' example, group 2, entry 3 reads "0_2_3_trON",
                                        ' "0_2_3_trOD" and so on.
                                        .TopTrimOption.ONs(groupIndex, e) = cmm.INI_Read("Panels", CStr(0) & "_" & CStr(groupIndex) + "_" + CStr(e) & "_trON", FilePath, "")
                                        .TopTrimOption.ODs(groupIndex, e) = cmm.INI_Read("Panels", CStr(0) & "_" & CStr(groupIndex) + "_" + CStr(e) & "_trOD", FilePath, "")
                                        .TopTrimOption.OGs(groupIndex, e) = cmm.INI_Read("Panels", CStr(0) & "_" & CStr(groupIndex) + "_" + CStr(e) & "_trOG", FilePath, "")
                                        .TopTrimOption.OLs(groupIndex, e) = cmm.INI_Read("Panels", CStr(0) & "_" & CStr(groupIndex) + "_" + CStr(e) & "_trOL", FilePath, "")
                                        ' Each option number and description is appended with a
                                        ' trailing space. For example, two options "A" and "B"
                                        ' give "A B ".
                                        .TopTrimOptions = .TopTrimOptions & .TopTrimOption.ONs(groupIndex, e) & " "
                                        .TopTrimOptiondescriptions = .TopTrimOptiondescriptions & .TopTrimOption.ODs(groupIndex, e) & " "
                                    Next e
                                Next groupIndex

                                ' The Complete or Incomplete image is only set when at least one
                                ' trim option exists. Otherwise the image is cleared, whatever the
                                ' saved complete flag says.
                                If .TopTrimOptionComplete = True Then
                                    picTopTrimOption.Image = My.Resources.Complete
                                Else
                                    picTopTrimOption.Image = My.Resources.Incomplete
                                End If
                            Else
                                picTopTrimOption.Image = Nothing
                            End If

                        Else
                            picTopTrimOption.Image = Nothing
                        End If


                        ' These raceway and beltline fields belong to cPanel(0) through the outer
                        ' With, and they are read once for the whole stack.
                        .pRacewayPower = cmm.INI_Read("Panels", "pRacewayPower", FilePath, "")

                        sVer = cmm.INI_Read("Panels", "pRacewayPowerType", FilePath, "")
                        ' A missing type key maps to none. Any other text goes through CInt, which
                        ' throws on non-numeric text.
                        If sVer = "" Then
                            .pRacewayPowerType = cHCPanel.BaseRacewayPowerType.none
                        Else
                            .pRacewayPowerType = CInt(sVer)
                        End If

                        .pBeltlinePower = cmm.INI_Read("Panels", "pBeltlinePower", FilePath, "")
                        ' A missing beltline power value becomes "N" before it is shown in the
                        ' label.
                        If .pBeltlinePower = "" Then
                            .pBeltlinePower = "N"
                        End If
                        lblBeltlinePower.Text = .pBeltlinePower

                        sVer = cmm.INI_Read("Panels", "pBeltlinePowerType", FilePath, "")
                        If sVer = "" Then
                            .pBeltlinePowerType = cHCPanel.BeltlinePowerType.none
                        Else
                            .pBeltlinePowerType = CInt(sVer)
                        End If

                        .pBeltlineHeight = cmm.ConvertStrToBool(cmm.INI_Read("Panels", "pBeltlineHeight", FilePath, ""))
                        .pStandingHeight = cmm.ConvertStrToBool(cmm.INI_Read("Panels", "pStandingHeight", FilePath, ""))
                        .pBelowWorksurface = cmm.ConvertStrToBool(cmm.INI_Read("Panels", "pBelowWorksurface", FilePath, ""))

                        .pRacewayCover_Inside = cmm.INI_Read("Panels", "pRacewayCover_Inside", FilePath, "")
                        .pRacewayCover_Outside = cmm.INI_Read("Panels", "pRacewayCover_Outside", FilePath, "")

                        .pAcousticalLevel = cmm.INI_Read("Panels", "pAcousticalLevel", FilePath, "")

                        ' Slot 0 is the base panel and slots 1 and 2 are stack-ons. A slot is only
                        ' restored when its _Visible key holds the exact text True.
                        For tID = 0 To 2

                            If cmm.INI_Read("Panels", CStr(tID) + "_Visible", FilePath, "") = "True" Then
                                ' Inside this nested With, a leading dot refers to cPanel(tID),
                                ' not to the outer cPanel(0). That is why the base panel is named
                                ' explicitly below.
                                With cPanel(tID)


                                    ' The saved number is converted to a panel type, and the saved
                                    ' height text is converted to a height value. Both are needed
                                    ' before the Select below uses them.
                                    .Type = ConvertPanelType_STR_PT(cmm.ConvertStrToInt(cmm.INI_Read("Panels", CStr(tID) + "_pType", FilePath, "")))

                                    .pHeight = ConvertPanelHeight_STR_PH(cmm.INI_Read("Panels", CStr(tID) + "_pHeightSTR", FilePath, ""))


                                    Select Case tID
                                        Case 0

                                            ' Full and Open share one tab, and Sliding Door has
                                            ' its own. Every other type uses TabG_7, where Glass
                                            ' picks the glass panel page and anything else picks
                                            ' tbglassNRW.
                                            If cPanel(0).Type = cHCPanel.PanelTypes.PT_Full Or cPanel(0).Type = cHCPanel.PanelTypes.PT_Open Then
                                                TabG_5.Checked = True
                                            Else
                                                If cPanel(0).Type = cHCPanel.PanelTypes.PT_SlidingDoor Then
                                                    TabG_12.Checked = True
                                                Else
                                                    TabG_7.Checked = True

                                                    If cPanel(0).Type = cHCPanel.PanelTypes.PT_Glass Then
                                                        Tab_Page7.SelectedTab = tbglasspanel
                                                    Else
                                                        Tab_Page7.SelectedTab = tbglassNRW
                                                    End If

                                                End If
                                            End If


                                            ' The base part number is derived again from the type
                                            ' and height, not read from the file.
                                            cPanel(0).PartNumber = FindPartNumber_Panel(cPanel(0).Type, ConvertPanelHeight_PH_STR(cPanel(0).pHeight), "xx")

                                            ' The base frame and its list entry are set up before
                                            ' any stack-on is added.
                                            Call SetBaseFrameInfo()
                                            Call SetListPanelPartnumber(0, cPanel(0).PartNumber)
                                            ' The option window is turned back on once the base
                                            ' panel has been read, and stays on while stack-ons
                                            ' and tiles load.
                                            ShowOptionWindow = optionvisible
                                        Case Else
                                            ' The stack-on is registered on the base panel from
                                            ' this slot's height and type. The calls that follow
                                            ' index by cPanel(0).StackOnCount, so they act on the
                                            ' stack-on just added, as counted by the base panel.
                                            cPanel(0).StackOn_Add(cPanel(tID).pHeight, cPanel(tID).Type)
                                            Call SetExFrameImage(cPanel(cPanel(0).StackOnCount).Type)
                                            Call SetPanelFrameHeights(cPanel(0).StackOnCount, cPanel(cPanel(0).StackOnCount).pHeight)
                                            Call SetStackOnLabel()
                                            Call SetListPanelPartnumber(cPanel(0).StackOnCount, cPanel(cPanel(0).StackOnCount).PartNumber)
                                    End Select


                                    ' The frame option data is read after the Select, so for
                                    ' stack-ons it is filled in after StackOn_Add and the label
                                    ' updates have run.
                                    .FrameON_Counter = cmm.ConvertStrToInt(cmm.INI_Read("Panels", CStr(tID) + "_pONCounter", FilePath, ""))
                                    .GTable_Counter = cmm.ConvertStrToInt(cmm.INI_Read("Panels", CStr(tID) + "_pGtableCounter", FilePath, ""))
                                    If .GTable_Counter > 0 Then
                                        ' This uses the same layout as the top trim arrays: index
                                        ' 0 is unused and groups run from 1 to GTable_Counter.
                                        ReDim .FrameON_Level(.GTable_Counter)
                                        For e = 1 To .GTable_Counter

                                            .FrameON_Level(e) = cmm.ConvertStrToInt(cmm.INI_Read("Panels", CStr(tID) & "_" & CStr(e) + "_pONGtableCounter", FilePath, ""))
                                        Next e
                                    End If

                                    .Complete = cmm.ConvertStrToBool(cmm.INI_Read("Panels", CStr(tID) + "_pComplete", FilePath, ""))

                                    .sifData.PD = cmm.INI_Read("Panels", CStr(tID) + "_pPD", FilePath, "")
                                    .sifData.PL = cmm.INI_Read("Panels", CStr(tID) & "_pPL", FilePath, "")
                                    .sifData.WT = cmm.INI_Read("Panels", CStr(tID) & "_pWT", FilePath, "")
                                    .sifData.PZ = cmm.INI_Read("Panels", CStr(tID) & "_pPZ", FilePath, "")
                                    .sifData.IM = cmm.INI_Read("Panels", CStr(tID) & "_pIM", FilePath, "")
                                    .sifData.CG = cmm.INI_Read("Panels", CStr(tID) & "_pCG", FilePath, "")
                                    .sifData.VO = cmm.INI_Read("Panels", CStr(tID) & "_pVO", FilePath, "")

                                    If .FrameON_Counter > 0 Then
                                        ' Option arrays are sized by group count and total ON
                                        ' count. Each group's level must not exceed
                                        ' FrameON_Counter.
                                        ReDim .sifData.ONs(.GTable_Counter, .FrameON_Counter)
                                        ReDim .sifData.ODs(.GTable_Counter, .FrameON_Counter)
                                        ReDim .sifData.OGs(.GTable_Counter, .FrameON_Counter)
                                        ReDim .sifData.OLs(.GTable_Counter, .FrameON_Counter)

                                        For groupIndex = 1 To .GTable_Counter
                                            For e = 1 To .FrameON_Level(groupIndex)
                                                .sifData.ONs(groupIndex, e) = cmm.INI_Read("Panels", CStr(tID) & "_" & CStr(groupIndex) + "_" + CStr(e) & "_pON", FilePath, "")
                                                .sifData.ODs(groupIndex, e) = cmm.INI_Read("Panels", CStr(tID) & "_" & CStr(groupIndex) + "_" + CStr(e) & "_pOD", FilePath, "")
                                                ' cPanel(tID) is the same object as the With target,
                                                ' so the options build up as space-separated text in
                                                ' that slot's own panel.
                                                .FrameOptions = .FrameOptions & cPanel(tID).sifData.ONs(groupIndex, e) & " "
                                                .FrameOptionDescriptions = .FrameOptionDescriptions & cPanel(tID).sifData.ODs(groupIndex, e) & " "
                                                .sifData.OGs(groupIndex, e) = cmm.INI_Read("Panels", CStr(tID) & "_" & CStr(groupIndex) + "_" + CStr(e) & "_pOG", FilePath, "")
                                                .sifData.OLs(groupIndex, e) = cmm.INI_Read("Panels", CStr(tID) & "_" & CStr(groupIndex) + "_" + CStr(e) & "_pOL", FilePath, "")
                                            Next e
                                        Next groupIndex

                                        If .Complete = True Then
                                            lblFrameOPT(tID).Image = My.Resources.Complete
                                        Else
                                            lblFrameOPT(tID).Image = My.Resources.Incomplete
                                        End If
                                    Else
                                        ' With no frame options, the Incomplete image is shown
                                        ' even if the saved _pComplete flag was True.
                                        lblFrameOPT(tID).Image = My.Resources.Incomplete
                                    End If
                                End With
                            End If
                        Next tID


                        ' Sliding-door settings exist only for a sliding-door base. The CInt calls
                        ' throw if those keys are empty.
                        If cPanel(0).Type = cHCPanel.PanelTypes.PT_SlidingDoor Then
                            .pSlidingDoorHandRight = cmm.ConvertStrToBool(cmm.INI_Read("Panels", "pSlidingDoorHandRight", FilePath, ""))
                            .pSlidingDoorLocking = CInt(cmm.INI_Read("Panels", "pSlidingDoorLocking", FilePath, ""))
                            .pSlidingDoorInsert = CInt(cmm.INI_Read("Panels", "pSlidingDoorInsert", FilePath, ""))
                        End If

                        ' The option label is refreshed only after all three panel slots have been
                        ' processed.
                        SetPanelOptionLabel()

                    End With



                    ' The panel type name is also used at the end to highlight the matching entry
                    ' in lstTypesList.
                    strPanelTypeName = cmm.INI_Read("PanelBuilder Info", "Panel Type", FilePath, "")
                    cboTypes.Text = strPanelTypeName


                    txtPanelTypeDescription.Text = cmm.INI_Read("PanelBuilder Info", "Panel Type Description", FilePath, "")
                    ' The total height is parsed back from the label text set earlier in this
                    ' branch.
                    cPanel(0).pHeightTotal = ConvertPanelHeight_STR_PH(lblTotalHeight.Text)

                    'read tiles
                    For tID = 0 To 19

                        ' Only tiles saved as placed are restored. Each one takes the next free
                        ' cTile slot, so live indices can differ from the saved tile numbers.
                        If cmm.INI_Read("Tiles", "Tile_" + CStr(tID) + "_tPlaced", FilePath, "") = "True" Then
                            tIndex = FindAvailableTileIndex()
                            ' FindAvailableTileIndex returning 100 is treated as no free slot. The
                            ' load stops with False, and tiles already placed stay on the form.
                            If tIndex = 100 Then
                                MsgBox("Ran out of tiles to place", MsgBoxStyle.Critical, "  No More Tiles To Place")
                                Me.Cursor = Cursors.Default
                                Return False
                            End If


                            With cTile(tIndex)
                                .Index = tIndex

                                .Type = ConvertTileType_Num_TT(cmm.ConvertStrToInt(cmm.INI_Read("Tiles", "Tile_" + CStr(tID) + "_tType", FilePath, "")))

                                .TileHeight = ConvertTileHeight_STR_TH(Trim(cmm.INI_Read("Tiles", "Tile_" + CStr(tID) + "_tHeightSTR", FilePath, "")))
                                .PanelLocation = ConvertLocation_STR_PL(cmm.INI_Read("Tiles", "Tile_" + CStr(tID) + "_tLocationSTR", FilePath, ""))
                                ' CShort throws on empty or non-numeric text, so a saved tile
                                ' missing these keys ends the load in the Catch.
                                .Level = CShort(cmm.INI_Read("Tiles", "Tile_" + CStr(tID) + "_tLevel", FilePath, ""))
                                .StackOnLevel = CShort(cmm.INI_Read("Tiles", "Tile_" + CStr(tID) + "_tStackOnLevel", FilePath, ""))

                                ' The saved color is an OLE color integer. ColorTranslator.FromOle
                                ' turns it back into a Color.
                                .ButtonColor = ColorTranslator.FromOle(cmm.ConvertStrToInt(cmm.INI_Read("Tiles", "Tile_" + CStr(tID) + "_tColor", FilePath, "")))
                                .ACADColor = cmm.INI_Read("Tiles", "Tile_" + CStr(tID) + "_tColor_ACAD", FilePath, "")
                                .PartNumber = cmm.INI_Read("Tiles", "Tile_" + CStr(tID) + "_tPartNumber", FilePath, "")
                                ' Placed is forced to True, because only tiles whose tPlaced key
                                ' was "True" get this far.
                                .Placed = True
                                .PlacedLeft = CShort(cmm.INI_Read("Tiles", "Tile_" + CStr(tID) + "_tPlace_Left", FilePath, ""))
                                .PlacedLevel = CShort(cmm.INI_Read("Tiles", "Tile_" + CStr(tID) + "_tPlace_Level", FilePath, ""))
                                .PlacedLocation = ConvertLocation_STR_PL(cmm.INI_Read("Tiles", "Tile_" + CStr(tID) + "_tPlace_LocationSTR", FilePath, ""))
                                .PlacedTop = CShort(cmm.INI_Read("Tiles", "Tile_" + CStr(tID) + "_tPlace_Top", FilePath, ""))
                                .Place_Type = ConvertTileType_Num_TT(cmm.ConvertStrToInt(cmm.INI_Read("Tiles", "Tile_" + CStr(tID) + "_tPlace_Type", FilePath, "")))

                                .Technology = cmm.ConvertStrToBool(cmm.INI_Read("Tiles", "Tile_" + CStr(tID) + "_tTechnology", FilePath, ""))
                                .Preconfigured = cmm.ConvertStrToBool(cmm.INI_Read("Tiles", "Tile_" + CStr(tID) + "_tPreconfigured", FilePath, ""))

                                .sifData.PD = cmm.INI_Read("Tiles", "Tile_" + CStr(tID) + "_tPD", FilePath, "")
                                .sifData.PL = cmm.INI_Read("Tiles", "Tile_" + CStr(tID) + "_tPL", FilePath, "")
                                .sifData.WT = cmm.INI_Read("Tiles", "Tile_" + CStr(tID) + "_tWT", FilePath, "")
                                .sifData.PZ = cmm.INI_Read("Tiles", "Tile_" + CStr(tID) + "_tPZ", FilePath, "")
                                .sifData.IM = cmm.INI_Read("Tiles", "Tile_" + CStr(tID) + "_tIM", FilePath, "")
                                .sifData.CG = cmm.INI_Read("Tiles", "Tile_" + CStr(tID) + "_tCG", FilePath, "")
                                .sifData.VO = cmm.INI_Read("Tiles", "Tile_" + CStr(tID) + "_tVO", FilePath, "")

                                .TileON_Counter = cmm.ConvertStrToInt(cmm.INI_Read("Tiles", "Tile_" + CStr(tID) + "_tONCounter", FilePath, ""))
                                .GTable_Counter = cmm.ConvertStrToInt(cmm.INI_Read("Tiles", "Tile_" + CStr(tID) + "_tGtableCounter", FilePath, ""))
                                If .GTable_Counter > 0 Then
                                    ' This uses the same layout as the panel options: index 0 is
                                    ' unused, and tile group g holds TileON_Level(g) entries.
                                    ReDim .TileON_Level(.GTable_Counter)
                                    For e = 1 To .GTable_Counter

                                        .TileON_Level(e) = cmm.ConvertStrToInt(cmm.INI_Read("Tiles", "Tile_" & CStr(tID) & "_" & CStr(e) + "_tONGtableCounter", FilePath, ""))

                                    Next e
                                End If

                                If .TileON_Counter > 0 Then
                                    ReDim .sifData.ONs(.GTable_Counter, .TileON_Counter)
                                    ReDim .sifData.ODs(.GTable_Counter, .TileON_Counter)
                                    ReDim .sifData.OGs(.GTable_Counter, .TileON_Counter)
                                    ReDim .sifData.OLs(.GTable_Counter, .TileON_Counter)
                                    For groupIndex = 1 To .GTable_Counter
                                        For e = 1 To .TileON_Level(groupIndex)

                                            ' The keys take the form
                                            ' "Tile_<tID>_<group>_<entry>_tON". For example, saved
                                            ' tile 4, group 1, entry 2 reads "Tile_4_1_2_tON".
                                            .sifData.ONs(groupIndex, e) = cmm.INI_Read("Tiles", "Tile_" + CStr(tID) & "_" & CStr(groupIndex) + "_" + CStr(e) & "_tON", FilePath, "")

                                            .sifData.ODs(groupIndex, e) = cmm.INI_Read("Tiles", "Tile_" + CStr(tID) & "_" & CStr(groupIndex) + "_" + CStr(e) & "_tOD", FilePath, "")

                                            .sifData.OGs(groupIndex, e) = cmm.INI_Read("Tiles", "Tile_" + CStr(tID) & "_" & CStr(groupIndex) + "_" + CStr(e) & "_tOG", FilePath, "")

                                            .sifData.OLs(groupIndex, e) = cmm.INI_Read("Tiles", "Tile_" + CStr(tID) & "_" & CStr(groupIndex) + "_" + CStr(e) & "_tOL", FilePath, "")

                                            .TileOptions = .TileOptions & .sifData.ONs(groupIndex, e) & " "
                                            .TileOptionDescriptions = .TileOptionDescriptions & .sifData.ODs(groupIndex, e) & " "

                                        Next e
                                    Next groupIndex
                                End If

                                .Complete = cmm.ConvertStrToBool(cmm.INI_Read("Tiles", "Tile_" + CStr(tID) + "_tComplete", FilePath, ""))

                                ' Only preconfigured matched wood sets get their color slots
                                ' filled again. Heights 64 and 56 use four copies of ButtonColor,
                                ' 48 and 40 use three plus EmptyColor, and 32 and 24 use two plus
                                ' two EmptyColor. Other heights and types make no call.
                                If .Preconfigured Then
                                    Select Case .Type

                                        Case HCPAD.TileTypes.MatchedWoodSet
                                            Select Case .TileHeight
                                                Case HCPAD.TileHeights.TH_64, HCPAD.TileHeights.TH_56
                                                    Call PreconfiguredTileSetColor(tIndex, cTile(tIndex).ButtonColor,
                                                                                   cTile(tIndex).ButtonColor,
                                                                                   cTile(tIndex).ButtonColor,
                                                                                   cTile(tIndex).ButtonColor)
                                                Case HCPAD.TileHeights.TH_48, HCPAD.TileHeights.TH_40
                                                    Call PreconfiguredTileSetColor(tIndex, cTile(tIndex).ButtonColor,
                                                                                   cTile(tIndex).ButtonColor,
                                                                                   cTile(tIndex).ButtonColor,
                                                                                   EmptyColor)
                                                Case HCPAD.TileHeights.TH_32, HCPAD.TileHeights.TH_24
                                                    Call PreconfiguredTileSetColor(tIndex, cTile(tIndex).ButtonColor,
                                                                                   cTile(tIndex).ButtonColor,
                                                                                   EmptyColor, EmptyColor)
                                            End Select


                                    End Select
                                End If

                                ' The tile is shown and raised above the panel images, then
                                ' snapped to the spot given by its saved PanelLocation.
                                .Visible = True
                                .BringToFront()
                                Call SnapTileIntoPlace(tIndex, .PanelLocation)

                            End With
                        End If
                    Next tID

                    ' The color palette runs from 1 to 10. A missing color key converts through
                    ' ConvertStrToInt before FromOle.
                    For tID = 1 To 10
                        ColorColor(tID) = ColorTranslator.FromOle(cmm.ConvertStrToInt(cmm.INI_Read("Color", "Color_" & CStr(tID) & "_Color", FilePath, "")))
                        ColorText(tID) = cmm.INI_Read("Color", "Color_" & CStr(tID) & "_Text", FilePath, "")
                    Next tID


                    ' tIndex is reused here as the note index 0–2, after the tile loop no longer
                    ' needs it.
                    For tIndex = 0 To 2
                        Text_Note(tIndex) = cmm.INI_Read("Notes", "Notes_" & CStr(tIndex), FilePath, "")
                    Next tIndex

                    ' newType is cleared on both branches once the file has been read.
                    newType = False

                Else
                    'need to upgrade
                    newType = False
                    ' Old-format files are read by OpenOldType. On success they are written back
                    ' to the same path with Save_PTY, and its result becomes the load result.
                    Dim oldTypeRead As Boolean = OpenOldType(FilePath)
                    ' The option window is restored before saving. Finally would do the same on
                    ' the Return.
                    ShowOptionWindow = optionvisible
                    If oldTypeRead = True Then
                        Return Save_PTY(FilePath, True)
                    Else
                        Return False
                    End If

                End If
            End If
            ' This line is reached only by current-format loads, because the upgrade branch
            ' returns above.
            cmm.HightlightPanelTypeList(Me.lstTypesList, ".pty", strPanelTypeName)
            Me.Cursor = Cursors.Default

            ' Assigning the function name sets the return value, and the function returns it when
            ' the Try ends.
            Load_PTY = True


        Catch ex As Exception
            ' Any conversion or read exception lands here. The error message is shown and the load
            ' reports False, and partly restored panels and tiles stay on the form.
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Information, "Open File - Error")

            Return False
        Finally
            ' This runs on every exit, including the early Returns and the Catch, and turns the
            ' option window back on only if it was on when the load began.
            If optionvisible = True Then
                ShowOptionWindow = True
            End If
        End Try

    End Function

End Class
