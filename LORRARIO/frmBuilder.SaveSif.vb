' Writes one SIF order file per allowed panel width, listing every visible panel, the raceway
' electrical record, any power kits and every placed tile, each with its price and option lines.
' Save_SIF loops over the candidate widths and for each one opens channel 1, writes a header and
' the records, ends with a TL total, and closes the channel. The form-level ListPriceTotal
' collects the PL and OL values of panels and tiles while a file is written and is reset after its
' TL line. cPriceLine is reused for every panel and tile: options are passed in first,
' PriceLineInfo is run next, and getPL is read last. Any exception closes channel 1, shows a
' message and returns False.
Imports DragButton
Imports PBPrint
Imports LORRARIO.frmBuilder
Imports PBComm
Imports PBComm.cComm
Imports System.IO
Imports LORRARIO.mDeclare
Imports LORRARIO.mFunctions
Imports LORRARIO.mSaveFunctions
Imports LORRARIO.mNRC
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Returns True only when every width was handled without an exception; files for widths
    ''' finished before an error stay on disk, and the file in progress may be partly written.
    ''' </summary>
    Private Function Save_SIF(SavePath As String) As Boolean
        ' Holds the T4 tag value, which is the width followed by the type text, such as "24" plus
        ' cboTypes.Text; it stays empty unless bool_Tag4 is set.
        Dim StackOptions_str As String
        Dim SavingFile As String

        ' Declared at method level because the tile loop below ends with Next idx.
        Dim idx As Integer

        Try
            StackOptions_str = ""
            SavingFile = ""

            ' Candidate widths are 18, 24, 30, 36, 42, 48, 54 and 60, so at most seven files are
            ' written, since 54 is always skipped.
            For i = 18 To 60 Step 6
                ' Jumping to nxt skips straight to the next width, so no file is created for this
                ' one.
                If i = 54 Then GoTo nxt
                If WidthOK(i) = False Then GoTo nxt
                If bool_Tag4 Then StackOptions_str = CStr(i) & cboTypes.Text

                ' The file name is the width followed by the type text, so width 30 gives
                ' SavePath\30<type>.sif and an existing file of that name is overwritten by
                ' OpenMode.Output.
                SavingFile = SavePath & "\" & CStr(i) & cboTypes.Text & ".sif"

                'Generate a new sif file
                FileClose(1)
                FileOpen(1, SavingFile, OpenMode.Output)
                PrintLine(1, "ST=ProjectPanel for PREMISE - " & Now())
                Dim j As Integer
                Dim strOptions As String
                Dim OptionCounter As Integer
                ' Only panel slots 0 to 7 are written; j is reused later as the NRC group counter.
                For j = 0 To 7



                    With cPanel(j)
                        ' Or is not short-circuited, so all three tests are evaluated; whatever
                        ' they give, a slot with a hidden part-number panel is never written.
                        If (.Type <> cHWPanel.PanelTypes.PT_None Or .Visible Or Outsidepanel(j).Visible = True) AndAlso pnlPartnumber(j).Visible = True Then
                            PrintLine(1, "PN=" & PartNumber_Full(.PartNumber, CStr(i)))

                            strOptions = .FrameOptions
                            OptionCounter = .FrameON_Counter

                            ' The options must be passed in before PriceLineInfo runs, because
                            ' that call prices the part together with those options.
                            cPriceLine.OptionsPassIntoPriceLineInfo(strOptions, OptionCounter)

                            cPriceLine.PriceLineInfo(FindPartNumber_Full(.PartNumber, CStr(i)), CatalogCode, strOptions, runInsideProjectSpec)

                            ' The price line is stored on the panel so that its PD, PL and option
                            ' arrays can be written below.
                            .panelPriceLine = cPriceLine.getPL

                            ' An empty PL is skipped so that it is not converted and added to the
                            ' file total.
                            If .panelPriceLine.PL <> "" Then ListPriceTotal = ListPriceTotal + cmm.ConvertStrToDbl(.panelPriceLine.PL)

                            PrintLine(1, "PD=" & .panelPriceLine.PD)
                            PrintLine(1, "PL=" & .panelPriceLine.PL)
                            PrintLine(1, "MC=HAN")
                            PrintLine(1, "QT=1")

                            ' T5 depends on the panel type and the two TAG5 flags: with
                            ' bool_TAG5_OnBaseFrame off every type except StackOn writes an empty
                            ' T5; with it on, the colour flag picks a fixed label or colour
                            ' labels, otherwise the type text.
                            If .Type = cHWPanel.PanelTypes.PT_Door Then
                                If bool_TAG5_OnBaseFrame = True Then

                                    If bool_Tag5_IsColor = True Then
                                        PrintLine(1, "T5=DOOR FRM")
                                    Else
                                        PrintLine(1, "T5=" & cboTypes.Text)
                                    End If
                                Else
                                    PrintLine(1, "T5=")
                                End If
                            ElseIf .Type = cHWPanel.PanelTypes.PT_GlassPanel Then

                                If bool_TAG5_OnBaseFrame = True Then

                                    If bool_Tag5_IsColor = True Then
                                        PrintLine(1, "T5=GLZD FRM")
                                    Else
                                        PrintLine(1, "T5=" & cboTypes.Text)
                                    End If
                                Else
                                    PrintLine(1, "T5=")
                                End If
                            ElseIf .Type = cHWPanel.PanelTypes.PT_Monolithic Then

                                If bool_TAG5_OnBaseFrame = True Then

                                    If bool_Tag5_IsColor = True Then
                                        ' A monolithic panel's label joins the colour labels of
                                        ' outside panel 0 and inside panel 0, both looked up with
                                        ' index -1.
                                        PrintLine(1, "T5=" & FindColorLabel(Outsidepanel(0).BackColor, -1) & FindColorLabel(Insidepanel(0).BackColor, -1))
                                    Else
                                        PrintLine(1, "T5=" & cboTypes.Text)
                                    End If
                                Else
                                    PrintLine(1, "T5=")
                                End If
                            ElseIf .Type = cHWPanel.PanelTypes.PT_Canopy Then

                                If bool_TAG5_OnBaseFrame = True Then

                                    If bool_Tag5_IsColor = True Then
                                        PrintLine(1, "T5=Canopy")
                                    Else
                                        PrintLine(1, "T5=" & cboTypes.Text)
                                    End If
                                Else
                                    PrintLine(1, "T5=")
                                End If
                            ElseIf .Type = cHWPanel.PanelTypes.PT_Topper Then

                                If bool_TAG5_OnBaseFrame = True Then
                                    If bool_Tag5_IsColor = True Then
                                        PrintLine(1, "T5=Topper")
                                    Else
                                        PrintLine(1, "T5=" & cboTypes.Text)
                                    End If
                                Else
                                    PrintLine(1, "T5=")
                                End If
                            ' A stack-on panel writes T5 only when it has a crossbar kit or a
                            ' structural crossbar, with the kit taking precedence; otherwise no T5
                            ' line is written.
                            ElseIf .Type = cHWPanel.PanelTypes.PT_StackOn Then
                                If .CrosBarKit_PN = True Then
                                    PrintLine(1, "T5=CROSSBAR")
                                ElseIf .StructuralCrossBar_PN = True Then
                                    PrintLine(1, "T5=S_CROSSBAR")
                                End If
                            ElseIf .Type = cHWPanel.PanelTypes.PT_Super Then

                                If bool_TAG5_OnBaseFrame = True Then
                                    ' A super panel uses colour labels only when kit part numbers
                                    ' are shown; both labels take the button colour of the pad
                                    ' found on the outside of the super base, once for that pad's
                                    ' index and once for its opposite-side index.
                                    If bool_ShowKitPartNumbers Then
                                        If bool_Tag5_IsColor = True Then
                                            PrintLine(1, "T5=" & FindColorLabel(cTile(FindPadOnSupperBase(PBDragButton.PanelLocations.Outside)).ButtonColor,
                                                                          FindPadOnSupperBase(PBDragButton.PanelLocations.Outside)) & FindColorLabel(cTile(FindPadOnSupperBase(PBDragButton.PanelLocations.Outside)).ButtonColor,
                                                                          FindPad_OppositeSide_Idx(FindPadOnSupperBase(PBDragButton.PanelLocations.Outside))))
                                        Else
                                            PrintLine(1, "T5=" & cboTypes.Text)
                                        End If
                                    Else
                                        PrintLine(1, "T5=" & cboTypes.Text)
                                    End If
                                Else
                                    PrintLine(1, "T5=")
                                End If

                            End If

                            PrintLine(1, "T3=" & strsifTag3)
                            PrintLine(1, "T4=" & StackOptions_str)
                            PrintLine(1, "WT=" & .sifData.WT)
                            PrintLine(1, "PZ=" & .sifData.PZ)
                            PrintLine(1, "IM=" & .sifData.IM)
                            PrintLine(1, "CG=" & .sifData.CG)
                            PrintLine(1, "VO=" & .sifData.VO)




                            ' Option arrays are zero-based here, and entries whose ON is blank are
                            ' skipped together with their OD, OG and OL lines.
                            If .panelPriceLine.ON_Count > 0 Then
                                For k = 0 To .panelPriceLine.ON_Count - 1
                                    If .panelPriceLine.ONs(k).Trim <> "" Then
                                        PrintLine(1, "ON=" & .panelPriceLine.ONs(k))
                                        PrintLine(1, "OD=" & .panelPriceLine.ODs(k))
                                        PrintLine(1, "OG=" & .panelPriceLine.OGs(k))
                                        PrintLine(1, "OL=" & .panelPriceLine.OLs(k))
                                        If .panelPriceLine.OLs(k) <> "" Then ListPriceTotal = ListPriceTotal + cmm.ConvertStrToDbl(.panelPriceLine.OLs(k))
                                    End If
                                Next
                            End If

                        End If
                    End With
                Next


                ' The raceway electrical record is taken from panel 0 only, and only for the three
                ' NRC power types when the raceway cover is not NRC_OrdSep.
                With cPanel(0)
                    ' Its PD and PL come from NRCOption rather than cPriceLine, and none of its
                    ' prices are added to ListPriceTotal.
                    If (.Base_PowerType = cHWPanel.PowerTypes.PW_3CirCuitNRC Or .Base_PowerType = cHWPanel.PowerTypes.PW_4Circuit31NRC Or .Base_PowerType = cHWPanel.PowerTypes.PW_4Circuit22NRC) Then
                        If .Base_RacewayCover <> cHWPanel.NoRaceWayCover.NRC_OrdSep Then
                            PrintLine(1, "PN=" & .NRCPartnumber)

                            PrintLine(1, "MC=HAN")
                            PrintLine(1, "QT=1")

                            PrintLine(1, "T5=R/Way ELECT")
                            PrintLine(1, "T3=" & strsifTag3)
                            PrintLine(1, "T4=" & StackOptions_str)
                            PrintLine(1, "PD=" & .NRCOption.PD)
                            PrintLine(1, "PL=" & .NRCOption.PL)
                            PrintLine(1, "WT=" & .NRCOption.WT)
                            PrintLine(1, "PZ=" & .NRCOption.PZ)
                            PrintLine(1, "IM=" & .NRCOption.IM)
                            PrintLine(1, "CG=" & .NRCOption.CG)
                            PrintLine(1, "VO=" & .NRCOption.VO)

                            ' NRC options are indexed from 1 by group and then by level within the
                            ' group, up to NRCON_Level for that group.
                            If .NRCGtable_Counter > 0 Then
                                For j = 1 To .NRCGtable_Counter
                                    For o = 1 To .NRCON_Level(j)

                                        If .NRCOption.ONs(j, o) <> "" Then
                                            ' An option in the "Panel Type" group has its stored
                                            ' ON value replaced with strPanelTypeName before it is
                                            ' written, so the change stays on the panel after
                                            ' saving.
                                            If .NRCOption.OGs(j, o) = "Panel Type" Then .NRCOption.ONs(j, o) = strPanelTypeName
                                            PrintLine(1, "ON=" & .NRCOption.ONs(j, o))
                                            PrintLine(1, "OD=" & .NRCOption.ODs(j, o))
                                            PrintLine(1, "OG=" & .NRCOption.OGs(j, o))
                                            PrintLine(1, "OL=" & .NRCOption.OLs(j, o))

                                        End If
                                    Next
                                Next
                            End If
                        End If
                    End If
                End With

                ' The slat-pad kit (True) and the fabric-pad kit (False) are each written as a
                ' single record whose quantity is the number of placed pads;
                ' PlacedTechnologySlatPad is called again for QT.
                If PlacedTechnologySlatPad() > 0 Then
                    PrintLine(1, "PN=" & PartNumber_PowerKit(CStr(i), True))

                    PrintLine(1, "MC=HAN")

                    PrintLine(1, "QT=" & PlacedTechnologySlatPad())
                    PrintLine(1, "T5=ACCESSORY")

                    PrintLine(1, "T3=" & strsifTag3)
                    PrintLine(1, "T4=" & StackOptions_str)
                    ' SifOption_PowerKit is called after the tag lines while channel 1 is still
                    ' open, and receives the width and the same slat or fabric choice.
                    SifOption_PowerKit(i.ToString, True)

                End If
                If PlacedTechnologyFabricPad() > 0 Then


                    PrintLine(1, "PN=" & PartNumber_PowerKit(CStr(i), False))

                    PrintLine(1, "MC=HAN")

                    PrintLine(1, "QT=" & PlacedTechnologyFabricPad())
                    PrintLine(1, "T5=ACCESSORY")

                    PrintLine(1, "T3=" & strsifTag3)
                    PrintLine(1, "T4=" & StackOptions_str)
                    SifOption_PowerKit(i.ToString, False)

                End If
                ' Tiles 0 to Idx_Tile14 are written in index order; a tile needs to be placed and
                ' to have a non-empty caption.
                For idx = 0 To Idx_Tile14

                    With cTile(idx)


                        If .Placed AndAlso .Caption <> "" Then
                            PrintLine(1, "PN=" & PartNumber_Full(.PartNumber, CStr(i)))

                            strOptions = .TileOptions
                            OptionCounter = .TileON_Counter
                            cPriceLine.OptionsPassIntoPriceLineInfo(strOptions, OptionCounter)

                            cPriceLine.PriceLineInfo(FindPartNumber_Full(.PartNumber, CStr(i)), CatalogCode, strOptions, runInsideProjectSpec)

                            .PriceLine = cPriceLine.getPL

                            If .PriceLine.PL <> "" Then ListPriceTotal = ListPriceTotal + cmm.ConvertStrToDbl(.PriceLine.PL)

                            PrintLine(1, "PD=" & .PriceLine.PD)
                            PrintLine(1, "PL=" & .PriceLine.PL)
                            PrintLine(1, "MC=HAN")
                            PrintLine(1, "QT=1")

                            Dim opSideIdx As Integer
                            ' A value of 100 from FindPad_OppositeSide_Idx is treated as meaning
                            ' the tile has no opposite pad.
                            opSideIdx = FindPad_OppositeSide_Idx(idx)

                            ' The T5 label depends on whether the part-number panel for the tile's
                            ' stack level is shown.
                            If pnlPartnumber(.StackOnLevel).Visible = True Then

                                If bool_Tag5_IsColor = True Then
                                    If opSideIdx <> 100 Then
                                        ' With colour labels on, the opposite pad's label comes
                                        ' first, then the tile's own, both taken from the tile's
                                        ' button colour.
                                        PrintLine(1, "T5=" & FindColorLabel(.ButtonColor, opSideIdx) & FindColorLabel(.ButtonColor, idx))
                                    Else
                                        PrintLine(1, "T5=" & FindColorLabel(.ButtonColor, idx))
                                    End If

                                Else
                                    ' Without colour labels T5 is the type text, the first letter
                                    ' of the location string and the level, so a location starting
                                    ' with "I" at level 2 gives the type followed by "I2"; an
                                    ' empty location string would throw here and end the save.
                                    PrintLine(1, "T5=" & cboTypes.Text & ConvertTileLocation_Str(.PanelLocation).Substring(0, 1) & CInt(.Level))

                                End If
                            Else
                                ' On a hidden stack level, colour mode writes T5 only when there
                                ' is an opposite pad; otherwise the label is "Stack Kit" followed
                                ' by the stack level.
                                If bool_Tag5_IsColor = True Then
                                    If opSideIdx <> 100 Then
                                        PrintLine(1, "T5=" & FindColorLabel(.ButtonColor, opSideIdx) & FindColorLabel(.ButtonColor, idx))
                                    End If
                                Else
                                    PrintLine(1, "T5=Stack Kit " & CInt(.StackOnLevel))
                                End If
                            End If

                            PrintLine(1, "T3=" & strsifTag3)
                            PrintLine(1, "T4=" & StackOptions_str)
                            PrintLine(1, "WT=" & .sifData.WT)
                            PrintLine(1, "PZ=" & .sifData.PZ)

                            PrintLine(1, "IM=" & .sifData.IM)
                            PrintLine(1, "CG=" & .sifData.CG)
                            PrintLine(1, "VO=" & .sifData.VO)


                            If .PriceLine.ON_Count > 0 Then
                                For k = 0 To .PriceLine.ON_Count - 1
                                    If .PriceLine.ONs(k).Trim <> "" Then
                                        PrintLine(1, "ON=" & .PriceLine.ONs(k))
                                        PrintLine(1, "OD=" & .PriceLine.ODs(k))
                                        PrintLine(1, "OG=" & .PriceLine.OGs(k))
                                        PrintLine(1, "OL=" & .PriceLine.OLs(k))
                                        ' OL values of tile options are added to the total, the
                                        ' same as panel options.
                                        If .PriceLine.OLs(k) <> "" Then ListPriceTotal = ListPriceTotal + cmm.ConvertStrToDbl(.PriceLine.OLs(k))
                                    End If
                                Next
                            End If

                        End If
                    End With
                Next idx
                ' TL holds the sum of the PL and OL values of the panels and tiles in this file.
                PrintLine(1, "TL=" & ListPriceTotal.ToString)
                ' The total is reset so that the next width's file starts from zero.
                ListPriceTotal = 0

                ' Closing the channel here is what finishes this width's file before the next
                ' width reuses file number 1.
                FileClose(1)

nxt:        Next i

        Catch ex As Exception
            ' Channel 1 is closed so that a failed save does not leave the file open, and the
            ' caller learns of the failure through the False return.
            FileClose(1)
            MsgBox(ex.Message, MsgBoxStyle.Information, "Saving sif File  - Error")
            Return False
        End Try

        Return True
    End Function

End Class
