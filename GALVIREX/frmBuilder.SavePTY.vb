' Writes the current panel type to a text file as INI-style sections: [PanelBuilder Info], an
' optional [SIF Tag 3], [Panels], [Tiles] and [Color]. Save_PTY first settles the overwrite
' question through cmm, either deleting the old file, handing off to SaveAs, or giving up. It then
' writes every line through the VB file channel 1. Keys carry index prefixes (panel slot, group,
' option), so a group and option can be matched back to their values. One side effect: for panel
' 0, options in group "Panel Type" get strPanelTypeName before they are written.
Imports System.IO
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region " Data Methods "
    ''' <summary>
    ''' Returns True after a full write, or when SaveAs handled the save instead. Returns False on
    ''' an empty path, a declined overwrite, a failed SaveAs or any exception.
    ''' </summary>
    Private Function Save_PTY(ByVal FilePath As String, Optional ByVal oldFile As Boolean = False) As Boolean
        Try
            Dim i As Integer
            Dim j As Integer
            Dim k As Short
            ' An empty path stops here before any file is touched, and the cursor is restored
            ' because callers may already have set a wait cursor.
            If FilePath = "" Then
                MsgBox("No file path specified to save to.", MsgBoxStyle.Exclamation, "  No Save Path Specified")
                Me.Cursor = Cursors.Default
                Save_PTY = False
                Exit Function
            End If

            ' If ReplaceExistingFile is already set, the target is deleted with no prompt.
            ' Otherwise a prompt appears only when the file exists, and a new path goes straight
            ' to writing.
            If cmm.ReplaceExistingFile Then
                Kill(FilePath)
            Else
                If File.Exists(FilePath) Then
                    ' The flag is read again after the confirmation. If set, the file is deleted
                    ' and the write continues here. If not, SaveAs takes over and its result
                    ' becomes this function's result, with nothing written by this call.
                    If cmm.ConfirmFileOverwrite(strPanelTypeName, STITLE) Then
                        If cmm.ReplaceExistingFile Then
                            Kill(FilePath)
                        Else
                            If SaveAs() Then
                                Save_PTY = True
                                Exit Function
                            Else
                                Save_PTY = False 'We need to wait for a valid file path
                                Exit Function
                            End If

                        End If

                    Else

                        ' Declining the overwrite clears typeChanged before returning False.
                        typeChanged = False
                        Me.Cursor = Cursors.Default
                        Save_PTY = False
                        Exit Function

                    End If

                End If
            End If
            ' Refresh repaints the form so the wait cursor shows before the synchronous write
            ' starts.
            Me.Cursor = Cursors.WaitCursor
            Me.Refresh()

            'Save the current type.  We have already checked for existence.
            FileClose(1)
            ' Output mode creates the file or truncates an existing one. Channel 1 is closed just
            ' before so the number is free to reopen.
            FileOpen(1, FilePath, OpenMode.Output)
            'PanelBuilder Info
            PrintLine(1, "[PanelBuilder Info]")
            PrintLine(1, "Name=ProjectPanel for  Zalvovex Compose")
            ' The header records where the program and its INI live, plus the selected type name
            ' from cboTypes. The description comes from the base panel cPanel(0).
            PrintLine(1, "Version=" & strVersion)
            PrintLine(1, "Location=" & My.Application.Info.DirectoryPath)
            PrintLine(1, "INI Location=" & strPathINI)
            PrintLine(1, "Panel Type=" & cboTypes.Text)
            PrintLine(1, "Panel Type Description=" & cPanel(0).TypeDescription)

            ' This section exists only when strTag3 is non-empty, so files may or may not contain
            ' it.
            If strTag3 <> "" Then
                PrintLine(1, "")
                PrintLine(1, "[SIF Tag 3]")
                PrintLine(1, "Tag 3=" & strTag3)
            End If

            'PANELS
            PrintLine(1, "")
            PrintLine(1, "[Panels]")
            ' The three heights are copied from the label texts as displayed, not recomputed.
            PrintLine(1, "Base Height=" & lblBaseHeight.Text)
            PrintLine(1, "Total Height=" & lblTotalHeight.Text)
            PrintLine(1, "Total Stack Height=" & lblStackHeight.Text)

            'TOP TRIM
            PrintLine(1, "pTopTrim=" & cPanel(0).TopCap)

            ' Top trim detail is written only when TopCap is not "N", and every key is prefixed 0
            ' for the base panel. For example, group 2 with 3 options writes 0_2_ON_G_Counter=3
            ' and later 0_2_1_trON through 0_2_3_trOL.
            If cPanel(0).TopCap <> "N" Then
                PrintLine(1, 0 & "_trON_Complete=" & cPanel(0).TopTrimOptionComplete.ToString)
                PrintLine(1, 0 & "_trON_Counter=" & cPanel(0).TopTrimON_Counter.ToString)
                PrintLine(1, 0 & "_trGtable_Counter=" & cPanel(0).TopTrim_Gtable_Counter.ToString)
                ' Each group's option count is written before any option lines, giving the bounds
                ' of the nested loop below.
                If cPanel(0).TopTrim_Gtable_Counter > 0 Then
                    For i = 1 To cPanel(0).TopTrim_Gtable_Counter
                        PrintLine(1, 0 & "_" & i & "_trON_G_Counter=" & cPanel(0).TopTrimON_Level(i).ToString)
                    Next
                End If
                PrintLine(1, 0 & "_trPD=" & cPanel(0).TopTrimOption.PD)
                PrintLine(1, 0 & "_trPL=" & cPanel(0).TopTrimOption.PL)
                PrintLine(1, 0 & "_trWT=" & cPanel(0).TopTrimOption.WT)
                PrintLine(1, 0 & "_trPZ=" & cPanel(0).TopTrimOption.PZ)
                PrintLine(1, 0 & "_trIM=" & cPanel(0).TopTrimOption.IM)
                PrintLine(1, 0 & "_trCG=" & cPanel(0).TopTrimOption.CG)
                PrintLine(1, 0 & "_trVO=" & cPanel(0).TopTrimOption.VO)
                If cPanel(0).TopTrim_Gtable_Counter > 0 Then
                    For j = 1 To cPanel(0).TopTrim_Gtable_Counter
                        ' Both indices are 1-based; ONs, ODs, OGs and OLs are read at (group, option).
                        For i = 1 To cPanel(0).TopTrimON_Level(j)
                            PrintLine(1, 0 & "_" & j & "_" & i & "_trON=" & cPanel(0).TopTrimOption.ONs(j, i))
                            PrintLine(1, 0 & "_" & j & "_" & i & "_trOD=" & cPanel(0).TopTrimOption.ODs(j, i))
                            PrintLine(1, 0 & "_" & j & "_" & i & "_trOG=" & cPanel(0).TopTrimOption.OGs(j, i))
                            PrintLine(1, 0 & "_" & j & "_" & i & "_trOL=" & cPanel(0).TopTrimOption.OLs(j, i))
                        Next
                    Next
                End If
            End If
            ' These raceway, power and height keys are written for every type, whatever the top
            ' trim setting.
            PrintLine(1, "pRacewayCover_Inside=" & cPanel(0).pRacewayCover_Inside)
            PrintLine(1, "pRacewayCover_Outside=" & cPanel(0).pRacewayCover_Outside)
            PrintLine(1, "pAcousticalLevel=" & cPanel(0).pAcousticalLevel)
            PrintLine(1, "pRacewayPower=" & cPanel(0).pRacewayPower)
            PrintLine(1, "pRacewayPowerType=" & CStr(cPanel(0).pRacewayPowerType))
            PrintLine(1, "pBeltlinePower=" & cPanel(0).pBeltlinePower)
            PrintLine(1, "pBeltlinePowerType=" & CStr(cPanel(0).pBeltlinePowerType))
            PrintLine(1, "pBeltlineHeight=" & cPanel(0).pBeltlineHeight)
            PrintLine(1, "pStandingHeight=" & cPanel(0).pStandingHeight)
            PrintLine(1, "pBelowWorksurface=" & cPanel(0).pBelowWorksurface)
            ' The three sliding-door keys appear only when the base panel's type is
            ' PT_SlidingDoor.
            If cPanel(0).Type = cHCPanel.PanelTypes.PT_SlidingDoor Then
                PrintLine(1, "pslidingDoorhandright=" & cPanel(0).pSlidingDoorHandRight)
                PrintLine(1, "pSlidingDoorLocking=" & CStr(cPanel(0).pSlidingDoorLocking))
                PrintLine(1, "pSlidingDoorInsert=" & CStr(cPanel(0).pSlidingDoorInsert))
            End If

            ' Slots 0 to 2 are the stacked panels. The _Visible line is always written, but
            ' visibility comes from the Insidepanel controls while the data comes from cPanel.
            For k = 0 To 2
                PrintLine(1, k & "_Visible=" & Insidepanel(k).Visible)
                If Insidepanel(k).Visible Then
                    PrintLine(1, k & "_pHeightSTR=" & cPanel(k).pHeightSTR)
                    PrintLine(1, k & "_pType=" & cPanel(k).Type)
                    ' ToOle turns the Color into an OLE integer so it can be stored as a plain
                    ' number.
                    PrintLine(1, k & "_pColor=" & ColorTranslator.ToOle(cPanel(k).PanelColor))
                    PrintLine(1, k & "_pColor_ACAD=" & cPanel(k).PanelACADColor)
                    PrintLine(1, k & "_pPartNumber=" & cPanel(k).PartNumber)
                    PrintLine(1, k & "_pComplete=" & cPanel(k).Complete)
                    PrintLine(1, k & "_pONCounter=" & cPanel(k).FrameON_Counter)
                    PrintLine(1, k & "_pGtableCounter=" & cPanel(k).GTable_Counter)
                    ' Per-group counts come first here too, keyed k_i_pONGtableCounter.
                    If cPanel(k).GTable_Counter > 0 Then
                        For i = 1 To cPanel(k).GTable_Counter
                            PrintLine(1, k & "_" & i & "_pONGtableCounter=" & cPanel(k).FrameON_Level(i).ToString)
                        Next
                    End If
                    PrintLine(1, k & "_pPD=" & cPanel(k).sifData.PD)
                    PrintLine(1, k & "_pPL=" & cPanel(k).sifData.PL)
                    PrintLine(1, k & "_pWT=" & cPanel(k).sifData.WT)
                    PrintLine(1, k & "_pPZ=" & cPanel(k).sifData.PZ)
                    PrintLine(1, k & "_pIM=" & cPanel(k).sifData.IM)
                    PrintLine(1, k & "_pCG=" & cPanel(k).sifData.CG)
                    PrintLine(1, k & "_pVO=" & cPanel(k).sifData.VO)
                    If cPanel(k).GTable_Counter > 0 Then
                        For i = 1 To cPanel(k).GTable_Counter
                            For j = 1 To cPanel(k).FrameON_Level(i)
                                ' Options with an empty ON are skipped, so a group's count line
                                ' can exceed the option lines that follow it.
                                If cPanel(k).sifData.ONs(i, j) <> "" Then
                                    ' Only the base panel gets this rewrite. Any option whose
                                    ' group is "Panel Type" has its ON overwritten in memory with
                                    ' strPanelTypeName, so both the file and the live data carry
                                    ' the current name.
                                    If k = 0 Then
                                        If cPanel(k).sifData.OGs(i, j) = "Panel Type" Then
                                            cPanel(k).sifData.ONs(i, j) = strPanelTypeName
                                        End If
                                    End If
                                    PrintLine(1, k & "_" & i & "_" & j & "_pON=" & cPanel(k).sifData.ONs(i, j))
                                    PrintLine(1, k & "_" & i & "_" & j & "_pOD=" & cPanel(k).sifData.ODs(i, j))
                                    PrintLine(1, k & "_" & i & "_" & j & "_pOG=" & cPanel(k).sifData.OGs(i, j))
                                    PrintLine(1, k & "_" & i & "_" & j & "_pOL=" & cPanel(k).sifData.OLs(i, j))
                                End If
                            Next
                        Next
                    End If
                End If
            Next

            'TILES
            PrintLine(1, "")
            PrintLine(1, "[Tiles]")
            ' There are 20 tile slots. tPlaced is written for each one, and the rest of the block
            ' only for placed tiles.
            For k = 0 To 19
                PrintLine(1, "Tile_" & k & "_tPlaced=" & cTile(k).Placed)
                If cTile(k).Placed Then
                    With cTile(k)
                        PrintLine(1, "Tile_" & k & "_tStackOnLevel=" & .StackOnLevel)
                        ' Button color and the four set colors are stored as OLE integers. The
                        ' ACAD color is written as held.
                        PrintLine(1, "Tile_" & k & "_tColor=" & ColorTranslator.ToOle(.ButtonColor))
                        PrintLine(1, "Tile_" & k & "_tColor_ACAD=" & .ACADColor)
                        PrintLine(1, "Tile_" & k & "_tHeightSTR=" & .HeightSTR)
                        PrintLine(1, "Tile_" & k & "_tLevel=" & .Level)
                        PrintLine(1, "Tile_" & k & "_tLocationSTR=" & .PanelLocation)
                        PrintLine(1, "Tile_" & k & "_tPartNumber=" & .PartNumber)
                        PrintLine(1, "Tile_" & k & "_tPlace_Left=" & .PlacedLeft)
                        PrintLine(1, "Tile_" & k & "_tPlace_Level=" & .PlacedLevel)
                        PrintLine(1, "Tile_" & k & "_tPlace_LocationSTR=" & .PlacedLocation)
                        PrintLine(1, "Tile_" & k & "_tPlace_Top=" & .PlacedTop)
                        PrintLine(1, "Tile_" & k & "_tPlace_Type=" & .Place_Type)
                        PrintLine(1, "Tile_" & k & "_tType=" & .Type)
                        PrintLine(1, "Tile_" & k & "_tTechnology=" & .Technology)
                        PrintLine(1, "Tile_" & k & "_tPreconfigured=" & .Preconfigured)
                        PrintLine(1, "Tile_" & k & "_SetColor1=" & ColorTranslator.ToOle(.Set1Color))
                        PrintLine(1, "Tile_" & k & "_SetColor2=" & ColorTranslator.ToOle(.Set2Color))
                        PrintLine(1, "Tile_" & k & "_SetColor3=" & ColorTranslator.ToOle(.Set3Color))
                        PrintLine(1, "Tile_" & k & "_SetColor4=" & ColorTranslator.ToOle(.Set4Color))
                        PrintLine(1, "Tile_" & k & "_tPD=" & .sifData.PD)
                        PrintLine(1, "Tile_" & k & "_tPl=" & .sifData.PL)
                        PrintLine(1, "Tile_" & k & "_tWT=" & .sifData.WT)
                        PrintLine(1, "Tile_" & k & "_tPZ=" & .sifData.PZ)
                        PrintLine(1, "Tile_" & k & "_tIM=" & .sifData.IM)
                        PrintLine(1, "Tile_" & k & "_tCG=" & .sifData.CG)
                        PrintLine(1, "Tile_" & k & "_tVO=" & .sifData.VO)
                        PrintLine(1, "Tile_" & k & "_tONCounter=" & .TileON_Counter)
                        PrintLine(1, "Tile_" & k & "_tGtableCounter=" & .GTable_Counter)
                        ' Counts per group are written first, then the options, indexed (group,
                        ' option) as for panels. Empty ON entries are skipped the same way.
                        If .GTable_Counter > 0 Then
                            For i = 1 To .GTable_Counter
                                PrintLine(1, "Tile_" & k & "_" & i & "_tONGtableCounter=" & .TileON_Level(i))
                            Next
                        End If
                        If .GTable_Counter > 0 Then
                            For j = 1 To .GTable_Counter
                                For i = 1 To .TileON_Level(j)
                                    If .sifData.ONs(j, i) <> "" Then
                                        PrintLine(1, "Tile_" & k & "_" & j & "_" & i & "_tON=" & .sifData.ONs(j, i))
                                        PrintLine(1, "Tile_" & k & "_" & j & "_" & i & "_tOD=" & .sifData.ODs(j, i))
                                        PrintLine(1, "Tile_" & k & "_" & j & "_" & i & "_tOG=" & .sifData.OGs(j, i))
                                        PrintLine(1, "Tile_" & k & "_" & j & "_" & i & "_tOL=" & .sifData.OLs(j, i))
                                    End If
                                Next
                            Next
                        End If
                        ' tComplete is the last key of each placed tile, after its options.
                        PrintLine(1, "Tile_" & k & "_tComplete=" & .Complete)
                    End With

                End If
            Next
            PrintLine(1, "")
            PrintLine(1, "[Color]")
            ' The palette holds entries 1 to 10, each as an OLE color number and its text label.
            For k = 1 To 10
                PrintLine(1, "Color_" & k & "_Color=" & ColorTranslator.ToOle(ColorColor(k)))
                PrintLine(1, "Color_" & k & "_Text=" & ColorText(k))
            Next
            ' The channel is closed before the list refresh and status message, so the file is
            ' complete when the UI reports it saved.
            FileClose(1)
            lstTypesList.Refresh()
            Status_Text_Icon("File saved.", Nothing)
            Me.Cursor = Cursors.Default
        Catch Exception As Exception
            ' Any error in the Try shows its message and full details. Channel 1 is closed so the
            ' file is not left open, and False is returned.
            MsgBox(Exception.Message & vbCr & vbCr & Exception.ToString, MsgBoxStyle.Information, "Saving pty File  - Error")
            FileClose(1)
            Me.Cursor = Cursors.Default
            Save_PTY = False
            Exit Function
        End Try

        ' Reached only when the Try block finished without an exception or an early exit.
        Save_PTY = True

    End Function
#End Region


End Class
