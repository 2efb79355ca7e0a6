' Writes the panel type being edited in this form to a text file as INI-style sections:
' [PanelBuilder Info], an optional [Sif Tag 3], [Tiles], [Frames] and [Color], each made of
' key=value lines. It uses the legacy Visual Basic file-number I/O functions. The data comes from
' form-level state: the cTile and cPanel arrays, the Outsidepanel and Insidepanel controls, and
' the ColorColor and ColorText arrays. Before anything is written, the cmm overwrite settings
' decide whether an existing file is deleted, the save is handed to SaveAs, or the save is
' abandoned.
Option Strict Off
Option Explicit On

Imports System
Imports Microsoft.VisualBasic.FileSystem
Imports System.IO.File
Imports System.math
Imports C1.Win.C1Command
Imports PBComm.cComm
Imports Microsoft.Win32
Imports PBPrint.PBprinter
Imports PPU2.frmUpgrade
Imports System.Drawing.Printing


Partial Public Class frmPanelBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when the file was written or when SaveAs reports success. Returns False when
    ''' the path is empty, the overwrite is declined, SaveAs fails, or an exception is caught.
    ''' </summary>
    Private Function SavePTYFile(SavePath As String, Optional oldFile As Boolean = False) As Boolean
        'Purpose:   Save the current PTY file
        '           to disk drive SavePath
        'Arguments:     SavePath = The location to save the file.
        '               oldFile = if we're importing or converting an old file
        Dim intFileNumber As Integer
        Try


            Dim i As Integer
            Dim j As Integer
            Dim k As Integer


            ' The file number is taken before any check, so the Catch block can close it whatever
            ' step fails.
            intFileNumber = FreeFile()

            ' An empty path is rejected before any file is touched, and the cursor is reset here.
            If SavePath = "" Then
                MsgBox("No file path specified to save to.", MsgBoxStyle.Exclamation, "  No Save Path Specified")
                Me.Cursor = Cursors.Default
                Return False
            End If

            ' When cmm.ReplaceExistingFile is already set, the target is deleted without
            ' prompting. Otherwise the user is asked only if the file exists.
            If cmm.ReplaceExistingFile = True Then
                Kill(SavePath)
            ElseIf System.IO.File.Exists(SavePath) Then
                ' The confirmation result, together with ReplaceExistingFile read after it, picks
                ' the path. Replace deletes the file and continues writing below. Otherwise SaveAs
                ' runs, and its result is returned at once, so nothing is written to SavePath.
                If cmm.ConfirmFileOverwrite(strPanelTypeName, STITLE) = True Then
                    'replace the existing file with the same name
                    If cmm.ReplaceExistingFile = True Then
                        Kill(SavePath)
                    ElseIf SaveAs() = True Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    ' On refusal, typeChanged is cleared and the cursor restored before returning
                    ' without saving.
                    typeChanged = False
                    Me.Cursor = Cursors.Default
                    Return False ' Do Not Save
                End If
            End If
            ' Releases the number in case it is still open, so the following FileOpen can use it.
            FileClose(intFileNumber)
            ' Output mode creates the file or truncates it, so every key below is written fresh.
            FileOpen(intFileNumber, SavePath, OpenMode.Output)
            PrintLine(intFileNumber, "[PanelBuilder Info]")
            ' The header identifies the project, version, location and type name; the type
            ' description always comes from cPanel(0).
            PrintLine(intFileNumber, "Project_Name=ProjectPanelU2 - " & strTheProjectName)
            PrintLine(intFileNumber, "Version=" & strVersion)
            PrintLine(intFileNumber, "Project_Location=" & strTheProjectPath)
            PrintLine(intFileNumber, "PanelType=" & strPanelTypeName)
            PrintLine(intFileNumber, "Panel Type Description=" & cPanel(0).TypeDescription)
            ' This comparison is true for any non-empty tag, so the section appears only when a
            ' tag is set.
            If strSIFtag3 > "" Then
                PrintLine(intFileNumber, "")
                PrintLine(intFileNumber, "[Sif Tag 3]")
                PrintLine(intFileNumber, "Tag_3=" & strSIFtag3)
            End If
            PrintLine(intFileNumber, "")
            PrintLine(intFileNumber, "[Tiles]")
            Dim tile As U2PAD
            ' There are 18 tile slots, numbered 0 to 17. Every slot writes its ButtonPlaced key;
            ' the remaining keys are written only for placed tiles.
            For j = 0 To 17
                PrintLine(intFileNumber, "Tile_" & CStr(j) & "_ButtonPlaced=" & cTile(j).Placed)
                tile = cTile(j)
                If tile.Placed Then
                    PrintLine(intFileNumber, "Tile_" & CStr(j) & "_TileType=" & CStr(cTile(j).Type))
                    PrintLine(intFileNumber, "Tile_" & CStr(j) & "_TileHeight=" & ConvertPanelHeight_Str(cTile(j).TileHeight))
                    PrintLine(intFileNumber, "Tile_" & CStr(j) & "_tColor_ACAD=" & cTile(j).ACADColor)
                    ' Colors are stored as OLE integers (red + green*256 + blue*65536), so pure
                    ' red is saved as 255.
                    PrintLine(intFileNumber, "Tile_" & CStr(j) & "_ButtonColor=" & ColorTranslator.ToOle(cTile(j).ButtonColor))
                    PrintLine(intFileNumber, "Tile_" & CStr(j) & "_TileLevel=" & CStr(cTile(j).Level))
                    PrintLine(intFileNumber, "Tile_" & CStr(j) & "_PanelSide=" & CStr(cTile(j).PanelLocation))
                    PrintLine(intFileNumber, "Tile_" & CStr(j) & "_tPartNumber=" & cTile(j).PartNumber)
                    PrintLine(intFileNumber, "Tile_" & CStr(j) & "_TileBottom=" & tile.TileBottom)
                    ' The marker tray key exists only for upper markerboard tiles, so a reader
                    ' must treat it as optional.
                    If cTile(j).Type = U2PAD.TileTypes.Markerboard_Upper Then _
                        PrintLine(intFileNumber, "Tile_" & CStr(j) & "_MarkerTray=" & cTile(j).MarkerBoard_Tray)
                    PrintLine(intFileNumber, "Tile_" & CStr(j) & "_tONCounter=" & tile.TileON_Counter)
                    PrintLine(intFileNumber, "Tile_" & CStr(j) & "_tGtableCounter=" & tile.GTable_Counter)
                    ' GTable_Counter is the number of groups, counted from 1. TileON_Level(k) is
                    ' how many entries group k holds, and it also bounds the nested loop below.
                    If tile.GTable_Counter > 0 Then
                        For k = 1 To tile.GTable_Counter
                            PrintLine(intFileNumber, "Tile_" & CStr(j) & "_" & CStr(k) & "_tONGtableCounter=" & tile.TileON_Level(k))
                        Next
                    End If
                    PrintLine(intFileNumber, "Tile_" & CStr(j) & "_pPD=" & tile.sifData.PD)
                    PrintLine(intFileNumber, "Tile_" & CStr(j) & "_pPL=" & tile.sifData.PL)
                    PrintLine(intFileNumber, "Tile_" & CStr(j) & "_pWT=" & tile.sifData.WT)
                    PrintLine(intFileNumber, "Tile_" & CStr(j) & "_pPZ=" & tile.sifData.PZ)
                    PrintLine(intFileNumber, "Tile_" & CStr(j) & "_pIM=" & tile.sifData.IM)
                    PrintLine(intFileNumber, "Tile_" & CStr(j) & "_pCG=" & tile.sifData.CG)
                    PrintLine(intFileNumber, "Tile_" & CStr(j) & "_pVO=" & tile.sifData.VO)

                    ' Each non-empty entry writes four keys named Tile_j_k_i_. Example: with
                    ' GTable_Counter=2, TileON_Level(1)=3 and TileON_Level(2)=1, tile 5 can write
                    ' up to four entries, the last keyed Tile_5_2_1_tON. Entries whose ON text is
                    ' empty are skipped, so the indices in the file can have gaps.
                    If tile.GTable_Counter > 0 Then
                        For k = 1 To tile.GTable_Counter
                            For i = 1 To tile.TileON_Level(k)
                                If tile.sifData.ONs(k, i) <> "" Then
                                    PrintLine(intFileNumber, "Tile_" & CStr(j) & "_" & CStr(k) & "_" & CStr(i) & "_tON=" & tile.sifData.ONs(k, i))
                                    PrintLine(intFileNumber, "Tile_" & CStr(j) & "_" & CStr(k) & "_" & CStr(i) & "_tOD=" & tile.sifData.ODs(k, i))
                                    PrintLine(intFileNumber, "Tile_" & CStr(j) & "_" & CStr(k) & "_" & CStr(i) & "_tOG=" & tile.sifData.OGs(k, i))
                                    PrintLine(intFileNumber, "Tile_" & CStr(j) & "_" & CStr(k) & "_" & CStr(i) & "_tOL=" & tile.sifData.OLs(k, i))
                                End If
                            Next
                        Next
                    End If
                    ' The completion flag is written last for each placed tile.
                    PrintLine(intFileNumber, "Tile_" & CStr(j) & "_tComplete=" & tile.Complete)
                End If
                ' Only the local variable is cleared; cTile(j) keeps its data.
                tile = Nothing
            Next

            PrintLine(intFileNumber, "")
            PrintLine(intFileNumber, "[Frames]")
            ' There are five frames, numbered 0 to 4. A frame counts as present when its
            ' Outsidepanel control is visible, and hidden frames write only their Visible key.
            For j = 0 To 4
                PrintLine(intFileNumber, "Frame_" & CStr(j) & "_Visible=" & CStr(Outsidepanel(j).Visible))

                If Outsidepanel(j).Visible = True Then
                    PrintLine(intFileNumber, "Frame_" & CStr(j) & "_Type=" & CStr(cPanel(j).pType))
                    PrintLine(intFileNumber, "Frame_" & CStr(j) & "_PanelHeight=" & ConvertPanelHeight_Str(cPanel(j).pPanelHeight))
                    PrintLine(intFileNumber, "Frame_" & CStr(j) & "_OutColor=" & ColorTranslator.ToOle(Outsidepanel(j).BackColor))
                    PrintLine(intFileNumber, "Frame_" & CStr(j) & "_InColor=" & ColorTranslator.ToOle(Insidepanel(j).BackColor))

                    ' AddOnTop, NumberOfAddon, Power, PortedRacewayCover and PanelTotalHeight are
                    ' read from cPanel(0), so each visible frame repeats frame 0's values under
                    ' its own keys.
                    PrintLine(intFileNumber, "Frame_" & CStr(j) & "_AddOnTop=" & CStr(cPanel(0).StackOnTop))
                    PrintLine(intFileNumber, "Frame_" & CStr(j) & "_NumberOfAddon=" & CStr(cPanel(0).StackOnCount))
                    PrintLine(intFileNumber, "Frame_" & CStr(j) & "_Power=" & CStr(cPanel(0).pPowerOption))
                    PrintLine(intFileNumber, "Frame_" & CStr(j) & "_PortedRacewayCover=" & CStr(cPanel(0).pPortedRaceWayCover))
                    PrintLine(intFileNumber, "Frame_" & CStr(j) & "_PanelTotalHeight=" & cPanel(0).pPanelTotalHeight)
                    'Save the Glass Color (cPanel().pGlassAddOnSub) flag passed to the I/O Sif Tag3 for each panel
                    PrintLine(intFileNumber, "Frame_" & CStr(j) & "_GlassColor=" & CStr(cPanel(j).pGlassAddOnSub))
                    PrintLine(intFileNumber, "Frame_" & CStr(j) & "_TopCap=" & cPanel(j).TopCap)
                    PrintLine(intFileNumber, "Frame_" & CStr(j) & "_pComplete=" & cPanel(j).Complete)
                    ' The counters follow the same group and entry scheme as the tiles, using
                    ' FrameON_Level in place of TileON_Level.
                    PrintLine(intFileNumber, "Frame_" & CStr(j) & "_pONCounter=" & cPanel(j).FrameON_Counter)
                    PrintLine(intFileNumber, "Frame_" & CStr(j) & "_pGtableCounter=" & cPanel(j).GTable_Counter)
                    If cPanel(j).GTable_Counter > 0 Then
                        For i = 1 To cPanel(j).GTable_Counter
                            PrintLine(intFileNumber, "Frame_" & CStr(j) & "_" & CStr(i) & "_pONGtableCounter=" & cPanel(j).FrameON_Level(i).ToString)
                        Next
                    End If

                    PrintLine(intFileNumber, "Frame_" & CStr(j) & "_pPD=" & cPanel(j).sifData.PD)
                    PrintLine(intFileNumber, "Frame_" & CStr(j) & "_pPL=" & cPanel(j).sifData.PL)
                    PrintLine(intFileNumber, "Frame_" & CStr(j) & "_pWT=" & cPanel(j).sifData.WT)
                    PrintLine(intFileNumber, "Frame_" & CStr(j) & "_pPZ=" & cPanel(j).sifData.PZ)
                    PrintLine(intFileNumber, "Frame_" & CStr(j) & "_pIM=" & cPanel(j).sifData.IM)
                    PrintLine(intFileNumber, "Frame_" & CStr(j) & "_pCG=" & cPanel(j).sifData.CG)
                    PrintLine(intFileNumber, "Frame_" & CStr(j) & "_pVO=" & cPanel(j).sifData.VO)

                    If cPanel(j).GTable_Counter > 0 Then
                        For k = 1 To cPanel(j).GTable_Counter
                            For i = 1 To cPanel(j).FrameON_Level(k)
                                If cPanel(j).sifData.ONs(k, i) <> "" Then
                                    ' For frame 0 only, an entry whose group text is "Panel Type"
                                    ' has its ON value replaced with the current type name. This
                                    ' changes the in-memory data as well as the file.
                                    If j = 0 Then
                                        If cPanel(j).sifData.OGs(k, i) = "Panel Type" Then cPanel(j).sifData.ONs(k, i) = strPanelTypeName
                                    End If
                                    ' As with tiles, entries with empty ON text are skipped, and
                                    ' four keys named Frame_j_k_i_ are written for each remaining
                                    ' entry.
                                    PrintLine(intFileNumber, "Frame_" & CStr(j) & "_" & CStr(k) & "_" & CStr(i) & "_pON=" & cPanel(j).sifData.ONs(k, i))
                                    PrintLine(intFileNumber, "Frame_" & CStr(j) & "_" & CStr(k) & "_" & CStr(i) & "_pOD=" & cPanel(j).sifData.ODs(k, i))
                                    PrintLine(intFileNumber, "Frame_" & CStr(j) & "_" & CStr(k) & "_" & CStr(i) & "_pOG=" & cPanel(j).sifData.OGs(k, i))
                                    PrintLine(intFileNumber, "Frame_" & CStr(j) & "_" & CStr(k) & "_" & CStr(i) & "_pOL=" & cPanel(j).sifData.OLs(k, i))
                                End If

                            Next

                        Next
                    End If
                End If
            Next

            PrintLine(intFileNumber, "")
            PrintLine(intFileNumber, "[Color]")

            'Write the custom colors to the file
            For j = 1 To 10
                ' Ten custom colors, numbered 1 to 10, are saved as an OLE color value followed by
                ' their label text.
                PrintLine(intFileNumber, "Color_" & CStr(j) & "_Color=" & ColorTranslator.ToOle(ColorColor(j)))

                PrintLine(intFileNumber, "Color_" & CStr(j) & "_Text=" & ColorText(j))
            Next

            ' The types list is repainted before the file is closed.
            lstTypeslist.Refresh()

            'Close the file
            FileClose(intFileNumber)

            ' This is reached only after every section is written and the file is closed.
            Return True


        Catch ex As Exception

            ' In a Catch block the Err object reflects the caught exception, so its source, number
            ' and description describe the failure.
            MsgBox(Err.Source & " caused an error while trying to save panel type." & vbCr _
                & vbCr & "  Error Number = " & CStr(Err.Number) _
                & vbCr & "  Error Description = " & Err.Description _
                & vbCr & vbCr & "Click OK to abort the save routine and continue.", MsgBoxStyle.Critical, "  Save Error")

            ' FreeFile returns 1 or more, so zero means no number was assigned and there is
            ' nothing to close.
            If intFileNumber > 0 Then FileClose(intFileNumber)
            ' Clearing Err keeps this failure from being seen by later code that checks Err.
            Err.Clear()
            Return False
        End Try

    End Function
End Class
