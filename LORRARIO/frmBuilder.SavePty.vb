' Writes the current panel type to a plain text file of bracketed sections holding key=value
' lines, using VB file number 1. Save_PTY first settles what happens to an existing file: it may
' delete related files, ask before overwriting, hand off to SaveAs, or cancel. It then writes
' builder info, an optional SIF Tag 3 section, up to eight panel slots, the placed pads and ten
' colors, all read from form-level state such as cPanel, Insidepanel, cTile, ColorColor and
' ColorText. After a successful write it clears the change flag and updates the status bar.
Imports ASCContext
Imports C1.Win.C1Command
Imports C1.C1Excel
Imports System.IO

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region "Save or Export Procedures"

    ''' <summary>
    ''' Returns False on an empty path, a declined overwrite, a failed SaveAs or any exception.
    ''' Otherwise it returns True, including when SaveAs succeeds. The cursor is set back to default
    ''' on the empty-path, cancel, success and error exits.
    ''' </summary>
    Private Function Save_PTY(ByVal SavePath As String) As Boolean
        Dim tileData As HWPAD
        Dim indx As Integer
        Dim s As Integer
        Dim c As Integer
        Dim r As Integer

        Try
            'Ensure a path is set.
            If SavePath = "" Then
                MsgBox("No file path specified to save to.", MsgBoxStyle.Exclamation, "  No Save Path Specified")
                Me.Cursor = Cursors.Default
                Return False
            End If

            'Delete Existing?
            If cmm.ReplaceExistingFile = True Then
                ' With ReplaceExistingFile set, related files are deleted without asking, located
                ' by type name and the project, 3D symbol and SIF directories.
                Call cmm.DeleteFiles(strPanelTypeName, strTheProjectPath, strThe3DSym_Dir, strTheSIFFiles_Dir)
            ElseIf (Dir(SavePath) <> "") Then
                'Verify Overwriting wanted?
                If (cmm.ConfirmFileOverwrite(strPanelTypeName, STITLE) = True) Then
                    'Overwrite with the replace of the files and SIF.
                    If (cmm.ReplaceExistingFile = True) Then
                        ' The flag is read again after the confirmation call, so this branch
                        ' depends on its value at that point rather than on the earlier test.
                        Call cmm.DeleteFiles(strPanelTypeName, strTheProjectPath, strThe3DSym_Dir, strTheSIFFiles_Dir)
                    Else
                        'Not going to overwrite. Get a new path for a save as..
                        If (SaveAs() = True) Then
                            ' SaveAs's own result is returned as is. Nothing below is written to
                            ' SavePath on this branch.
                            Return True
                        Else
                            Return False
                        End If
                    End If
                Else
                    'If Saving a new Type and user selected CANCEL, this
                    'will cancel out of the SAVE.
                    typeChanged = False
                    ' Declining the overwrite has already cleared typeChanged, so a new type being
                    ' saved is abandoned rather than left pending.
                    Me.Cursor = Cursors.Default
                    Return False
                End If
            End If

            'Close all files
            FileClose(1)

            'Open File for OUTPUT.
            FileOpen(1, SavePath, OpenMode.Output)

            'Panel Builder Info
            PrintLine(1, "[PanelBuilder Info]")
            ' File number 1 was just closed and reopened in Output mode, so earlier content at
            ' SavePath is replaced. Each PrintLine adds one line.
            PrintLine(1, "Name=" & STITLE)
            PrintLine(1, "Version=" & strVersion)
            PrintLine(1, "Location=" & My.Application.Info.DirectoryPath)
            PrintLine(1, "INI Location=" & strPathINI)
            PrintLine(1, "Panel Type=" & Me.cboTypes.Text)
            PrintLine(1, "Panel Type Description=" & cPanel(0).TypeDescription)
            ' The SIF Tag 3 section is written only when the tag is non-empty, so a reader must
            ' allow for its absence.
            If strsifTag3 <> "" Then
                PrintLine(1, "")
                PrintLine(1, "[SIF Tag 3]")
                PrintLine(1, "Tag 3=" & strsifTag3)
            End If


            ' A blank line separates each section from the next.
            PrintLine(1, "")
            'Panels [Counter]
            PrintLine(1, "[Panels]")

            ' Heights are copied from the label text exactly as displayed, not recomputed.
            PrintLine(1, "Base Height=" & lblBaseHeight.Text)
            PrintLine(1, "Total Height=" & lblTotalHeight.Text)
            PrintLine(1, "Total Stack Height=" & lblStackHeight.Text)

            ' Topcap comes from panel 0 only, not per slot.
            PrintLine(1, "Topcap=" & cPanel(0).TopCap)         'DE-29

            PrintLine(1, "ShowPanelKit=" & bool_ShowKitPartNumbers.ToString) ' Dee-15

            ' Eight slots, 0 to 7. Every slot writes its Visible flag, but detail keys appear only
            ' for visible slots. Keys are prefixed with the slot index, so slot 3 writes
            ' "3_pType=".
            For s = 0 To 7
                PrintLine(1, s & "_Visible=" & Insidepanel(s).Visible)

                If Insidepanel(s).Visible = True Then
                    PrintLine(1, s & "_pType=" & CInt(cPanel(s).Type))
                    PrintLine(1, s & "_pHeight=" & ConvertPanelHeight_PH_STR(cPanel(s).pHeight))

                    ' Colors are stored as OLE integers, which ColorTranslator.FromOle can read
                    ' back. For example, pure red (255,0,0) is written as 255.
                    PrintLine(1, s & "_pColor=" & ColorTranslator.ToOle(cPanel(s).PanelColor))
                    PrintLine(1, s & "_pColorOut=" & ColorTranslator.ToOle(Outsidepanel(s).BackColor))
                    PrintLine(1, s & "_pColorIn=" & ColorTranslator.ToOle(Insidepanel(s).BackColor))

                    PrintLine(1, s & "_pColor_ACAD=" & cPanel(s).PanelACADColor)
                    PrintLine(1, s & "_pPartNumber=" & cPanel(s).PartNumber)

                    PrintLine(1, s & "_pFTCType=" & CInt(cPanel(s).FTCType))

                    PrintLine(1, s & "_pStructuralCrossBar_PN=" & cPanel(s).StructuralCrossBar_PN.ToString)

                    ' Slot 0 also carries base-only data: raceway cover, the NRC option block and
                    ' power type. Its keys hard-code the "0_" prefix.
                    If s = 0 Then
                        PrintLine(1, 0 & "_pBaseRacewayCover=" & CInt(cPanel(s).Base_RacewayCover))
                        PrintLine(1, 0 & "_nrcON_Complete=" & cPanel(0).NRCOptionComplete.ToString)
                        PrintLine(1, 0 & "_nrcON_Counter=" & cPanel(0).NRCON_Counter.ToString)
                        PrintLine(1, 0 & "_nrcGtable_Counter=" & cPanel(0).NRCGtable_Counter.ToString)

                        ' The entry count of each group 1..NRCGtable_Counter is written before any
                        ' entries, so a reader knows the inner loop bounds in advance.
                        If cPanel(0).NRCGtable_Counter > 0 Then
                            For indx = 1 To cPanel(0).NRCGtable_Counter
                                PrintLine(1, 0 & "_" & indx & "_nrcON_G_Counter=" & cPanel(0).NRCON_Level(indx).ToString)
                            Next
                        End If

                        PrintLine(1, 0 & "_nrcPD=" & cPanel(0).NRCOption.PD)
                        PrintLine(1, 0 & "_nrcPL=" & cPanel(0).NRCOption.PL)
                        PrintLine(1, 0 & "_nrcWT=" & cPanel(0).NRCOption.WT)
                        PrintLine(1, 0 & "_nrcPZ=" & cPanel(0).NRCOption.PZ)
                        PrintLine(1, 0 & "_nrcIM=" & cPanel(0).NRCOption.IM)
                        PrintLine(1, 0 & "_nrcCG=" & cPanel(0).NRCOption.CG)
                        PrintLine(1, 0 & "_nrcVO=" & cPanel(0).NRCOption.VO)
                        'DE-22 - NRC ADDED VS DELETED
                        If cPanel(0).NRCGtable_Counter > 0 Then
                            ' Groups r run from 1 to the counter and entries c from 1 to
                            ' NRCON_Level(r). With a counter of 2 and levels 3 and 1, the keys are
                            ' 0_1_1 to 0_1_3 and then 0_2_1. That gives four entries at four lines
                            ' each, 16 lines.
                            For r = 1 To cPanel(0).NRCGtable_Counter
                                For c = 1 To cPanel(0).NRCON_Level(r)
                                    PrintLine(1, 0 & "_" & r & "_" & c & "_nrcON=" & cPanel(0).NRCOption.ONs(r, c))
                                    PrintLine(1, 0 & "_" & r & "_" & c & "_nrcOD=" & cPanel(0).NRCOption.ODs(r, c))
                                    PrintLine(1, 0 & "_" & r & "_" & c & "_nrcOG=" & cPanel(0).NRCOption.OGs(r, c))
                                    PrintLine(1, 0 & "_" & r & "_" & c & "_nrcOL=" & cPanel(0).NRCOption.OLs(r, c))
                                Next
                            Next
                        End If


                        PrintLine(1, 0 & "_pBasePowerType=" & CInt(cPanel(s).Base_PowerType))

                    End If

                    ' Only door, canopy and topper panels write extra type-specific keys. Other
                    ' types add none.
                    If cPanel(s).Type = cHWPanel.PanelTypes.PT_Door Then
                        PrintLine(1, s & "_pDoorSwing=" & CInt(cPanel(s).DoorSwing))
                        PrintLine(1, s & "_pDoorSurface=" & CInt(cPanel(s).DoorSurface))
                        PrintLine(1, s & "_pDoorHandle=" & CInt(cPanel(s).DoorHandle))
                    ElseIf cPanel(s).Type = cHWPanel.PanelTypes.PT_Canopy Then
                        PrintLine(1, s & "_pCanopyLocation=" & CInt(cPanel(s).CanopySide))
                    ElseIf cPanel(s).Type = cHWPanel.PanelTypes.PT_Topper Then
                        PrintLine(1, s & "_pTopperScreen=" & CInt(cPanel(s).Topper))
                    End If

                    PrintLine(1, s & "_pComplete=" & cPanel(s).Complete)

                    PrintLine(1, s & "_pONCounter=" & cPanel(s).FrameON_Counter)
                    PrintLine(1, s & "_pGtableCounter=" & cPanel(s).GTable_Counter)

                    ' Frame groups follow the same layout as the NRC block: per-group counts
                    ' first, then entries keyed slot_group_entry.
                    If cPanel(s).GTable_Counter > 0 Then
                        For indx = 1 To cPanel(s).GTable_Counter
                            PrintLine(1, s & "_" & indx & "_pONGtableCounter=" & cPanel(s).FrameON_Level(indx).ToString)
                        Next
                    End If

                    PrintLine(1, s & "_pPD=" & cPanel(s).sifData.PD)
                    PrintLine(1, s & "_pPL=" & cPanel(s).sifData.PL)
                    PrintLine(1, s & "_pWT=" & cPanel(s).sifData.WT)
                    PrintLine(1, s & "_pPZ=" & cPanel(s).sifData.PZ)
                    PrintLine(1, s & "_pIM=" & cPanel(s).sifData.IM)
                    PrintLine(1, s & "_pCG=" & cPanel(s).sifData.CG)
                    PrintLine(1, s & "_pVO=" & cPanel(s).sifData.VO)
                    If cPanel(s).GTable_Counter > 0 Then
                        For r = 1 To cPanel(s).GTable_Counter
                            For c = 1 To cPanel(s).FrameON_Level(r)

                                ' For slot 0, saving also changes the data in memory. Any entry
                                ' whose OG is "Panel Type" has its ON replaced by strPanelTypeName
                                ' before being written, so the file and memory hold the current
                                ' type name.
                                If s = 0 Then 'DE-29
                                    If cPanel(s).sifData.OGs(r, c) = "Panel Type" Then
                                        cPanel(s).sifData.ONs(r, c) = strPanelTypeName
                                    End If
                                End If 'DE-29
                                PrintLine(1, s & "_" & r & "_" & c & "_pON=" & cPanel(s).sifData.ONs(r, c))
                                PrintLine(1, s & "_" & r & "_" & c & "_pOD=" & cPanel(s).sifData.ODs(r, c))
                                PrintLine(1, s & "_" & r & "_" & c & "_pOG=" & cPanel(s).sifData.OGs(r, c))
                                PrintLine(1, s & "_" & r & "_" & c & "_pOL=" & cPanel(s).sifData.OLs(r, c))
                            Next
                        Next
                    End If

                End If
            Next
            'End of Panels

            PrintLine(1, "")
            'Pads [Counter]
            PrintLine(1, "[Pads]")
            ' Pads run from index 0 to Idx_Tile14. Only placed tiles that are not one of the three
            ' back types are written. Skipped pads leave no keys, so ButtonPlaced only ever
            ' appears as True.
            For indx = 0 To Idx_Tile14

                tileData = cTile(indx)

                If tileData.Placed = True Then
                    If tileData.Type <> HWPAD.TileTypes.Open_PT_Back And tileData.Type <> HWPAD.TileTypes.Glazed_Back_DblClr And tileData.Type <> HWPAD.TileTypes.Glazed_Back_SnglClr Then
                        PrintLine(1, "Pad_" & indx & "_ButtonPlaced=True")
                        PrintLine(1, "Pad_" & indx & "_PanelLevel=" & CInt(tileData.Level))
                        PrintLine(1, "Pad_" & indx & "_PanelLocation=" & CInt(tileData.PanelLocation))
                        PrintLine(1, "Pad_" & indx & "_PanelType=" & CInt(tileData.Type))

                        PrintLine(1, "Pad_" & indx & "_ButtonColor=" & ColorTranslator.ToOle(tileData.ButtonColor))
                        ' Tile height goes through ConvertTileHeight_TH_STR, just as panel height
                        ' goes through ConvertPanelHeight_PH_STR.
                        PrintLine(1, "Pad_" & indx & "_PanelHeight=" & ConvertTileHeight_TH_STR(tileData.TileHeight))
                        PrintLine(1, "Pad_" & indx & "_PanelInKit=" & CStr(tileData.PanelInKit))

                        PrintLine(1, "Pad_" & indx & "_TileStructural=" & CStr(tileData.TileStructural)) 'DE25

                        PrintLine(1, "Pad_" & indx & "_StackOnLevel=" & CInt(tileData.StackOnLevel))
                        PrintLine(1, "Pad_" & indx & "_PartNumber=" & tileData.PartNumber)

                        PrintLine(1, "Pad_" & indx & "_tPD=" & tileData.sifData.PD)
                        PrintLine(1, "Pad_" & indx & "_tPl=" & tileData.sifData.PL)
                        PrintLine(1, "Pad_" & indx & "_tWT=" & tileData.sifData.WT)
                        PrintLine(1, "Pad_" & indx & "_tPZ=" & tileData.sifData.PZ)
                        PrintLine(1, "Pad_" & indx & "_tIM=" & tileData.sifData.IM)
                        PrintLine(1, "Pad_" & indx & "_tCG=" & tileData.sifData.CG)
                        PrintLine(1, "Pad_" & indx & "_tVO=" & tileData.sifData.VO)

                        PrintLine(1, "Pad_" & indx & "_tONCounter=" & tileData.TileON_Counter)
                        PrintLine(1, "Pad_" & indx & "_tGtableCounter=" & tileData.GTable_Counter)

                        If tileData.GTable_Counter > 0 Then
                            ' Per-group entry counts are written in this first loop, and the
                            ' entries themselves follow in the next loop. This matches the panel
                            ' layout.
                            For r = 1 To tileData.GTable_Counter
                                PrintLine(1, "Pad_" & indx & "_" & r & "_tONGtableCounter=" & tileData.TileON_Level(r))
                            Next
                        End If

                        'DE-22 - NRC ADDED VS DELETED
                        If tileData.GTable_Counter > 0 Then
                            For r = 1 To tileData.GTable_Counter
                                For c = 1 To tileData.TileON_Level(r)
                                    ' Key pattern Pad_index_group_entry: group 2, entry 1 of pad 5
                                    ' gives "Pad_5_2_1_tON=".
                                    PrintLine(1, "Pad_" & indx & "_" & r & "_" & c & "_tON=" & tileData.sifData.ONs(r, c))
                                    PrintLine(1, "Pad_" & indx & "_" & r & "_" & c & "_tOD=" & tileData.sifData.ODs(r, c))
                                    PrintLine(1, "Pad_" & indx & "_" & r & "_" & c & "_tOG=" & tileData.sifData.OGs(r, c))
                                    PrintLine(1, "Pad_" & indx & "_" & r & "_" & c & "_tOL=" & tileData.sifData.OLs(r, c))
                                Next
                            Next
                        End If

                        PrintLine(1, "Pad_" & indx & "_tComplete=" & tileData.Complete)

                    End If

                End If
                ' tileData is reset on every pass, placed or not.
                tileData = Nothing
            Next
            'End of TILES.

            PrintLine(1, "")
            PrintLine(1, "[Color]")

            'Colors:
            For indx = 1 To 10
                ' Ten color slots, 1 to 10, each saved as an OLE color value plus its text label.
                PrintLine(1, "Color_" & indx & "_Color=" & ColorTranslator.ToOle(ColorColor(indx)))
                PrintLine(1, "Color_" & indx & "_Text=" & ColorText(indx))
            Next
            'End of Colors

            FileClose(1)

            ' Reached only when every write succeeded and the file is closed. The panel is then
            ' marked unchanged and the types list redrawn.
            PanelChanged = False
            lstTypesList.Refresh()

            Status_Text_Icon("File saved.", Nothing)

            Me.Cursor = Cursors.Default
        Catch ex2 As Exception
            ' Shows the message and full exception text, closes file number 1 so it is not left
            ' open for the next save, and reports failure.
            MsgBox(ex2.Message & vbCr & vbCr & ex2.ToString, MsgBoxStyle.Information, "Saving pty File  - Error")
            FileClose(1)
            Me.Cursor = Cursors.Default
            Return False
        End Try
        ' Only the full write path reaches here. Every other outcome has already returned.
        Return True
    End Function

#End Region

End Class
