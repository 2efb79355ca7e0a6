' Loads a saved panel project from an INI-style file into the form's shared state: the panel array
' cPanel (slots 0 to 7), the tile array cTile, the color table, the notes and several labels.
' Control runs in a fixed order. The path and the file's name header are checked first, and older
' files are handed to Load_Old_Pty. Then come the panel header values, each visible panel with its
' option tables, and each placed tile, which is snapped into place as soon as it is read. A second
' tile pass follows, then colors and notes. Any exception ends the load with a message and a False
' result.
Imports PBComm.cComm
Imports VB = Microsoft.VisualBasic
Imports DragButton.PBDragButton
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when every section has been read. It returns False for an empty path, a
    ''' file Dir cannot find, a name header that is neither the old-format marker nor STITLE, or any
    ''' exception. For old-format files it returns whatever Load_Old_Pty returns.
    ''' </summary>
    Private Function Load_PTY(LoadPath As String) As Boolean
        Dim cntTab As Integer
        Dim cntFrame As Integer
        Dim cntCol As Integer
        Dim cntON As Integer
        Dim str_Name As String
        Dim cntG As Integer
        Dim intONGLevelCounter As Integer
        Try
            ' The wait cursor is set back to the default on every return path, including the Catch
            ' block.
            Cursor = Cursors.WaitCursor
            ' ClearFrame runs before any check, so it has already run even when the load is
            ' refused below.
            ClearFrame()
            If LoadPath = "" Then
                MsgBox("No file path specified to load from.", MsgBoxStyle.Exclamation, "  No Load Path Specified")
                Cursor = Cursors.Default
                Return False
            ElseIf Dir(LoadPath, FileAttribute.Normal) = "" Then
                MsgBox(LoadPath & vbCr & "This file could not be located to load.", MsgBoxStyle.Exclamation, "  File Not Found")
                Cursor = Cursors.Default
                Return False
            End If
            ' The "Name" key in "PanelBuilder Info" identifies the format. "New ProjectPanelHW"
            ' marks the older layout, which Load_Old_Pty reads. Any value other than STITLE is
            ' rejected.
            str_Name = cmm.INI_Read("PanelBuilder Info", "Name", LoadPath, "")
            If str_Name = "New ProjectPanelHW" Then 'Older Type of saved files
                Cursor = Cursors.Default
                Return Load_Old_Pty(LoadPath)
            ElseIf str_Name <> STITLE Then 'Check for valid Project Type
                MsgBox("The file you are trying to load is not a valid ProjectPanel for PREMISE saved file.  Can not load file." & vbCr & vbCr & "Click OK to continue.", MsgBoxStyle.Exclamation, "  Invalid File Type")
                Cursor = Cursors.Default
                Return False
            End If
            'Load Pty Type Item -- Changed 112407
            txtPanelTypeDescription.Text = cmm.INI_Read("PanelBuilder Info", "Panel Type Description", LoadPath, "")
            ' The "SIF Tag 5" section is preferred. Only when it is empty is the value taken from
            ' "SIF Tag 3", so files that hold just the older section still fill strsifTag3.
            strsifTag3 = cmm.INI_Read("SIF Tag 5", "Tag 5", LoadPath, "")
            If strsifTag3 = "" Then
                strsifTag3 = cmm.INI_Read("SIF Tag 3", "Tag 3", LoadPath, "")
            End If

            ' End of New code
            'Added 051906
            Me.lblBaseHeight.Text = cmm.INI_Read("Panels", "Base Height", LoadPath, "")           'Height Changed     'Method 2
            Me.lblTotalHeight.Text = cmm.INI_Read("Panels", "Total Height", LoadPath, "")
            Me.lblStackHeight.Text = cmm.INI_Read("Panels", "Total Stack Height", LoadPath, "")
            ' The top cap is stored only on the base panel, slot 0.
            cPanel(0).TopCap = cmm.INI_Read("Panels", "Topcap", LoadPath, "")
            ' ViewKit runs right after the kit flag is read, so it sees the loaded value.
            bool_ShowKitPartNumbers = ConvertStrToBool(cmm.INI_Read("Panels", "ShowPanelKit", LoadPath, ""))
            ViewKit()

            ' Each of the eight panel slots is read only when its saved Visible flag is true.
            ' Hidden slots skip every other key.
            For cntTab = 0 To 7
                With cPanel(cntTab)
                    .Visible = ConvertStrToBool(cmm.INI_Read("Panels", cntTab & "_Visible", LoadPath, ""))
                    If .Visible Then
                        .Type = cmm.INI_Read("Panels", cntTab & "_pType", LoadPath, "")
                        ' The saved height string is turned into a PanelHeights value here. The
                        ' stack-on branch and SetPanelFrameHeights below both use this value.
                        .pHeight = ConvertPanelHeight_STR_PH(cmm.INI_Read("Panels", cntTab & "_pHeight", LoadPath, ""))
                        ' The saved string is converted with ConvertStrToInt, as for tiles, so an
                        ' empty color on a visible panel does not end the load.
                        .PanelColor = ColorTranslator.FromOle(ConvertStrToInt(cmm.INI_Read("Panels", cntTab & "_pColor", LoadPath, "")))
                        .OutsidePanel_Color = ColorTranslator.FromOle(ConvertStrToInt(cmm.INI_Read("Panels", cntTab & "_pColorOut", LoadPath, "")))
                        .InsidePanel_Color = ColorTranslator.FromOle(ConvertStrToInt(cmm.INI_Read("Panels", cntTab & "_pColorIn", LoadPath, "")))     '082106
                        .PanelACADColor = cmm.INI_Read("Panels", cntTab & "_pColor_ACAD", LoadPath, "")
                        .PartNumber = cmm.INI_Read("Panels", cntTab & "_pPartNumber", LoadPath, "")
                        .FTCType = cmm.INI_Read("Panels", cntTab & "_pFTCType", LoadPath, "")
                        .StructuralCrossBar_PN = cmm.INI_Read("Panels", cntTab & "_pStructuralCrossBar_PN", LoadPath, "")
                        If cntTab = 0 Then 'Base Panel
                            .Base_RacewayCover = cmm.INI_Read("Panels", cntTab & "_pBaseRacewayCover", LoadPath, "")    '5/11/06
                            ' NRCOptionComplete is read only when Err.Number is below 1.
                            If Err.Number < 1 Then                          '112107
                                .NRCOptionComplete = cmm.INI_Read("Panels", 0 & "_nrcON_Complete", LoadPath, "")
                            End If
                            ' NRCON_Counter and NRCGtable_Counter size the option tables below.
                            ' NRCON_Level holds, for each group 1..NRCGtable_Counter, how many
                            ' option columns that group has. Index 0 is left unused.
                            .NRCON_Counter = ConvertStrToInt(cmm.INI_Read("Panels", 0 & "_nrcON_Counter", LoadPath, ""))
                            .NRCGtable_Counter = ConvertStrToInt(cmm.INI_Read("Panels", 0 & "_nrcGtable_Counter", LoadPath, ""))     '111307
                            If cPanel(0).NRCGtable_Counter > 0 Then
                                ReDim .NRCON_Level(.NRCGtable_Counter)
                                For cntON = 1 To cPanel(0).NRCGtable_Counter
                                    .NRCON_Level(cntON) = ConvertStrToInt(cmm.INI_Read("Panels", 0 & "_" & cntON & "_nrcON_G_Counter", LoadPath, ""))    '111307
                                Next
                            End If
                            .NRCOption.PD = cmm.INI_Read("Panels", 0 & "_nrcPD", LoadPath, "")
                            .NRCOption.PL = cmm.INI_Read("Panels", 0 & "_nrcPL", LoadPath, "")
                            .NRCOption.WT = cmm.INI_Read("Panels", 0 & "_nrcWT", LoadPath, "")
                            .NRCOption.PZ = cmm.INI_Read("Panels", 0 & "_nrcPZ", LoadPath, "")
                            .NRCOption.IM = cmm.INI_Read("Panels", 0 & "_nrcIM", LoadPath, "")
                            .NRCOption.CG = cmm.INI_Read("Panels", 0 & "_nrcCG", LoadPath, "")
                            .NRCOption.VO = cmm.INI_Read("Panels", 0 & "_nrcVO", LoadPath, "")
                            If .NRCON_Counter > 0 Then '111307
                                If .NRCGtable_Counter > 0 Then                                  '111307
                                    ' The arrays are sized (groups, NRCON_Counter). Each per-group
                                    ' count in NRCON_Level must be no larger than NRCON_Counter,
                                    ' or the write falls outside the array and the Catch ends the
                                    ' load. Example: counters 2 and 3 with levels 3 and 1 read
                                    ' keys 0_1_1, 0_1_2, 0_1_3 and 0_2_1.
                                    ReDim .NRCOption.ONs(.NRCGtable_Counter, .NRCON_Counter)    '111307
                                    ReDim .NRCOption.ODs(.NRCGtable_Counter, .NRCON_Counter)    '111307
                                    ReDim .NRCOption.OGs(.NRCGtable_Counter, .NRCON_Counter)    '111307
                                    ReDim .NRCOption.OLs(.NRCGtable_Counter, .NRCON_Counter)    '111307
                                    For cntFrame = 1 To .NRCGtable_Counter                      '111307
                                        For cntCol = 1 To .NRCON_Level(cntFrame)                '111307
                                            .NRCOption.ONs(cntFrame, cntCol) = cmm.INI_Read("Panels", 0 & "_" & cntFrame & "_" & cntCol & "_nrcON", LoadPath, "")
                                            .NRCOption.ODs(cntFrame, cntCol) = cmm.INI_Read("Panels", 0 & "_" & cntFrame & "_" & cntCol & "_nrcOD", LoadPath, "")
                                            ' NRCOptions and NRCOptiondescriptions build
                                            ' space-separated strings, each entry followed by one
                                            ' space. For example, codes A and B give "A B ".
                                            .NRCOptions &= .NRCOption.ONs(cntFrame, cntCol) & " "
                                            .NRCOptiondescriptions &= .NRCOption.ODs(cntFrame, cntCol) & " "
                                            .NRCOption.OGs(cntFrame, cntCol) = cmm.INI_Read("Panels", 0 & "_" & cntFrame & "_" & cntCol & "_nrcOG", LoadPath, "")
                                            .NRCOption.OLs(cntFrame, cntCol) = cmm.INI_Read("Panels", 0 & "_" & cntFrame & "_" & cntCol & "_nrcOL", LoadPath, "")
                                        Next
                                    Next
                                End If
                                ' When option numbers exist, the base-panel icon shows Complete or
                                ' Incomplete from the saved completion flag. With no option
                                ' numbers, the icon is always Incomplete.
                                If .NRCOptionComplete Then
                                    picNRCOption.Image = My.Resources.Complete
                                Else
                                    picNRCOption.Image = My.Resources.Incomplete
                                End If
                            Else        '111307
                                IncompleteOptions(False, 0)     '111307
                                picNRCOption.Image = My.Resources.Incomplete    '111307
                            End If
                            .Base_PowerType = cmm.INI_Read("Panels", cntTab & "_pBasePowerType", LoadPath, "")
                            ' The base panel's type decides which option button is checked. Door
                            ' also reads swing, surface and handle. Monolithic and Super share
                            ' TabG_14 and differ only by Tab_Page14 index, 1 or 0. Other types
                            ' check nothing here.
                            If .Type = cHWPanel.PanelTypes.PT_Door Then                           'Door
                                .DoorSwing = cmm.INI_Read("Panels", cntTab & "_pDoorSwing", LoadPath, "")
                                .DoorSurface = cmm.INI_Read("Panels", cntTab & "_pDoorSurface", LoadPath, "")
                                .DoorHandle = cmm.INI_Read("Panels", cntTab & "_pDoorHandle", LoadPath, "")
                                TabG_7.Checked = True
                            ElseIf .Type = cHWPanel.PanelTypes.PT_GlassPanel Then                 'Glass Panel
                                TabG_6.Checked = True
                            ElseIf .Type = cHWPanel.PanelTypes.PT_Monolithic Then                 'Mono Solid - Brackets
                                TabG_14.Checked = True
                                Tab_Page14.SelectedIndex = 1
                            ElseIf .Type = cHWPanel.PanelTypes.PT_Super Then                      'Super Solid - Hanging Brackets
                                TabG_14.Checked = True
                                Tab_Page14.SelectedIndex = 0
                            End If
                            ' Frame heights and the frame image are set only after the base
                            ' panel's type and height have been read above.
                            SetPanelFrameHeights(0, .pHeight, True)
                            SetExFrameImage(0)
                        ' Non-base panels are rebuilt through AddStackOn with fixed indexes.
                        ' Stack-on heights 10, 16 and 24 map to 0, 1 and 2. Fabric and glass
                        ' toppers map to 3 and 4. Inside and outside canopies map to 5 and 6. A
                        ' stack-on with any other height adds nothing.
                        ElseIf .Type = cHWPanel.PanelTypes.PT_Canopy Then                         'Canopy
                            .CanopySide = cmm.INI_Read("Panels", cntTab & "_pCanopyLocation", LoadPath, "")
                            If .CanopySide = cHWPanel.CanopyLocation.Inside Then      'Inside Canopy
                                AddStackOn(5, False)
                            Else                                                    'Outside Canopy
                                AddStackOn(6, False)
                            End If

                        ElseIf .Type = cHWPanel.PanelTypes.PT_Topper Then                         'Topper - Attach Screen
                            .Topper = cmm.INI_Read("Panels", cntTab & "_pTopperScreen", LoadPath, "")
                            If .Topper = cHWPanel.AttachTopperType.AT_Fabric Then         'Fabric Topper
                                AddStackOn(3, False)
                            Else                                                        'Glass Topper
                                AddStackOn(4, False)
                            End If
                        ElseIf .Type = cHWPanel.PanelTypes.PT_StackOn Then 'Stack-On Panels
                            If .pHeight = cHWPanel.PanelHeights.PH_10 Then
                                AddStackOn(0, False)
                            ElseIf .pHeight = cHWPanel.PanelHeights.PH_16 Then
                                AddStackOn(1, False)
                            ElseIf .pHeight = cHWPanel.PanelHeights.PH_24 Then
                                AddStackOn(2, False)
                            End If
                        End If 'End Canopy Type Section

                        ' Frame option counters are read for every visible panel, base included.
                        ' FrameON_Level is sized only when at least one group exists.
                        .FrameON_Counter = ConvertStrToInt(cmm.INI_Read("Panels", cntTab & "_pONCounter", LoadPath, ""))
                        .GTable_Counter = ConvertStrToInt(cmm.INI_Read("Panels", cntTab & "_pGtableCounter", LoadPath, ""))
                        If .GTable_Counter > 0 Then
                            ReDim .FrameON_Level(.GTable_Counter)
                            For intONGLevelCounter = 1 To .GTable_Counter                           '111007
                                .FrameON_Level(intONGLevelCounter) = ConvertStrToInt(cmm.INI_Read("Panels", cntTab & "_" & intONGLevelCounter & "_pONGtableCounter", LoadPath, ""))
                            Next
                        End If

                        .Complete = ConvertStrToBool(cmm.INI_Read("Panels", cntTab & "_pComplete", LoadPath, ""))   'New 091209

                        .sifData.PD = cmm.INI_Read("Panels", cntTab & "_pPD", LoadPath, "")
                        .sifData.PL = cmm.INI_Read("Panels", cntTab & "_pPL", LoadPath, "")
                        .sifData.WT = cmm.INI_Read("Panels", cntTab & "_pWT", LoadPath, "")
                        .sifData.PZ = cmm.INI_Read("Panels", cntTab & "_pPZ", LoadPath, "")
                        .sifData.IM = cmm.INI_Read("Panels", cntTab & "_pIM", LoadPath, "")
                        .sifData.CG = cmm.INI_Read("Panels", cntTab & "_pCG", LoadPath, "")
                        .sifData.VO = cmm.INI_Read("Panels", cntTab & "_pVO", LoadPath, "")
                        ' This branch runs whenever at least one option number is recorded. If
                        ' GTable_Counter is 0, the arrays get a first bound of 0 and the loop
                        ' below reads nothing.
                        If .FrameON_Counter > 0 Then 'only if more then one on option

                            ReDim .sifData.ONs(.GTable_Counter, .FrameON_Counter)
                            ReDim .sifData.ODs(.GTable_Counter, .FrameON_Counter)
                            ReDim .sifData.OGs(.GTable_Counter, .FrameON_Counter)
                            ReDim .sifData.OLs(.GTable_Counter, .FrameON_Counter)
                            'Loading ONs
                            For cntFrame = 1 To .GTable_Counter
                                ' FrameON_Level(cntFrame) limits the columns for each group. For
                                ' example, with group counts 2 and 1 the keys read are 3_1_1,
                                ' 3_1_2 and 3_2_1 for slot 3.
                                For cntCol = 1 To .FrameON_Level(cntFrame)
                                    .sifData.ONs(cntFrame, cntCol) = cmm.INI_Read("Panels", cntTab & "_" & cntFrame & "_" & cntCol & "_pON", LoadPath, "")
                                    .sifData.ODs(cntFrame, cntCol) = cmm.INI_Read("Panels", cntTab & "_" & cntFrame & "_" & cntCol & "_pOD", LoadPath, "")
                                    ' FrameOptions and FrameOptionDescriptions gather the codes
                                    ' and descriptions in the same order as the arrays, each
                                    ' followed by a space.
                                    .FrameOptions &= cPanel(cntTab).sifData.ONs(cntFrame, cntCol) & " "
                                    .FrameOptionDescriptions &= cPanel(cntTab).sifData.ODs(cntFrame, cntCol) & " "
                                    .sifData.OGs(cntFrame, cntCol) = cmm.INI_Read("Panels", cntTab & "_" & cntFrame & "_" & cntCol & "_pOG", LoadPath, "")
                                    .sifData.OLs(cntFrame, cntCol) = cmm.INI_Read("Panels", cntTab & "_" & cntFrame & "_" & cntCol & "_pOL", LoadPath, "")
                                Next
                            Next
                            If .Complete Then           '091209
                                lblFrameOPT(cntTab).Image = My.Resources.Complete
                            Else
                                lblFrameOPT(cntTab).Image = My.Resources.Incomplete
                            End If
                        Else 'only one option selected
                            ' With no option numbers, the panel is passed to IncompleteOptions
                            ' with True and its slot index, and its icon is set to Incomplete.
                            IncompleteOptions(True, cntTab)
                            lblFrameOPT(cntTab).Image = My.Resources.Incomplete
                        End If 'End Loading Frame Options
                    End If ' Visible Property --- this closes the panel properites section

                End With 'ends cpanel(cTab)
            Next '9/14/06

            ' The saved type name is kept in strPanelTypeName and also shown as the combo box
            ' text.
            strPanelTypeName = cmm.INI_Read("PanelBuilder Info", "Panel Type", LoadPath, "")
            cboTypes.Text = strPanelTypeName                                            '10/24/07
            ' Tile slots 0 through Idx_Tile14 are read only when their Placed flag is true. Each
            ' placed tile records its own slot number in Index.
            For cntTab = 0 To Idx_Tile14 'Load Tile/Door Data
                With cTile(cntTab)
                    .Placed = ConvertStrToBool(cmm.INI_Read("Pads", "Pad_" & cntTab & "_ButtonPlaced", LoadPath, ""))  '10/19/06      5/9/07
                    If .Placed Then
                        .Index = cntTab
                        .Placed = True
                        .Level = cmm.INI_Read("Pads", "Pad_" & cntTab & "_PanelLevel", LoadPath, "")
                        .PanelLocation = cmm.INI_Read("Pads", "Pad_" & cntTab & "_PanelLocation", LoadPath, "")
                        ' The tile type is saved as a number and converted back into a tile type
                        ' here.
                        .Type = ConvertTileType_Num_TT(ConvertStrToInt(cmm.INI_Read("Pads", "Pad_" & cntTab & "_PanelType", LoadPath, ""))) '011007

                        '5/9/07
                        .ButtonColor = ColorTranslator.FromOle(ConvertStrToInt(cmm.INI_Read("Pads", "Pad_" & cntTab & "_ButtonColor", LoadPath, "")))                  '5/9/07 added
                        .TileHeight = ConvertTileHeight_STR_TH(cmm.INI_Read("Pads", "Pad_" & cntTab & "_PanelHeight", LoadPath, ""))       '5/9/07 added
                        .PanelInKit = cmm.INI_Read("Pads", "Pad_" & cntTab & "_PanelInKit", LoadPath, "")
                        .TileStructural = cmm.INI_Read("Pads", "Pad_" & cntTab & "_TileStructural", LoadPath, "")
                        .StackOnLevel = cmm.INI_Read("Pads", "Pad_" & cntTab & "_StackOnLevel", LoadPath, "")

                        .PartNumber = cmm.INI_Read("Pads", "Pad_" & cntTab & "_PartNumber", LoadPath, "")
                        .sifData.PD = cmm.INI_Read("Pads", "Pad_" & cntTab & "_tPD", LoadPath, "")
                        .sifData.PL = cmm.INI_Read("Pads", "Pad_" & cntTab & "_tPl", LoadPath, "")
                        .sifData.WT = cmm.INI_Read("Pads", "Pad_" & cntTab & "_tWT", LoadPath, "")
                        .sifData.PZ = cmm.INI_Read("Pads", "Pad_" & cntTab & "_tPZ", LoadPath, "")
                        .sifData.IM = cmm.INI_Read("Pads", "Pad_" & cntTab & "_tIM", LoadPath, "")
                        .sifData.CG = cmm.INI_Read("Pads", "Pad_" & cntTab & "_tCG", LoadPath, "")
                        .sifData.VO = cmm.INI_Read("Pads", "Pad_" & cntTab & "_tVO", LoadPath, "")
                        ' The tile counters work like the panel counters. GTable_Counter is the
                        ' number of groups and TileON_Level holds the column count of each group.
                        .TileON_Counter = cmm.INI_Read("Pads", "Pad_" & cntTab & "_tONCounter", LoadPath, "")
                        .GTable_Counter = cmm.INI_Read("Pads", "Pad_" & cntTab & "_tGtableCounter", LoadPath, "")

                        If .GTable_Counter > 0 Then 'Loading of Tile ON Level    '093008
                            ReDim .TileON_Level(.GTable_Counter)
                            For cntG = 1 To .GTable_Counter
                                ' The key is built as, for example, "Pad_3_2_tONGtableCounter" for
                                ' tile 3, group 2.
                                .TileON_Level(cntG) = ConvertStrToInt(cmm.INI_Read("Pads", "Pad_" + CStr(cntTab) + "_" + CStr(cntG) + "_tONGtableCounter", LoadPath, ""))     '093008

                            Next cntG
                        End If

                        If .TileON_Counter > 0 Then 'only if there are more than one option
                            ' The arrays are sized (groups, TileON_Counter). The per-group counts
                            ' must stay within TileON_Counter for the reads below to fit.
                            ReDim .sifData.ONs(.GTable_Counter, .TileON_Counter)
                            ReDim .sifData.ODs(.GTable_Counter, .TileON_Counter)
                            ReDim .sifData.OGs(.GTable_Counter, .TileON_Counter)
                            ReDim .sifData.OLs(.GTable_Counter, .TileON_Counter)
                            For cntFrame = 1 To .GTable_Counter
                                For cntCol = 1 To .TileON_Level(cntFrame)
                                    .sifData.ONs(cntFrame, cntCol) = cmm.INI_Read("Pads", "Pad_" & cntTab & "_" & cntFrame & "_" & cntCol & "_tON", LoadPath, "")
                                    .sifData.ODs(cntFrame, cntCol) = cmm.INI_Read("Pads", "Pad_" & cntTab & "_" & cntFrame & "_" & cntCol & "_tOD", LoadPath, "")
                                    .sifData.OGs(cntFrame, cntCol) = cmm.INI_Read("Pads", "Pad_" & cntTab & "_" & cntFrame & "_" & cntCol & "_tOG", LoadPath, "")
                                    .sifData.OLs(cntFrame, cntCol) = cmm.INI_Read("Pads", "Pad_" & cntTab & "_" & cntFrame & "_" & cntCol & "_tOL", LoadPath, "")
                                    ' TileOptions and TileOptionDescriptions build space-separated
                                    ' lists in the same order as the arrays.
                                    .TileOptions &= .sifData.ONs(cntFrame, cntCol) & " "
                                    .TileOptionDescriptions &= .sifData.ODs(cntFrame, cntCol) & " "
                                Next
                            Next
                        End If 'End Loading Tile Options

                        .Complete = ConvertStrToBool(cmm.INI_Read("Pads", "Pad_" & cntTab & "_tComplete", LoadPath, ""))                         'New 091209
                        ' Each tile is snapped into its saved location only after all of its data,
                        ' including type and height, has been loaded.
                        SnapTileIntoPlace(cntTab, .PanelLocation, False, True)
                    End If
                End With 'cTile(cntTab)
            Next 'cntTab
            ' This second pass runs after every placed tile has been snapped. It calls
            ' PlaceGlazeOpenBack only for open, double-clear glazed and single-clear glazed tiles.
            For cntTab = 0 To Idx_Tile14
                If cTile(cntTab).Placed Then
                    With cTile(cntTab)
                        If .Type = HWPAD.TileTypes.Open_PT Or .Type = HWPAD.TileTypes.Glazed_DblClear Or .Type = HWPAD.TileTypes.Glazed_SnglClear Then
                            PlaceGlazeOpenBack(cntTab)
                        End If
                    End With
                End If
            Next

            For cntTab = 1 To 10
                ' Color slots 1 to 10 are loaded. Slot 0 is not touched here. Each slot has an OLE
                ' color number and its text.
                ColorColor(cntTab) = ColorTranslator.FromOle(ConvertStrToInt(cmm.INI_Read("Color", "Color_" & cntTab & "_Color", LoadPath, "")))           'Load Color 10/23/07
                ColorText(cntTab) = cmm.INI_Read("Color", "Color_" & cntTab & "_Text", LoadPath, "")                                                    'Load Color Text 10/23/07
            Next
            For cntCol = 0 To 2
                ' Three note entries, 0 to 2, are restored.
                Text_Note(cntCol) = cmm.INI_Read("Notes", "Notes_" & cntCol, LoadPath, "")
            Next
            ' newType is cleared only after a full successful load.
            newType = False
            Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            Cursor = Cursors.Default
            ' The message shows both the exception message and its full text. Values assigned
            ' before the failure stay in place, because nothing is rolled back.
            MsgBox(ex.Message & vbCr & ex.ToString, MsgBoxStyle.Information, "Open File - Error")
            Return False
        End Try
    End Function

End Class
