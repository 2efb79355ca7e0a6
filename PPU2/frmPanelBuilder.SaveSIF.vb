' Writes one SIF text file per allowed panel width, listing each part on the current panel layout
' as a record of tagged lines. SaveSIFFile tries each width and asks WidthOK, which for non-door
' frames defers to CheckPRC_WidthOk, whether that width can be built. For each accepted width it
' writes frame 0, any raceway cover, frames 1 to 4 and every placed tile to file number 1.
' FindColorLabel supplies colour codes for T5 tags when bool_Tag5_IsColor is set. All four
' functions read the form's shared Outsidepanel, Insidepanel, cPanel and cTile arrays, so the
' layout must be complete before saving.
Option Strict Off
Option Explicit On

Imports PPU2.mDeclare
Imports VB = Microsoft.VisualBasic
Imports PBPrint.PBMainPrint

Partial Public Class frmPanelBuilder
	Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Returns True once every candidate width has been handled, even if no width passed WidthOK
    ''' and no file was written; returns False only from the exception handler or the empty-path
    ''' check.
    ''' </summary>
    Private Function SaveSIFFile(ByVal SavePath As String, ByVal PanelTypeName As String) As Boolean

        Try

            Dim PW As cU2Panel.PanelWidths
            Dim strFileToOpen As String
            Dim strTag4 As String = ""

            ' With the step of 6 and 54 skipped, the candidate widths are 24, 30, 36, 42, 48 and
            ' 60, so at most six files are produced per call.
            For widthInches As Integer = 24 To 60 Step 6
                If widthInches <> 54 Then
                    ' Converts the inch count into the PanelWidths value that WidthOK and the
                    ' part-number lookups expect.
                    PW = mPanelInfo.ConvertWidth_Num_PWType(widthInches)
                    If WidthOK(PW) Then
                        ' When bool_TAG4 is off, strTag4 stays empty and every T4 line is written
                        ' as just "T4="; when on, width 42 gives "42" followed by PanelTypeName.
                        If bool_TAG4 Then strTag4 = widthInches & PanelTypeName
                        ' The file name is the width followed by PanelTypeName, so width 36 is
                        ' saved as SavePath & "\36" & PanelTypeName & ".sif".
                        strFileToOpen = SavePath & "\" & widthInches & PanelTypeName & ".sif"

                        If strFileToOpen = "" Then
                            MsgBox("No file path specified to save to.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "  No Save Path Specified")
                            Return False
                        End If

                        ' Any existing file of the same name is deleted first, so each save starts
                        ' from an empty file.
                        If Dir(strFileToOpen) <> "" Then Kill(strFileToOpen)

                        ' Releases file number 1 if it is still open from the previous width,
                        ' because FileOpen fails on a number that is already in use.
                        FileClose(1)
                        FileOpen(1, strFileToOpen, OpenMode.Output)

                        ' The header line combines STITLE, the width and type name, and the
                        ' current date and time from Now.
                        PrintLine(1, "ST=" & STITLE & " " & widthInches & PanelTypeName & " - " & Now) '<<<<<------- Save Title 2/

                        'Check the first frame for outside panels
                        If Outsidepanel(0).Visible = True Then
                            ' Each part record follows the same tag order: PN, MC, QT, T3, T4 and
                            ' T5, then any option lines. Frame 0's record is written only when its
                            ' outside panel is visible.
                            PrintLine(1, "PN=" & FindPartNumber_Frame(0, PW)) '<<<<<------- Save Info 2/
                            PrintLine(1, "MC=HAW") '<<<<<------- Save Info 2/
                            PrintLine(1, "QT=1") '<<<<<------- Save Info 2/
                            PrintLine(1, "T3=" & strSIFtag3)
                            PrintLine(1, "T4=" & strTag4)
                            ' For Monolithic, Segmented and FullHeight frames in colour mode, T5
                            ' joins the outside and inside colour codes. Every other case writes
                            ' the frame type's enum name.
                            Select Case cPanel(0).pType
                                Case cU2Panel.FrameTypes.Monolithic, cU2Panel.FrameTypes.Segmented, cU2Panel.FrameTypes.FullHeight
                                    If bool_Tag5_IsColor Then
                                        PrintLine(1, "T5=" & FindColorLabel(Outsidepanel(0).BackColor) & FindColorLabel(Insidepanel(0).BackColor))
                                    Else
                                        PrintLine(1, "T5=" & cPanel(0).pType.ToString())
                                    End If
                                Case Else
                                    PrintLine(1, "T5=" & cPanel(0).pType.ToString())
                            End Select
                            ' Option lines are written only when both FrameON_Counter and
                            ' GTable_Counter are positive. Group i supplies FrameON_Level(i)
                            ' entries, and each entry writes one ON, OD, OG and OL line from the
                            ' 1-based sifData arrays.
                            With cPanel(0)
                                If .FrameON_Counter > 0 Then
                                    If .GTable_Counter > 0 Then
                                        For i As Integer = 1 To .GTable_Counter
                                            For j As Integer = 1 To .FrameON_Level(i)
                                                PrintLine(1, "ON=" & .sifData.ONs(i, j))
                                                PrintLine(1, "OD=" & .sifData.ODs(i, j))
                                                PrintLine(1, "OG=" & .sifData.OGs(i, j))
                                                PrintLine(1, "OL=" & .sifData.OLs(i, j))
                                            Next j
                                        Next i
                                    End If
                                End If
                                ' Doors and both add-on frame types never get a raceway cover
                                ' record.
                                If Not .pType = cU2Panel.FrameTypes.Door And Not .pType = cU2Panel.FrameTypes.AddOn_Glazed And Not .pType = cU2Panel.FrameTypes.AddOn_Fabric Then
                                    ''Power and Raceway Cover Tags
                                    If .pPowerOption = cU2Panel.PowerOption.Circuit_6_NRC Then
                                        ' With Circuit_6_NRC, a one-outlet cover writes nothing
                                        ' here, and any other cover writes the PRC record.
                                        If .pPortedRaceWayCover = cU2Panel.PortedRaceWayCover.OneOutletInSide Or .pPortedRaceWayCover = cU2Panel.PortedRaceWayCover.OneOutletOutSide Or .pPortedRaceWayCover = cU2Panel.PortedRaceWayCover.OneOutletTwoSide Then
                                            'do not print these tags
                                        Else
                                            PrintLine(1, "PN=" & FindPartNumber_PRC(widthInches)) '<<<<<------- Save Info 2/
                                            PrintLine(1, "MC=HAW") '<<<<<------- Save Info 2/
                                            PrintLine(1, "QT=1") '<<<<<------- Save Info 2/
                                            PrintLine(1, "T3=" & strSIFtag3)
                                            PrintLine(1, "T4=" & strTag4)
                                            PrintLine(1, "T5=" & cPanel(0).pPortedRaceWayCover.ToString()) '<<<<<------- Save Info 2/
                                        End If
                                    ' These four power options always write the PRC record
                                    ' whatever the cover. Power options not named here, apart from
                                    ' Circuit_6_NRC, write no cover record.
                                    ElseIf .pPowerOption = cU2Panel.PowerOption.Non_power_no_raceway _
                                    Or .pPowerOption = cU2Panel.PowerOption.Circuit_3_NRC _
                                    Or .pPowerOption = cU2Panel.PowerOption.Circuit_4_22_NRC _
                                    Or .pPowerOption = cU2Panel.PowerOption.Circuit_4_31_NRC Then
                                        PrintLine(1, "PN=" & FindPartNumber_PRC(widthInches)) '<<<<<------- Save Info 2/
                                        PrintLine(1, "MC=HAW") '<<<<<------- Save Info 2/
                                        PrintLine(1, "QT=1") '<<<<<------- Save Info 2/
                                        PrintLine(1, "T3=" & strSIFtag3)
                                        PrintLine(1, "T4=" & strTag4)
                                        PrintLine(1, "T5=" & cPanel(0).pPortedRaceWayCover.ToString()) '<<<<<------- Save Info 2/
                                    End If

                                End If
                            End With
                        End If

                        'Check each frame for non-tile panels
                        For ab As Short = 1 To 4        'ab = frame #
                            ' Frames 1 to 4 are checked in order. Each visible one gets PN through
                            ' T4 using its own frame index, but a T5 line is written only for the
                            ' two add-on types below.
                            If Outsidepanel(ab).Visible = True Then
                                PrintLine(1, "PN=" & FindPartNumber_Frame(ab, PW)) '<<<<<------- Save Info 2/
                                PrintLine(1, "MC=HAW") '<<<<<------- Save Info 2/
                                PrintLine(1, "QT=1") '<<<<<------- Save Info 2/
                                PrintLine(1, "T3=" & strSIFtag3) '<<<<<------- Save Info 2/
                                PrintLine(1, "T4=" & strTag4) '<<<<<------- Save Info 2/
                                Select Case cPanel(ab).pType
                                    Case cU2Panel.FrameTypes.AddOn_Fabric
                                        If bool_Tag5_IsColor Then
                                            PrintLine(1, "T5=" & FindColorLabel(Outsidepanel(ab).BackColor) & FindColorLabel(Insidepanel(ab).BackColor)) '<<<<<------- Save Info 2/
                                        Else
                                            PrintLine(1, "T5=" & "F_AddON") '<<<<<------- Save Info 2/
                                        End If
                                    Case cU2Panel.FrameTypes.AddOn_Glazed
                                        PrintLine(1, "T5=" & "G_AddON") '<<<<<------- Save Info 2/
                                        ' The parent line depends on frame 0. A Glazed frame 0
                                        ' makes the glass add-on attach as "(G)"; any other type
                                        ' makes it attach as "(F)".
                                        If cPanel(0).pType <> cU2Panel.FrameTypes.Glazed Then
                                            PrintLine(1, "ON=" & "(" & "F" & ")")       'only the AO fabric panel has an ON, OD setter for the glass panel
                                            PrintLine(1, "OD=" & "ATTACH TO FABRIC PANEL")
                                        Else
                                            PrintLine(1, "ON=" & "(" & "G" & ")")
                                            PrintLine(1, "OD=" & "ATTACH TO GLAZED PANEL")
                                        End If
                                        ' Each glass subtype writes three ON/OD pairs: a parent
                                        ' code, a separator, then the subtype's own code. Clear,
                                        ' Frosted and Bronzed use "(1)" with ",SK-" plexiglas,
                                        ' while the three patterned types use "(2)" with ",SQ-". A
                                        ' subtype not listed writes no pairs.
                                        Select Case cPanel(ab).pGlassAddOnSub
                                            Case cU2Panel.GlassAddOnSubType.Clear
                                                PrintLine(1, "ON=" & "(" & "1" & ")")       'print the parent panel's ON
                                                PrintLine(1, "OD=" & "GLAZE SURFACE 1")
                                                PrintLine(1, "ON=" & "," & "SK-")           'print the non clear portion of the parent
                                                PrintLine(1, "OD=" & "PLEXIGLAS")
                                                PrintLine(1, "ON=" & "01C")                'print the clear portion
                                                PrintLine(1, "OD=" & "CLEAR")
                                            Case cU2Panel.GlassAddOnSubType.Frosted
                                                PrintLine(1, "ON=" & "(" & "1" & ")")       'print the parent panel's ON
                                                PrintLine(1, "OD=" & "GLAZE SURFACE 1")
                                                PrintLine(1, "ON=" & "," & "SK-")           'print the non clear portion of the parent
                                                PrintLine(1, "OD=" & "PLEXIGLAS")
                                                PrintLine(1, "ON=" & "01E")                'print the frosted portion
                                                PrintLine(1, "OD=" & "FROSTED")
                                            Case cU2Panel.GlassAddOnSubType.Bronzed
                                                PrintLine(1, "ON=" & "(" & "1" & ")")       'print the parent panel's ON
                                                PrintLine(1, "OD=" & "GLAZE SURFACE 1")
                                                PrintLine(1, "ON=" & "," & "SK-")           'print the non clear portion of the parent
                                                PrintLine(1, "OD=" & "PLEXIGLAS")
                                                PrintLine(1, "ON=" & "01M")                'print the bronze colored portion
                                                PrintLine(1, "OD=" & "TINTED")
                                            Case cU2Panel.GlassAddOnSubType.EnglishReeded
                                                PrintLine(1, "ON=" & "(" & "2" & ")")       'print the parent panel's ON
                                                PrintLine(1, "OD=" & "PATTERNED SURFACE 1")
                                                PrintLine(1, "ON=" & "," & "SQ-")           'print the non ER portion of the parent
                                                PrintLine(1, "OD=" & "PATTERNED GLASS")
                                                PrintLine(1, "ON=" & "0ER")                'print the ER portion
                                                PrintLine(1, "OD=" & "ENGLISH REEDED")
                                            Case cU2Panel.GlassAddOnSubType.ChecksMix
                                                PrintLine(1, "ON=" & "(" & "2" & ")")       'print the parent panel's ON
                                                PrintLine(1, "OD=" & "PATTERNED SURFACE 1")
                                                PrintLine(1, "ON=" & "," & "SQ-")           'print the non CM portion of the parent
                                                PrintLine(1, "OD=" & "PATTERNED GLASS")
                                                PrintLine(1, "ON=" & "0CM")                'print the CM portion
                                                PrintLine(1, "OD=" & "CHECKS MIX")
                                            Case cU2Panel.GlassAddOnSubType.VerticalMoire
                                                PrintLine(1, "ON=" & "(" & "2" & ")")       'print the parent panel's ON
                                                PrintLine(1, "OD=" & "PATTERNED SURFACE 1")
                                                PrintLine(1, "ON=" & "," & "SQ-")           'print the non VM portion of the parent
                                                PrintLine(1, "OD=" & "PATTERNED GLASS")
                                                PrintLine(1, "ON=" & "0VM")                'print the VM portion
                                                PrintLine(1, "OD=" & "VERTICAL MOIRE")
                                        End Select
                                End Select
                            End If
                        Next ab

                        'Check tiles
                        For ab As Short = 0 To 17       'ab = tile #
                            ' All 18 tile slots, 0 to 17, are scanned. Only tiles with Placed set
                            ' produce output.
                            With cTile(ab)
                                If .Placed = True Then
                                    ' Unlike frames, tile records write T3 and T4 before PN. A
                                    ' placed tile whose location is neither Inside nor Outside
                                    ' gets only these two lines plus its option lines.
                                    PrintLine(1, "T3=" & strSIFtag3) '<<<<<------- Save Info 2/
                                    PrintLine(1, "T4=" & strTag4) '<<<<<------- Save Info 2/
                                    ' In non-colour mode, T5 is PanelTypeName plus "I" or "O" plus
                                    ' the tile level as an integer, so an inside tile at level 2
                                    ' gives PanelTypeName & "I2".
                                    If .PanelLocation = DragButton.PBDragButton.PanelLocations.Inside Then
                                        PrintLine(1, "PN=" & mTileInfo.FindPartNumber_Tile(ab, PW)) '<<<<<------- Save Info 2/
                                        PrintLine(1, "MC=HAW") '<<<<<------- Save Info 2/
                                        PrintLine(1, "QT=1") '<<<<<------- Save Info 2/
                                        If bool_Tag5_IsColor Then
                                            PrintLine(1, "T5=" & FindColorLabel(.ButtonColor)) '<<<<<------- Save Info 2/
                                        Else
                                            PrintLine(1, "T5=" & PanelTypeName & "I" & CInt(.Level)) '<<<<<------- Save Info 2/
                                        End If
                                    ElseIf cTile(ab).PanelLocation = DragButton.PBDragButton.PanelLocations.Outside Then
                                        PrintLine(1, "PN=" & mTileInfo.FindPartNumber_Tile(ab, PW)) '<<<<<------- Save Info 2/
                                        PrintLine(1, "MC=HAW") '<<<<<------- Save Info 2/
                                        PrintLine(1, "QT=1") '<<<<<------- Save Info 2/
                                        If bool_Tag5_IsColor Then
                                            PrintLine(1, "T5=" & FindColorLabel(.ButtonColor)) '<<<<<------- Save Info 2/
                                        Else
                                            PrintLine(1, "T5=" & PanelTypeName & "O" & CInt(.Level)) '<<<<<------- Save Info 2/
                                        End If
                                    End If
                                    ' Tile options use the same nested structure as frame options,
                                    ' with TileON_Level(i) giving the entry count for group i.
                                    If .TileON_Counter > 0 Then
                                        If .GTable_Counter > 0 Then
                                            For i As Integer = 1 To .GTable_Counter
                                                For j As Integer = 1 To .TileON_Level(i)
                                                    PrintLine(1, "ON=" & .sifData.ONs(i, j))
                                                    PrintLine(1, "OD=" & .sifData.ODs(i, j))
                                                    PrintLine(1, "OG=" & .sifData.OGs(i, j))
                                                    PrintLine(1, "OL=" & .sifData.OLs(i, j))
                                                Next j
                                            Next i
                                        End If
                                    End If
                                End If
                            End With
                        Next ab


                    End If
                End If
            Next widthInches

            ' Closes the last width's file; each earlier file was closed by the FileClose at the
            ' start of the next iteration.
            FileClose(1)

            Return True

        Catch ex As Exception
            ' The Err object describes the caught exception, so the message shows its source,
            ' number and description.
            MsgBox(Err.Source & " caused an error while trying to save a SIF file." & vbCr & vbCr & _
                   "  Error Number = " & Err.Number & vbCr & _
                   "  Error Description = " & Err.Description & vbCr & vbCr & _
                   "Click OK to continue.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "  SIF Creation Error")
            ' File number 1 is released so a later save can reopen it. Whatever had been written
            ' to the current file stays on disk.
            FileClose(1)
            Err.Clear()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Compares the colour first with palette entries 1 to 10 and then with the fixed special
    ''' colours; the first match wins. A Select Case on Color uses Color equality, so the control's
    ''' colour must equal the stored entry exactly. An unmatched colour gives "****".
    ''' </summary>
    Private Function FindColorLabel(ByVal TilesColor As System.Drawing.Color) As String
        Select Case TilesColor
            Case mDeclare.ColorColor(1)
                Return mDeclare.ColorText(1)
            Case mDeclare.ColorColor(2)
                Return mDeclare.ColorText(2)
            Case mDeclare.ColorColor(3)
                Return mDeclare.ColorText(3)
            Case mDeclare.ColorColor(4)
                Return mDeclare.ColorText(4)
            Case mDeclare.ColorColor(5)
                Return mDeclare.ColorText(5)
            Case mDeclare.ColorColor(6)
                Return mDeclare.ColorText(6)
            Case mDeclare.ColorColor(7)
                Return mDeclare.ColorText(7)
            Case mDeclare.ColorColor(8)
                Return mDeclare.ColorText(8)
            Case mDeclare.ColorColor(9)
                Return mDeclare.ColorText(9)
            Case mDeclare.ColorColor(10)
                Return mDeclare.ColorText(10)
            ' These special colours are not part of the ten-entry palette and map to fixed codes.
            Case mDeclare.cColor.tileColorNone
                Return "EMTY"
            Case mDeclare.cColor.tileColorSpecial
                Return "SPEC"
            Case mDeclare.cColor.tileColorWhiteboard
                Return "MARKBD"
            Case mDeclare.cColor.panelColorLaminate
                Return "WOOD"
            Case mDeclare.cColor.tileColorGlazed
                Return "TRNS"
            Case mDeclare.cColor.tileColorGrasscloth
                Return "GRAS"
            Case Else
                Return "****"
        End Select
    End Function

    ''' <summary>
    ''' Checks frames 0 to 4 in order. A visible door returns True at once, but only at widths 36 or
    ''' 42; at other widths it leaves the result unchanged. Each visible non-door frame overwrites
    ''' the result with CheckPRC_WidthOk, so the last such frame's answer stands unless a later door
    ''' returns True. With no visible frame the result is the default False.
    ''' </summary>
    Private Function WidthOK(ByVal PanelWidth As cU2Panel.PanelWidths) As Boolean

        For i As Short = 0 To 4
            If Outsidepanel(i).Visible = True Then
                If cPanel(i).pType = cU2Panel.FrameTypes.Door Then
                    If PanelWidth = cU2Panel.PanelWidths.PW_36 Or PanelWidth = cU2Panel.PanelWidths.PW_42 Then
                        Return True
                    End If
                Else        'frame has panel
                    ' CheckPRC_WidthOk reads only cPanel(0), so every non-door frame produces the
                    ' same answer for a given width.
                    WidthOK = CheckPRC_WidthOk(PanelWidth)
                End If
            End If
        Next i

    End Function

    ''' <summary>
    ''' The result depends only on frame 0's power option, frame 0's raceway cover and the width.
    ''' For example, Circuit_3_NRC with OneOutletTwoSide rejects 24, 30 and 36 and accepts 42, 48
    ''' and 60.
    ''' </summary>
    Private Function CheckPRC_WidthOk(ByVal PanelWidth As cU2Panel.PanelWidths) As Boolean

        Select Case cPanel(0).pPowerOption
            Case cU2Panel.PowerOption.Circuit_3_NRC, cU2Panel.PowerOption.Non_power_no_raceway, cU2Panel.PowerOption.Circuit_4_22_NRC, cU2Panel.PowerOption.Circuit_4_31_NRC
                ' One-info covers allow every width, two-info covers exclude 24, and one-outlet
                ' covers exclude 24, 30 and 36. A cover not listed falls through to the default
                ' False.
                Select Case cPanel(0).pPortedRaceWayCover
                    Case cU2Panel.PortedRaceWayCover.OneInfoInSide, cU2Panel.PortedRaceWayCover.OneInfoOutSide, cU2Panel.PortedRaceWayCover.OneInfoTwoSide
                        Return True
                    Case cU2Panel.PortedRaceWayCover.TwoInfoInSide, cU2Panel.PortedRaceWayCover.TwoInfoOutSide, cU2Panel.PortedRaceWayCover.TwoInfoTwoSide
                        If PanelWidth = cU2Panel.PanelWidths.PW_24 Then Return False Else Return True
                    Case cU2Panel.PortedRaceWayCover.OneOutletInSide, cU2Panel.PortedRaceWayCover.OneOutletOutSide, cU2Panel.PortedRaceWayCover.OneOutletTwoSide
                        If PanelWidth = cU2Panel.PanelWidths.PW_24 Or PanelWidth = cU2Panel.PanelWidths.PW_30 Or PanelWidth = cU2Panel.PanelWidths.PW_36 Then Return False Else Return True

                End Select
            ' Circuit_6_NRC accepts only info covers. Any one-outlet or other cover falls out of
            ' the Select and returns the default False.
            Case cU2Panel.PowerOption.Circuit_6_NRC
                Select Case cPanel(0).pPortedRaceWayCover
                    Case cU2Panel.PortedRaceWayCover.OneInfoInSide, cU2Panel.PortedRaceWayCover.OneInfoOutSide, cU2Panel.PortedRaceWayCover.OneInfoTwoSide
                        Return True
                    Case cU2Panel.PortedRaceWayCover.TwoInfoInSide, cU2Panel.PortedRaceWayCover.TwoInfoOutSide, cU2Panel.PortedRaceWayCover.TwoInfoTwoSide
                        If PanelWidth = cU2Panel.PanelWidths.PW_24 Then Return False Else Return True
                End Select
            ' Any power option not named above accepts every width.
            Case Else
                Return True
        End Select


    End Function

End Class
