Imports LORRARIO.HWPAD
Imports System.Math
Imports System.IO
Imports System.Drawing.Printing
Imports PBPrint
Imports System.Drawing
Imports System.Windows.Forms

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region "Read the Part Number File"
    ''' <summary>
    ''' Returns the part number for tile Index and, as a side effect, sets cTile(Index).PanelInKit.
    ''' Callers that read the flag get the value from the last call. None, Open_PT_Back and both
    ''' Glazed_Back types return an empty string.
    ''' </summary>
    Private Function FindPartNumber_Pad(ByVal Index As Integer) As String
        ' With this in force, a statement that raises a run-time error is skipped and execution
        ' carries on at the next one instead of leaving the function.
        On Error Resume Next
        ' NoCrossbar ends up True in two cases only: no facing tile was found, or the facing tile
        ' is Wood_Sets. Most Cases read it together with bool_ShowKitPartNumbers to choose between
        ' the single number and the kit lookup. The kit lookup reads cTile(Index_Op), so it relies
        ' on NoCrossbar being False only when a real facing tile exists.
        Dim NoCrossbar As Boolean
        ' Every listed Case assigns this. A tile type with no matching Case leaves it unassigned
        ' and leaves PanelInKit as it was.
        Dim PartNumber As String
        Dim TileHeight As String
        ' This holds what FindPad_OppositeSide_Idx returns for tile Index, or 100. Each later read
        ' of cTile(Index_Op) is guarded against 100, either by a direct test or because its branch
        ' needs NoCrossbar to be False.
        Dim Index_Op As Integer
        ' Only Perforated, Translucent and Scrim read this, and only on their kit side, where a
        ' facing tile is sure to exist. So the default of False never sets the letter order for a
        ' lone tile.
        Dim PanelOnRight As Boolean
        Dim PartNumberCover As String

        ' The height is kept as text. The branches compare it to the strings "24" and "32", and
        ' any other height takes the "NT" forms with a "-NN" or "-NNN" suffix.
        TileHeight = ConvertTileHeight_TH_STR(cTile(Index).TileHeight)
        ' The same cover code follows the height in every number, so a 32-inch Acoustic single is
        ' "NJA-32xx".
        PartNumberCover = "xx"
        ' The value 100 is handled as no facing tile. NoCrossbar is then set and PanelOnRight
        ' keeps its default of False.
        Index_Op = FindPad_OppositeSide_Idx(Index)
        If Index_Op <> 100 Then
            ' PanelOnRight is the facing tile's hand. Perforated, Translucent and Scrim use it to
            ' choose which letter leads in a kit number.
            If cTile(Index_Op).PanelLocation = DragButton.PBDragButton.PanelLocations.Outside Then PanelOnRight = True Else PanelOnRight = False
            ' A facing tile exists, so the kit branches may read its type, level and letter.
            NoCrossbar = False
        Else
            ' With no facing tile, each type that tests NoCrossbar takes its single number. The
            ' exceptions are 24-inch Fabric, Wood and Open_PT tiles, whose tests also require a
            ' height other than 24.
            NoCrossbar = True
        End If

        ' A facing Wood_Sets tile counts as no crossbar too, so every Case that tests NoCrossbar
        ' falls back to its single number. Wood handles a facing Wood_Sets before it reaches that
        ' test.
        If Index_Op <> 100 Then If cTile(Index_Op).Type = TileTypes.Wood_Sets Then NoCrossbar = True

        ' Each Case sets PanelInKit together with the number. A kit number carries both letters
        ' and, off 24 and 32 inches, the "-NNN" suffix. A single has "-NN" or no suffix.
        Select Case cTile(Index).Type
            ' An empty tile gets an empty number and never joins a kit, whatever faces it.
            Case TileTypes.None_PT
                PartNumber = ""
                cTile(Index).PanelInKit = False
            ' A Monolithic_Removable tile ignores both the facing tile and the kit setting. It is
            ' always the single "NJF-" form with no suffix at any height, for example "NJF-24xx".
            ' Several other types fall back to their own single number when a Monolithic_Removable
            ' faces them.
            Case TileTypes.Monolithic_Removable
                PartNumber = "NJF-" & TileHeight & PartNumberCover
                cTile(Index).PanelInKit = False
            ' Acoustic first checks a short list of facing tiles that force a single number. It
            ' then applies the usual order: kits hidden or no crossbar, then facing power or
            ' letter "C", then a structural crossbar on the facing tile's level, and last the
            ' letter pairing.
            Case TileTypes.Acoustic
                ' These early Returns run before the kit setting is looked at. A pair matched here
                ' always gets a single number, whether kits are shown or not.
                If Index_Op <> 100 Then
                    ' A facing 32-inch Markerboard gives the NTA form with "-NN" for any height of
                    ' this tile, even 32.
                    If cTile(Index_Op).Type = TileTypes.Markerboard And cTile(Index_Op).TileHeight = TileHeights.height_32in Then
                        PartNumber = "NTA-" & TileHeight & PartNumberCover & "-NN"
                        cTile(Index).PanelInKit = False
                        ' PanelInKit is set before each early Return, so the flag matches the
                        ' number returned even though the shared Return at the end is skipped.
                        Return PartNumber
                    ElseIf cTile(Index_Op).Type = TileTypes.Perforated And cTile(Index_Op).TileHeight = TileHeights.height_32in Then
                        ' With a facing 32-inch Perforated tile, only a 32-inch Acoustic tile
                        ' stops here. Any other height falls through to the general tests below,
                        ' so a 24-inch Acoustic tile can still form a kit with it.
                        If TileHeight = "32" Then
                            PartNumber = "NJA-" & TileHeight & PartNumberCover
                            cTile(Index).PanelInKit = False
                            Return PartNumber
                        End If
                    ElseIf cTile(Index_Op).Type = TileTypes.Translucent And cTile(Index_Op).TileHeight = TileHeights.height_32in Then
                        If TileHeight = "32" Then
                            PartNumber = "NJA-" & TileHeight & PartNumberCover
                            cTile(Index).PanelInKit = False
                            Return PartNumber
                        End If
                    ElseIf (cTile(Index_Op).Type = TileTypes.Off_Mdl_Acoustic Or cTile(Index_Op).Type = TileTypes.Off_Mdl_Fabric Or cTile(Index_Op).Type = TileTypes.Off_Mdl_Painted Or cTile(Index_Op).Type = TileTypes.Off_Mdl_Perforated Or cTile(Index_Op).Type = TileTypes.Off_Mdl_Translucent Or cTile(Index_Op).Type = TileTypes.Off_Mdl_Wood) And cTile(Index_Op).TileHeight = TileHeights.height_32in Then
                        If TileHeight = "32" Then
                            PartNumber = "NJA-" & TileHeight & PartNumberCover
                            cTile(Index).PanelInKit = False
                            Return PartNumber
                        End If
                    ElseIf cTile(Index_Op).Type = TileTypes.Monolithic_Removable Then
                        If TileHeight = "32" Then
                            PartNumber = "NJA-" & TileHeight & PartNumberCover
                            cTile(Index).PanelInKit = False
                            Return PartNumber
                        End If
                    End If
                End If
                ' Not binds tighter than Or, so this reads (kits hidden) Or NoCrossbar. The Else
                ' side is reached only when NoCrossbar is False, so Index_Op there is never 100
                ' and cTile(Index_Op) is a real facing tile.
                If Not bool_ShowKitPartNumbers Or NoCrossbar Then
                    ' Outside the kit path, only 32 inches drops the suffix. A 32-inch tile is
                    ' "NJA-32xx", while a 24-inch one is "NTA-24xx-NN". Acoustic has no separate
                    ' 24-inch "NN" form.
                    If TileHeight = "32" Then
                        PartNumber = "NJA-" & TileHeight & PartNumberCover
                    Else
                        PartNumber = "NTA-" & TileHeight & PartNumberCover & "-NN"
                    End If
                    cTile(Index).PanelInKit = False
                Else
                    ' The checks below read OppositeSide_Power and PadOppositeIndex_Type right
                    ' after this call for the facing tile. Keep the call ahead of them, or they
                    ' would hold values left from an earlier tile.
                    FindOppositeIndexLetter(Index_Op)
                    ' A facing tile with power, or with letter "C", always gives the single
                    ' number.
                    If OppositeSide_Power Or PadOppositeIndex_Type = "C" Then
                        If TileHeight = "32" Then
                            PartNumber = "NJA-" & TileHeight & PartNumberCover
                        Else
                            PartNumber = "NTA-" & TileHeight & PartNumberCover & "-NN"
                        End If
                        cTile(Index).PanelInKit = False
                    ElseIf StructuralCrossbar(cTile(Index_Op).Level) Then
                        ' On a structural-crossbar level, a facing Slat or Fabric_Hard gives the
                        ' single "-NN" number.
                        If cTile(Index_Op).Type = TileTypes.Slat Or cTile(Index_Op).Type = TileTypes.Fabric_Hard Then
                            PartNumber = "NTA-" & TileHeight & PartNumberCover & "-NN"
                            cTile(Index).PanelInKit = False
                        ElseIf TileHeight = "32" Then
                            PartNumber = "NJA-" & TileHeight & PartNumberCover
                            cTile(Index).PanelInKit = False
                        Else
                            PartNumber = "NTA-" & TileHeight & PartNumberCover & "-NN"
                            cTile(Index).PanelInKit = False
                        End If
                    ElseIf TileHeight = "32" Then
                        If cTile(Index_Op).Type = TileTypes.Monolithic_Removable Then
                            PartNumber = "NJA-" & TileHeight & PartNumberCover
                            cTile(Index).PanelInKit = False  '.12.14
                        Else
                            ' Acoustic's letter always leads, with no ordering test: facing "F" at
                            ' 32 inches gives "NJAF-32xx".
                            PartNumber = "NJA" & PadOppositeIndex_Type & "-" & TileHeight & PartNumberCover
                            cTile(Index).PanelInKit = True
                        End If
                    Else
                        ' Off 32 inches, a facing Fabric_Hard or Monolithic_Removable drops back
                        ' to the single "-NN" form instead of pairing.
                        If cTile(Index_Op).Type = TileTypes.Fabric_Hard Or cTile(Index_Op).Type = TileTypes.Monolithic_Removable Then '.12.00
                            PartNumber = "NTA-" & TileHeight & PartNumberCover & "-NN"
                            cTile(Index).PanelInKit = False '.12.14
                        Else
                            ' Off 32 inches the kit form adds "-NNN", for example "NTAF-" plus
                            ' height plus "xx-NNN".
                            PartNumber = "NTA" & PadOppositeIndex_Type & "-" & TileHeight & PartNumberCover & "-NNN"
                            cTile(Index).PanelInKit = True
                        End If
                    End If
                End If
            ' Fabric follows Acoustic's early-return list with "F" letters. It adds the 24-inch
            ' "NN" forms, and it orders a kit's two letters by character code instead of always
            ' leading with its own.
            Case TileTypes.Fabric
                If Index_Op <> 100 Then
                    If cTile(Index_Op).Type = TileTypes.Markerboard And cTile(Index_Op).TileHeight = TileHeights.height_32in Then
                        PartNumber = "NTF-" & TileHeight & PartNumberCover & "-NN"
                        cTile(Index).PanelInKit = False
                        Return PartNumber
                    ElseIf cTile(Index_Op).Type = TileTypes.Perforated And cTile(Index_Op).TileHeight = TileHeights.height_32in Then
                        If TileHeight = "32" Then
                            PartNumber = "NJF-" & TileHeight & PartNumberCover
                            cTile(Index).PanelInKit = False
                            Return PartNumber
                        End If
                    ElseIf cTile(Index_Op).Type = TileTypes.Translucent And cTile(Index_Op).TileHeight = TileHeights.height_32in Then
                        If TileHeight = "32" Then
                            PartNumber = "NJF-" & TileHeight & PartNumberCover
                            cTile(Index).PanelInKit = False
                            Return PartNumber
                        End If
                    ElseIf (cTile(Index_Op).Type = TileTypes.Off_Mdl_Acoustic Or cTile(Index_Op).Type = TileTypes.Off_Mdl_Fabric Or cTile(Index_Op).Type = TileTypes.Off_Mdl_Painted Or cTile(Index_Op).Type = TileTypes.Off_Mdl_Perforated Or cTile(Index_Op).Type = TileTypes.Off_Mdl_Translucent Or cTile(Index_Op).Type = TileTypes.Off_Mdl_Wood) And cTile(Index_Op).TileHeight = TileHeights.height_32in Then
                        If TileHeight = "32" Then
                            PartNumber = "NJF-" & TileHeight & PartNumberCover
                            cTile(Index).PanelInKit = False
                            Return PartNumber
                        End If
                    ElseIf cTile(Index_Op).Type = TileTypes.Monolithic_Removable Then
                        If TileHeight = "32" Then
                            PartNumber = "NJF-" & TileHeight & PartNumberCover
                            cTile(Index).PanelInKit = False
                            Return PartNumber
                        End If
                    End If
                End If
                ' The And TileHeight <> "24" clause sends every 24-inch tile to the Else side,
                ' even with kits hidden or no crossbar. The "NN" 24-inch forms are only built
                ' there.
                If (Not bool_ShowKitPartNumbers Or NoCrossbar) And TileHeight <> "24" Then
                    ' Both forms here are for heights other than 24, because the condition
                    ' excludes 24. At 32 the number is "NJF-32xx"; any other height gives "NTF-"
                    ' plus height plus "xx-NN".
                    If TileHeight = "32" Then
                        PartNumber = "NJF-" & TileHeight & PartNumberCover
                    Else
                        PartNumber = "NTF-" & TileHeight & PartNumberCover & "-NN"
                    End If
                    cTile(Index).PanelInKit = False
                Else
                    ' This Else is reached with Index_Op = 100 when a lone 24-inch tile bypasses
                    ' the NoCrossbar test. The letter lookup then runs with 100, and the next test
                    ' checks for that value before any facing tile is read. A 24-inch tile that
                    ' has a facing tile lands here whatever bool_ShowKitPartNumbers holds, so it
                    ' can still get a kit number.
                    FindOppositeIndexLetter(Index_Op)
                    ' With Index_Op = 100 the result is the single number, whatever the lookup
                    ' left in OppositeSide_Power and PadOppositeIndex_Type.
                    If Index_Op = 100 Or OppositeSide_Power Or PadOppositeIndex_Type = "C" Then
                        ' A 24-inch single has no suffix, giving "NNF-24xx".
                        If TileHeight = "24" Then
                            PartNumber = "NNF-" & TileHeight & PartNumberCover
                        ElseIf TileHeight = "32" Then
                            PartNumber = "NJF-" & TileHeight & PartNumberCover
                        Else
                            PartNumber = "NTF-" & TileHeight & PartNumberCover & "-NN"
                        End If
                        cTile(Index).PanelInKit = False
                    ElseIf StructuralCrossbar(cTile(Index_Op).Level) Then
                        If cTile(Index_Op).Type = TileTypes.Slat Or cTile(Index_Op).Type = TileTypes.Fabric_Hard Then
                            PartNumber = "NTF-" & TileHeight & PartNumberCover & "-NN"
                            cTile(Index).PanelInKit = False
                        ElseIf TileHeight = "24" Then
                            PartNumber = "NNF-" & TileHeight & PartNumberCover
                            cTile(Index).PanelInKit = False
                        ElseIf TileHeight = "32" Then
                            PartNumber = "NJF-" & TileHeight & PartNumberCover
                            cTile(Index).PanelInKit = False
                        Else
                            PartNumber = "NTF-" & TileHeight & PartNumberCover & "-NN"
                            cTile(Index).PanelInKit = False
                        End If
                    ElseIf Asc(PadOppositeIndex_Type) < Asc("F") Then '.06.03
                        If TileHeight = "24" Then
                            PartNumber = "NN" & PadOppositeIndex_Type & "F-" & TileHeight & PartNumberCover
                        ElseIf TileHeight = "32" Then
                            PartNumber = "NJ" & PadOppositeIndex_Type & "F-" & TileHeight & PartNumberCover
                        Else
                            PartNumber = "NT" & PadOppositeIndex_Type & "F-" & TileHeight & PartNumberCover & "-NNN"
                        End If
                        cTile(Index).PanelInKit = True
                    Else
                        ' Here the facing letter is "F" or later, so the "F" leads.
                        If TileHeight = "24" Then
                            PartNumber = "NNF" & PadOppositeIndex_Type & "-" & TileHeight & PartNumberCover
                            cTile(Index).PanelInKit = True
                        ElseIf TileHeight = "32" Then
                            If cTile(Index_Op).Type = TileTypes.Monolithic_Removable Then
                                PartNumber = "NJF-" & TileHeight & PartNumberCover
                                cTile(Index).PanelInKit = False
                            Else
                                PartNumber = "NJF" & PadOppositeIndex_Type & "-" & TileHeight & PartNumberCover
                                cTile(Index).PanelInKit = True
                            End If
                        Else


                            ' Off 24 and 32 inches, a facing Fabric_Hard or Monolithic_Removable
                            ' still gives a single number, even when its letter sorts after "F".
                            If cTile(Index_Op).Type = TileTypes.Fabric_Hard Or cTile(Index_Op).Type = TileTypes.Monolithic_Removable Then
                                PartNumber = "NTF-" & TileHeight & PartNumberCover & "-NN"
                                cTile(Index).PanelInKit = False
                            Else
                                PartNumber = "NTF" & PadOppositeIndex_Type & "-" & TileHeight & PartNumberCover & "-NNN"
                                cTile(Index).PanelInKit = True
                            End If

                        End If
                    End If
                End If
            ' The back types get an empty number and never join a kit. MatchInside2Outside keeps
            ' these types on the inside face when mirroring.
            Case TileTypes.Glazed_Back_DblClr
                PartNumber = ""
                cTile(Index).PanelInKit = False
            Case TileTypes.Open_PT_Back
                PartNumber = ""
                cTile(Index).PanelInKit = False
            Case TileTypes.Glazed_Back_SnglClr
                PartNumber = ""
                cTile(Index).PanelInKit = False
            Case TileTypes.Glazed_DblClear
                ' Glazed kit numbers do not use the facing tile's letter. The facing tile matters
                ' only through NoCrossbar.
                If Not bool_ShowKitPartNumbers Or NoCrossbar Then
                    ' The single glazed forms carry no suffix at any height, for example
                    ' "NTG-32xx".
                    PartNumber = "NTG-" & TileHeight & PartNumberCover
                    cTile(Index).PanelInKit = False
                Else
                    ' The kit form doubles the letter as "NTGG-" whatever the facing tile is, as
                    ' long as one exists and it is not Wood_Sets.
                    PartNumber = "NTGG-" & TileHeight & PartNumberCover
                    cTile(Index).PanelInKit = True
                End If
            ' The single-clear glazed type is "NTS-" on its own and "NTGS-" in a kit, for example
            ' "NTGS-24xx".
            Case TileTypes.Glazed_SnglClear
                If Not bool_ShowKitPartNumbers Or NoCrossbar Then
                    PartNumber = "NTS-" & TileHeight & PartNumberCover
                    cTile(Index).PanelInKit = False
                Else
                    PartNumber = "NTGS-" & TileHeight & PartNumberCover
                    cTile(Index).PanelInKit = True
                End If
            Case TileTypes.Open_PT
                ' As with Fabric, a 24-inch open tile skips the single branch. It is always
                ' "NNGG-24xx" and flagged as in a kit.
                If (Not bool_ShowKitPartNumbers Or NoCrossbar) And TileHeight <> "24" Then
                    ' With kits hidden or no crossbar, an open tile at any height other than 24 is
                    ' "NTO-" plus height plus "xx", with no suffix.
                    PartNumber = "NTO-" & TileHeight & PartNumberCover
                    cTile(Index).PanelInKit = False
                Else
                    ' Off 24 inches the kit form is "NTOO-" plus height plus "xx", again without
                    ' the facing tile's letter.
                    If TileHeight = "24" Then
                        PartNumber = "NNGG-" & TileHeight & PartNumberCover
                    Else
                        PartNumber = "NTOO-" & TileHeight & PartNumberCover
                    End If
                    cTile(Index).PanelInKit = True
                End If
            Case TileTypes.Markerboard
                If Index_Op <> 100 Then
                    ' Two facing Markerboards give "NTM-" with no suffix, for any height of this
                    ' tile.
                    If cTile(Index_Op).Type = TileTypes.Markerboard And cTile(Index_Op).TileHeight = TileHeights.height_32in Then
                        PartNumber = "NTM-" & TileHeight & PartNumberCover
                        cTile(Index).PanelInKit = False
                        Return PartNumber
                    End If
                End If
                ' The single Markerboard number has no suffix, unlike most types, so "NTM-24xx"
                ' and "NTM-32xx" follow one pattern.
                If Not bool_ShowKitPartNumbers Or NoCrossbar Then
                    PartNumber = "NTM-" & TileHeight & PartNumberCover
                    cTile(Index).PanelInKit = False
                Else
                    ' This call sets OppositeSide_Power and PadOppositeIndex_Type, which the tests
                    ' below read.
                    FindOppositeIndexLetter(Index_Op)
                    ' Only a facing Fabric, Acoustic or Markerboard can give a Markerboard kit
                    ' number. Every other facing type gets the plain "NTM-" form.
                    If Index_Op <> 100 Then
                        If cTile(Index_Op).Type = TileTypes.Fabric Or cTile(Index_Op).Type = TileTypes.Acoustic Or cTile(Index_Op).Type = TileTypes.Markerboard Then
                            ' Power or letter "C" on the facing tile keeps the single form.
                            If OppositeSide_Power Or PadOppositeIndex_Type = "C" Then
                                PartNumber = "NTM-" & TileHeight & PartNumberCover
                                cTile(Index).PanelInKit = False
                            ElseIf StructuralCrossbar(cTile(Index_Op).Level) Then
                                If cTile(Index_Op).Type = TileTypes.Slat Or cTile(Index_Op).Type = TileTypes.Fabric_Hard Then
                                    PartNumber = "NTM-" & TileHeight & PartNumberCover & "-NN"
                                    cTile(Index).PanelInKit = False
                                Else
                                    PartNumber = "NTM-" & TileHeight & PartNumberCover
                                    cTile(Index).PanelInKit = False
                                End If
                            ElseIf Asc(PadOppositeIndex_Type) < Asc("M") Then
                                If TileHeight = "32" Then
                                    PartNumber = "NTM-" & TileHeight & PartNumberCover
                                    cTile(Index).PanelInKit = False
                                Else
                                    If cTile(Index_Op).Type = TileTypes.Monolithic_Removable Then
                                        PartNumber = "NTM-" & TileHeight & PartNumberCover & "-NN"
                                        cTile(Index).PanelInKit = False '.12.14
                                    Else
                                        PartNumber = "NT" & PadOppositeIndex_Type & "M-" & TileHeight & PartNumberCover & "-NNN"
                                        cTile(Index).PanelInKit = True
                                    End If
                                End If
                            Else
                                If TileHeight = "32" Then
                                    PartNumber = "NTM-" & TileHeight & PartNumberCover
                                    cTile(Index).PanelInKit = False
                                Else
                                    If cTile(Index_Op).Type = TileTypes.Fabric_Hard Or cTile(Index_Op).Type = TileTypes.Monolithic_Removable Then '.12.00
                                        PartNumber = "NTM-" & TileHeight & PartNumberCover & "-NN"
                                        cTile(Index).PanelInKit = False '.12.14
                                    Else
                                        PartNumber = "NTM" & PadOppositeIndex_Type & "-" & TileHeight & PartNumberCover & "-NNN"
                                        cTile(Index).PanelInKit = True
                                    End If
                                End If
                            End If
                        Else
                            ' A facing type other than Fabric, Acoustic or Markerboard gets the
                            ' plain single number.
                            PartNumber = "NTM-" & TileHeight & PartNumberCover
                            cTile(Index).PanelInKit = False
                        End If
                    End If
                End If
            ' Painted repeats the early-return list and adds a facing Wood at 32 inches. There the
            ' number is fixed, but the kit flag can still be set.
            Case TileTypes.Painted
                If Index_Op <> 100 Then
                    If cTile(Index_Op).Type = TileTypes.Markerboard And cTile(Index_Op).TileHeight = TileHeights.height_32in Then
                        PartNumber = "NTP-" & TileHeight & PartNumberCover & "-NN"
                        cTile(Index).PanelInKit = False
                        Return PartNumber
                    ElseIf cTile(Index_Op).Type = TileTypes.Perforated And cTile(Index_Op).TileHeight = TileHeights.height_32in Then
                        If TileHeight = "32" Then
                            PartNumber = "NJP-" & TileHeight & PartNumberCover
                            cTile(Index).PanelInKit = False
                            Return PartNumber
                        End If
                    ElseIf cTile(Index_Op).Type = TileTypes.Translucent And cTile(Index_Op).TileHeight = TileHeights.height_32in Then
                        If TileHeight = "32" Then
                            PartNumber = "NJP-" & TileHeight & PartNumberCover
                            cTile(Index).PanelInKit = False
                            Return PartNumber
                        End If
                    ElseIf (cTile(Index_Op).Type = TileTypes.Off_Mdl_Acoustic Or cTile(Index_Op).Type = TileTypes.Off_Mdl_Fabric Or cTile(Index_Op).Type = TileTypes.Off_Mdl_Painted Or cTile(Index_Op).Type = TileTypes.Off_Mdl_Perforated Or cTile(Index_Op).Type = TileTypes.Off_Mdl_Translucent Or cTile(Index_Op).Type = TileTypes.Off_Mdl_Wood) And cTile(Index_Op).TileHeight = TileHeights.height_32in Then
                        If TileHeight = "32" Then
                            PartNumber = "NJP-" & TileHeight & PartNumberCover
                            cTile(Index).PanelInKit = False
                            Return PartNumber
                        End If
                    ElseIf cTile(Index_Op).Type = TileTypes.Monolithic_Removable Then
                        If TileHeight = "32" Then
                            PartNumber = "NJP-" & TileHeight & PartNumberCover
                            cTile(Index).PanelInKit = False
                            Return PartNumber
                        End If
                    ElseIf cTile(Index_Op).Type = TileTypes.Wood Then
                        If TileHeight = "32" Then
                            ' With a top cap, a 32-inch Painted tile facing Wood stays single.
                            ' Without one, the number is the same "NJP-32xx" and only PanelInKit
                            ' follows the kit setting. The Wood Case mirrors this rule when it
                            ' faces Painted.
                            If cPanel(0).TopCap <> NoneTopCap Then
                                PartNumber = "NJP-" & TileHeight & PartNumberCover
                                cTile(Index).PanelInKit = False
                                Return PartNumber
                            Else
                                PartNumber = "NJP-" & TileHeight & PartNumberCover
                                If Not bool_ShowKitPartNumbers Or NoCrossbar Then
                                    cTile(Index).PanelInKit = False
                                Else
                                    cTile(Index).PanelInKit = True
                                End If
                                Return PartNumber
                            End If
                        End If
                    End If
                End If

                ' The single Painted number drops the suffix at 32 inches ("NJP-32xx") and adds
                ' "-NN" at any other height.
                If Not bool_ShowKitPartNumbers Or NoCrossbar Then
                    If TileHeight = "32" Then
                        PartNumber = "NJP-" & TileHeight & PartNumberCover
                        cTile(Index).PanelInKit = False
                    Else
                        PartNumber = "NTP-" & TileHeight & PartNumberCover & "-NN"
                        cTile(Index).PanelInKit = False
                    End If
                Else
                    FindOppositeIndexLetter(Index_Op)
                    ' This is always true here, since this Else needs NoCrossbar to be False.
                    If Index_Op <> 100 Then
                        ' Painted kit numbers come only from a facing Fabric, Acoustic or Painted
                        ' tile. Any other facing type gets "NTP-" plus height plus "xx-NN".
                        If cTile(Index_Op).Type = TileTypes.Fabric Or cTile(Index_Op).Type = TileTypes.Acoustic Or cTile(Index_Op).Type = TileTypes.Painted Then
                            ' Power or letter "C" keeps the single form: "NJP-" at 32 inches, and
                            ' "NTP-" plus height plus "xx-NN" otherwise.
                            If OppositeSide_Power Or PadOppositeIndex_Type = "C" Then
                                If TileHeight = "32" Then
                                    PartNumber = "NJP-" & TileHeight & PartNumberCover
                                Else
                                    PartNumber = "NTP-" & TileHeight & PartNumberCover & "-NN"
                                End If
                                cTile(Index).PanelInKit = False
                            ElseIf StructuralCrossbar(cTile(Index_Op).Level) Then
                                If cTile(Index_Op).Type = TileTypes.Slat Or cTile(Index_Op).Type = TileTypes.Fabric_Hard Then
                                    PartNumber = "NTP-" & TileHeight & PartNumberCover & "-NN"
                                    cTile(Index).PanelInKit = False
                                ElseIf TileHeight = "32" Then
                                    PartNumber = "NJP-" & TileHeight & PartNumberCover
                                    cTile(Index).PanelInKit = False
                                Else
                                    PartNumber = "NTP-" & TileHeight & PartNumberCover & "-NN"
                                    cTile(Index).PanelInKit = False
                                End If
                            ElseIf Asc(PadOppositeIndex_Type) < Asc("P") Then
                                If TileHeight = "32" Then
                                    PartNumber = "NJ" & PadOppositeIndex_Type & "P-" & TileHeight & PartNumberCover
                                    cTile(Index).PanelInKit = True
                                Else
                                    PartNumber = "NT" & PadOppositeIndex_Type & "P-" & TileHeight & PartNumberCover & "-NNN"
                                    cTile(Index).PanelInKit = True
                                End If
                            Else
                                ' A letter from "P" on follows the "P", for example "NJPP-32xx"
                                ' for a facing "P".
                                If TileHeight = "32" Then
                                    If cTile(Index_Op).Type = TileTypes.Monolithic_Removable Then
                                        PartNumber = "NJP-" & TileHeight & PartNumberCover
                                        cTile(Index).PanelInKit = True
                                    Else
                                        PartNumber = "NJP" & PadOppositeIndex_Type & "-" & TileHeight & PartNumberCover
                                        cTile(Index).PanelInKit = True
                                    End If
                                Else
                                    If cTile(Index_Op).Type = TileTypes.Fabric_Hard Or cTile(Index_Op).Type = TileTypes.Monolithic_Removable Then '.12.00
                                        PartNumber = "NTP-" & TileHeight & PartNumberCover & "-NN"
                                        cTile(Index).PanelInKit = False '.12.14
                                    Else
                                        PartNumber = "NTP" & PadOppositeIndex_Type & "-" & TileHeight & PartNumberCover & "-NNN"
                                        cTile(Index).PanelInKit = True
                                    End If
                                End If
                            End If
                        Else
                            ' This covers a facing tile of any type other than Fabric, Acoustic or
                            ' Painted.
                            PartNumber = "NTP-" & TileHeight & PartNumberCover & "-NN"
                            cTile(Index).PanelInKit = False
                        End If
                    End If
                End If
            ' The Technolegy and off-module types have fixed numbers, ignore the facing tile and
            ' are never kits. The Technolegy forms end in "-EC" rather than "-NN".
            Case TileTypes.Technolegy_Slat
                ' Technolegy_Slat shares the "NTY-" prefix with Slat but ends in "-EC", for
                ' example "NTY-24xx-EC".
                PartNumber = "NTY-" & TileHeight & PartNumberCover & "-EC"
                cTile(Index).PanelInKit = False '.12.00
            ' Slat kits depend on the level of this tile, not the facing tile's. Off a structural
            ' crossbar, the facing letter always leads. On one, only a facing Slat or Fabric_Hard
            ' pairs, and the number takes the "NZ" prefix.
            Case TileTypes.Slat
                If Index_Op <> 100 Then
                    If cTile(Index_Op).Type = TileTypes.Markerboard And cTile(Index_Op).TileHeight = TileHeights.height_32in Then
                        PartNumber = "NTY-" & TileHeight & PartNumberCover & "-NN"
                        cTile(Index).PanelInKit = False
                        Return PartNumber
                    End If
                End If

                ' Slat's single number always carries "-NN", at every height including 32.
                If Not bool_ShowKitPartNumbers Or NoCrossbar Then
                    PartNumber = "NTY-" & TileHeight & PartNumberCover & "-NN"
                    cTile(Index).PanelInKit = False
                Else
                    FindOppositeIndexLetter(Index_Op)
                    ' This is always true here, since this Else needs NoCrossbar to be False.
                    If Index_Op <> 100 Then
                        If cTile(Index_Op).Type = TileTypes.Fabric Or cTile(Index_Op).Type = TileTypes.Acoustic Or cTile(Index_Op).Type = TileTypes.Slat Or cTile(Index_Op).Type = TileTypes.Fabric_Hard Then
                            If OppositeSide_Power Or PadOppositeIndex_Type = "C" Then
                                PartNumber = "NTY-" & TileHeight & PartNumberCover & "-NN"
                                cTile(Index).PanelInKit = False
                            ElseIf Not StructuralCrossbar(cTile(Index).Level) Then
                                If cTile(Index_Op).Type <> TileTypes.Fabric_Hard Then
                                    If cTile(Index_Op).Type = TileTypes.Monolithic_Removable Then
                                        PartNumber = "NTY-" & TileHeight & PartNumberCover & "-NN"
                                        cTile(Index).PanelInKit = False '.12.14
                                    Else
                                        ' The facing letter leads with no ordering test, so a
                                        ' facing "F" gives "NTFY-" plus height plus "xx-NNN".
                                        PartNumber = "NT" & PadOppositeIndex_Type & "Y-" & TileHeight & PartNumberCover & "-NNN"
                                        cTile(Index).PanelInKit = True
                                    End If
                                Else
                                    ' A facing Fabric_Hard pairs with Slat only on a structural
                                    ' crossbar level. Elsewhere Slat stays single.
                                    PartNumber = "NTY-" & TileHeight & PartNumberCover & "-NN"
                                    cTile(Index).PanelInKit = False
                                End If
                            Else
                                ' With a structural crossbar, a facing Slat gives "NZ" plus its
                                ' letter plus "Y", and a facing Fabric_Hard gives the fixed
                                ' "NZYZ-". A facing Fabric or Acoustic falls back to the single
                                ' number.
                                If cTile(Index_Op).Type = TileTypes.Slat Then
                                    PartNumber = "NZ" & PadOppositeIndex_Type & "Y-" & TileHeight & PartNumberCover & "-NNN"
                                    cTile(Index).PanelInKit = True
                                ElseIf cTile(Index_Op).Type = TileTypes.Fabric_Hard Then
                                    PartNumber = "NZYZ-" & TileHeight & PartNumberCover & "-NNN"
                                    cTile(Index).PanelInKit = True
                                Else
                                    PartNumber = "NTY-" & TileHeight & PartNumberCover & "-NN"
                                    cTile(Index).PanelInKit = False
                                End If
                            End If
                        Else
                            ' Facing types other than Fabric, Acoustic, Slat and Fabric_Hard keep
                            ' the single number.
                            PartNumber = "NTY-" & TileHeight & PartNumberCover & "-NN"
                            cTile(Index).PanelInKit = False
                        End If
                    End If
                End If

            ' Fabric_Hard forms a kit only when its own level has a structural crossbar and the
            ' facing tile is Slat or Fabric_Hard. Pairing with Slat gives "NZYZ-", the same text
            ' the Slat Case builds when it faces a Fabric_Hard.
            Case TileTypes.Fabric_Hard
                If Index_Op <> 100 Then
                    If cTile(Index_Op).Type = TileTypes.Markerboard And cTile(Index_Op).TileHeight = TileHeights.height_32in Then
                        PartNumber = "NTZ-" & TileHeight & PartNumberCover & "-NN"
                        cTile(Index).PanelInKit = False
                        Return PartNumber
                    End If
                End If
                ' The single form is "NTZ-" plus height plus "xx-NN" at every height.
                If Not bool_ShowKitPartNumbers Or NoCrossbar Then
                    PartNumber = "NTZ-" & TileHeight & PartNumberCover & "-NN"
                    cTile(Index).PanelInKit = False
                Else
                    FindOppositeIndexLetter(Index_Op)
                    ' Unlike Slat, no check on the facing type comes first, so any facing type
                    ' reaches the tests below.
                    If OppositeSide_Power Or PadOppositeIndex_Type = "C" Then
                        PartNumber = "NTZ-" & TileHeight & PartNumberCover & "-NN"
                        cTile(Index).PanelInKit = False
                    ElseIf Not StructuralCrossbar(cTile(Index).Level) Then
                        PartNumber = "NTZ-" & TileHeight & PartNumberCover & "-NN"
                        cTile(Index).PanelInKit = False
                    Else
                        If cTile(Index_Op).Type = TileTypes.Slat Then
                            PartNumber = "NZYZ-" & TileHeight & PartNumberCover & "-NNN"
                            cTile(Index).PanelInKit = True
                        ElseIf cTile(Index_Op).Type = TileTypes.Fabric_Hard Then
                            ' Two facing Fabric_Hard tiles on a structural level give "NZZZ-" plus
                            ' height plus "xx-NNN".
                            PartNumber = "NZZZ-" & TileHeight & PartNumberCover & "-NNN"
                            cTile(Index).PanelInKit = True
                        Else
                            PartNumber = "NTZ-" & TileHeight & PartNumberCover & "-NN"
                            cTile(Index).PanelInKit = False
                        End If
                    End If
                End If

            ' Technolegy_Fab uses Fabric's "NTF-" prefix with the "-EC" ending, for example
            ' "NTF-24xx-EC".
            Case TileTypes.Technolegy_Fab
                PartNumber = "NTF-" & TileHeight & PartNumberCover & "-EC"
                cTile(Index).PanelInKit = False
            ' The off-module single numbers use an "NZ" prefix and no suffix at any height, for
            ' example "NZA-32xx". Several on-module types fall back to their own single number
            ' when a 32-inch tile of this group faces them.
            Case TileTypes.Off_Mdl_Acoustic
                PartNumber = "NZA-" & TileHeight & PartNumberCover
                cTile(Index).PanelInKit = False
            Case TileTypes.Off_Mdl_Painted
                PartNumber = "NZP-" & TileHeight & PartNumberCover
                cTile(Index).PanelInKit = False
            Case TileTypes.Off_Mdl_Perforated
                PartNumber = "NZH-" & TileHeight & PartNumberCover
                cTile(Index).PanelInKit = False
            Case TileTypes.Off_Mdl_Translucent
                PartNumber = "NZX-" & TileHeight & PartNumberCover
                cTile(Index).PanelInKit = False
            Case TileTypes.Off_Mdl_Fabric
                PartNumber = "NZF-" & TileHeight & PartNumberCover
                cTile(Index).PanelInKit = False
            Case TileTypes.Off_Mdl_Wood
                PartNumber = "NZW-" & TileHeight & PartNumberCover
                cTile(Index).PanelInKit = False
            ' Wood repeats Painted's structure with "W" letters and Fabric's 24-inch "NN" forms.
            ' Its kit numbers come only from a facing Fabric, Acoustic or Wood tile.
            Case TileTypes.Wood
                If Index_Op <> 100 Then
                    If cTile(Index_Op).Type = TileTypes.Markerboard And cTile(Index_Op).TileHeight = TileHeights.height_32in Then
                        PartNumber = "NTW-" & TileHeight & PartNumberCover & "-NN"
                        cTile(Index).PanelInKit = False
                        Return PartNumber
                    ElseIf cTile(Index_Op).Type = TileTypes.Wood_Sets Then
                        If TileHeight = "32" Then
                            PartNumber = "NJW-" & TileHeight & PartNumberCover
                        Else
                            PartNumber = "NTW-" & TileHeight & PartNumberCover & "-NN"
                        End If
                        cTile(Index).PanelInKit = False
                        Return PartNumber
                    ElseIf cTile(Index_Op).Type = TileTypes.Perforated And cTile(Index_Op).TileHeight = TileHeights.height_32in Then
                        If TileHeight = "32" Then
                            PartNumber = "NJW-" & TileHeight & PartNumberCover
                            cTile(Index).PanelInKit = False
                            Return PartNumber
                        End If
                    ElseIf cTile(Index_Op).Type = TileTypes.Translucent And cTile(Index_Op).TileHeight = TileHeights.height_32in Then
                        If TileHeight = "32" Then
                            PartNumber = "NJW-" & TileHeight & PartNumberCover
                            cTile(Index).PanelInKit = False
                            Return PartNumber
                        End If
                    ElseIf (cTile(Index_Op).Type = TileTypes.Off_Mdl_Acoustic Or cTile(Index_Op).Type = TileTypes.Off_Mdl_Fabric Or cTile(Index_Op).Type = TileTypes.Off_Mdl_Painted Or cTile(Index_Op).Type = TileTypes.Off_Mdl_Perforated Or cTile(Index_Op).Type = TileTypes.Off_Mdl_Translucent Or cTile(Index_Op).Type = TileTypes.Off_Mdl_Wood) And cTile(Index_Op).TileHeight = TileHeights.height_32in Then
                        If TileHeight = "32" Then
                            PartNumber = "NJW-" & TileHeight & PartNumberCover
                            cTile(Index).PanelInKit = False
                            Return PartNumber
                        End If
                    ElseIf cTile(Index_Op).Type = TileTypes.Monolithic_Removable Then
                        If TileHeight = "32" Then
                            PartNumber = "NJW-" & TileHeight & PartNumberCover
                            cTile(Index).PanelInKit = False
                            Return PartNumber
                        End If
                    ElseIf cTile(Index_Op).Type = TileTypes.Painted Then
                        If TileHeight = "32" Then
                            If cPanel(0).TopCap <> NoneTopCap Then
                                PartNumber = "NJW-" & TileHeight & PartNumberCover
                                cTile(Index).PanelInKit = False
                                Return PartNumber
                            Else
                                PartNumber = "NJW-" & TileHeight & PartNumberCover
                                If Not bool_ShowKitPartNumbers Or NoCrossbar Then
                                    cTile(Index).PanelInKit = False
                                Else
                                    cTile(Index).PanelInKit = True
                                End If
                                Return PartNumber
                            End If
                        End If
                    End If
                End If
                ' This follows the same 24-inch rule as Fabric, so a 24-inch Wood tile always
                ' reaches the letter lookup.
                If (Not bool_ShowKitPartNumbers Or NoCrossbar) And TileHeight <> "24" Then
                    ' Both forms here exclude 24 inches: "NJW-32xx" at 32, and "NTW-" plus height
                    ' plus "xx-NN" otherwise.
                    If TileHeight = "32" Then
                        PartNumber = "NJW-" & TileHeight & PartNumberCover
                    Else
                        PartNumber = "NTW-" & TileHeight & PartNumberCover & "-NN"
                    End If
                    cTile(Index).PanelInKit = False
                Else
                    ' As in Fabric, a lone 24-inch tile reaches this call with Index_Op = 100. The
                    ' next test then sends it to the "NNW-24xx" single number at the end.
                    FindOppositeIndexLetter(Index_Op)
                    If Index_Op <> 100 Then
                        ' Wood kit numbers come only from a facing Fabric, Acoustic or Wood tile.
                        If cTile(Index_Op).Type = TileTypes.Fabric Or cTile(Index_Op).Type = TileTypes.Acoustic Or cTile(Index_Op).Type = TileTypes.Wood Then
                            ' Power or letter "C" gives the single form, with "NNW-24xx" as its
                            ' 24-inch version.
                            If OppositeSide_Power Or PadOppositeIndex_Type = "C" Then '.12.00
                                If TileHeight = "24" Then
                                    PartNumber = "NNW-" & TileHeight & PartNumberCover
                                ElseIf TileHeight = "32" Then
                                    PartNumber = "NJW-" & TileHeight & PartNumberCover
                                Else
                                    PartNumber = "NTW-" & TileHeight & PartNumberCover & "-NN"
                                End If
                                cTile(Index).PanelInKit = False
                            ElseIf StructuralCrossbar(cTile(Index_Op).Level) Then
                                If cTile(Index_Op).Type = TileTypes.Slat Or cTile(Index_Op).Type = TileTypes.Fabric_Hard Then
                                    PartNumber = "NTW-" & TileHeight & PartNumberCover & "-NN"
                                    cTile(Index).PanelInKit = False
                                ElseIf TileHeight = "24" Then
                                    PartNumber = "NNW-" & TileHeight & PartNumberCover
                                    cTile(Index).PanelInKit = False
                                ElseIf TileHeight = "32" Then
                                    PartNumber = "NJW-" & TileHeight & PartNumberCover
                                    cTile(Index).PanelInKit = False
                                Else
                                    PartNumber = "NTW-" & TileHeight & PartNumberCover & "-NN"
                                    cTile(Index).PanelInKit = False
                                End If
                            ElseIf Asc(PadOppositeIndex_Type) < Asc("W") Then
                                If TileHeight = "24" Then
                                    PartNumber = "NN" & PadOppositeIndex_Type & "W-" & TileHeight & PartNumberCover
                                    cTile(Index).PanelInKit = True
                                ElseIf TileHeight = "32" Then
                                    PartNumber = "NJ" & PadOppositeIndex_Type & "W-" & TileHeight & PartNumberCover
                                    cTile(Index).PanelInKit = True
                                Else
                                    If cTile(Index_Op).Type = TileTypes.Monolithic_Removable Then
                                        PartNumber = "NTW-" & TileHeight & PartNumberCover & "-NN"
                                        cTile(Index).PanelInKit = False '.12.14
                                    Else
                                        PartNumber = "NT" & PadOppositeIndex_Type & "W-" & TileHeight & PartNumberCover & "-NNN"
                                        cTile(Index).PanelInKit = True
                                    End If

                                End If
                            Else
                                ' A letter from "W" on follows the "W", for example "NNWW-24xx"
                                ' for a facing "W".
                                If TileHeight = "24" Then
                                    PartNumber = "NNW" & PadOppositeIndex_Type & "-" & TileHeight & PartNumberCover
                                    cTile(Index).PanelInKit = True
                                ElseIf TileHeight = "32" Then
                                    PartNumber = "NJW" & PadOppositeIndex_Type & "-" & TileHeight & PartNumberCover
                                    cTile(Index).PanelInKit = True
                                Else
                                    If cTile(Index_Op).Type = TileTypes.Fabric_Hard Then
                                        PartNumber = "NTW-" & TileHeight & PartNumberCover & "-NN"
                                        cTile(Index).PanelInKit = False
                                    Else
                                        PartNumber = "NTW" & PadOppositeIndex_Type & "-" & TileHeight & PartNumberCover & "-NNN"
                                        cTile(Index).PanelInKit = True
                                    End If
                                End If
                            End If
                        Else
                            ' Other facing types keep the single "-NN" number.
                            PartNumber = "NTW-" & TileHeight & PartNumberCover & "-NN"
                            cTile(Index).PanelInKit = False
                        End If
                    Else
                        ' Only a 24-inch Wood tile with no facing tile gets here, so the result is
                        ' always "NNW-24xx".
                        PartNumber = "NNW-" & TileHeight & PartNumberCover
                        cTile(Index).PanelInKit = False
                    End If
                End If

            ' Wood_Sets is always single, and a tile facing it is treated as having no crossbar.
            Case TileTypes.Wood_Sets
                ' The four-letter "NTSW-" prefix and "-NN" suffix are used at every height; only
                ' the height digits change.
                PartNumber = "NTSW-" & TileHeight & PartNumberCover & "-NN"
                cTile(Index).PanelInKit = False
            ' Perforated has no early-return list. It orders a kit's letters by which face the
            ' facing tile is on, not alphabetically.
            Case TileTypes.Perforated
                ' The single numbers are "NJH-32xx" at 32 inches and "NTH-" plus height plus
                ' "xx-NN" otherwise.
                If Not bool_ShowKitPartNumbers Or NoCrossbar Then
                    If TileHeight = "32" Then
                        PartNumber = "NJH-" & TileHeight & PartNumberCover
                    Else
                        PartNumber = "NTH-" & TileHeight & PartNumberCover & "-NN"
                    End If
                    cTile(Index).PanelInKit = False
                Else
                    FindOppositeIndexLetter(Index_Op)
                    ' Perforated and Translucent do not test OppositeSide_Power. Only letter "C"
                    ' forces the single number.
                    If PadOppositeIndex_Type = "C" Then
                        If TileHeight = "32" Then
                            PartNumber = "NJH-" & TileHeight & PartNumberCover
                        Else
                            PartNumber = "NTH-" & TileHeight & PartNumberCover & "-NN"
                        End If
                        cTile(Index).PanelInKit = False
                    ElseIf PanelOnRight Then
                        If TileHeight = "32" Then
                            ' At 32 inches only a facing "H" pairs, and both letter orders then
                            ' read "NJHH-32xx".
                            If PadOppositeIndex_Type <> "H" Then
                                PartNumber = "NJH-" & TileHeight & PartNumberCover
                                cTile(Index).PanelInKit = False
                            Else
                                PartNumber = "NJ" & PadOppositeIndex_Type & "H-" & TileHeight & PartNumberCover
                                cTile(Index).PanelInKit = True
                            End If
                        Else
                            ' Off 32 inches any letter other than "C" pairs, for example "NTFH-"
                            ' plus height plus "xx-NNN" for a facing "F".
                            PartNumber = "NT" & PadOppositeIndex_Type & "H-" & TileHeight & PartNumberCover & "-NNN"
                            cTile(Index).PanelInKit = True
                        End If
                    Else
                        ' The facing tile is on the inside face, so the "H" leads, giving "NTHF-"
                        ' for a facing "F" off 32 inches.
                        If TileHeight = "32" Then
                            If PadOppositeIndex_Type <> "H" Then
                                PartNumber = "NJH-" & TileHeight & PartNumberCover
                                cTile(Index).PanelInKit = False
                            Else
                                PartNumber = "NJH" & PadOppositeIndex_Type & "-" & TileHeight & PartNumberCover
                                cTile(Index).PanelInKit = True
                            End If
                        Else
                            PartNumber = "NTH" & PadOppositeIndex_Type & "-" & TileHeight & PartNumberCover & "-NNN"
                            cTile(Index).PanelInKit = True
                        End If
                    End If
                End If
            Case TileTypes.Translucent
                ' The single numbers are "NJX-32xx" at 32 inches and "NTX-" plus height plus
                ' "xx-NN" otherwise.
                If Not bool_ShowKitPartNumbers Or NoCrossbar Then
                    If TileHeight = "32" Then
                        PartNumber = "NJX-" & TileHeight & PartNumberCover
                    Else
                        PartNumber = "NTX-" & TileHeight & PartNumberCover & "-NN"
                    End If
                    cTile(Index).PanelInKit = False
                Else
                    FindOppositeIndexLetter(Index_Op)
                    If PadOppositeIndex_Type = "C" Then
                        If TileHeight = "32" Then
                            PartNumber = "NJX-" & TileHeight & PartNumberCover
                        Else
                            PartNumber = "NTX-" & TileHeight & PartNumberCover & "-NN"
                        End If
                        cTile(Index).PanelInKit = False
                    ElseIf PanelOnRight Then
                        ' Same hand rule as Perforated with "X": at 32 inches only a facing "X"
                        ' forms a kit, giving "NJXX-32xx".
                        If TileHeight = "32" Then
                            If PadOppositeIndex_Type <> "X" Then
                                PartNumber = "NJX-" & TileHeight & PartNumberCover
                                cTile(Index).PanelInKit = False
                            Else
                                PartNumber = "NJ" & PadOppositeIndex_Type & "X-" & TileHeight & PartNumberCover
                                cTile(Index).PanelInKit = True
                            End If
                        Else
                            PartNumber = "NT" & PadOppositeIndex_Type & "X-" & TileHeight & PartNumberCover & "-NNN"
                            cTile(Index).PanelInKit = True
                        End If
                    Else
                        ' The facing tile is on the inside face, so the "X" leads, for example
                        ' "NTXF-" plus height plus "xx-NNN".
                        If TileHeight = "32" Then
                            If PadOppositeIndex_Type <> "X" Then
                                PartNumber = "NJX-" & TileHeight & PartNumberCover
                                cTile(Index).PanelInKit = False
                            Else
                                PartNumber = "NJX" & PadOppositeIndex_Type & "-" & TileHeight & PartNumberCover
                                cTile(Index).PanelInKit = True
                            End If
                        Else
                            PartNumber = "NTX" & PadOppositeIndex_Type & "-" & TileHeight & PartNumberCover & "-NNN"
                            cTile(Index).PanelInKit = True
                        End If
                    End If
                End If
            ' Height does not choose Scrim's form: the single number always ends in "-NN", even at
            ' 32 inches, and the kit number always ends in "-NNN".
            Case TileTypes.Scrim
                If Not bool_ShowKitPartNumbers Or NoCrossbar Then
                    PartNumber = "NTK-" & TileHeight & PartNumberCover & "-NN"
                    cTile(Index).PanelInKit = False
                Else
                    FindOppositeIndexLetter(Index_Op)
                    ' Unlike Perforated and Translucent, Scrim also stays single when the facing
                    ' tile has power.
                    If OppositeSide_Power Or PadOppositeIndex_Type = "C" Then
                        PartNumber = "NTK-" & TileHeight & PartNumberCover & "-NN"
                        cTile(Index).PanelInKit = False
                    Else
                        ' The hand picks the letter order. Facing "F" gives "NTFK-" when
                        ' right-handed and "NTKF-" otherwise, each followed by height plus
                        ' "xx-NNN".
                        If PanelOnRight Then
                            PartNumber = "NT" & PadOppositeIndex_Type & "K-" & TileHeight & PartNumberCover & "-NNN"
                        Else
                            PartNumber = "NTK" & PadOppositeIndex_Type & "-" & TileHeight & PartNumberCover & "-NNN"
                        End If
                        cTile(Index).PanelInKit = True
                    End If
                End If
            ' Special returns the literal text "No_Part_Number", not an empty string.
            Case TileTypes.Special
                PartNumber = "No_Part_Number" : cTile(Index).PanelInKit = False
            ' The MonoCore number depends only on the height, not on the facing tile or the kit
            ' setting.
            Case TileTypes.MonoCore
                ' PanelInKit is not assigned in this Case, so the tile keeps the flag it already
                ' had. For example, a 24-inch tile gives "NSAA-24xx-NNN".
                PartNumber = "NSAA-" & TileHeight & PartNumberCover & "-NNN"
        End Select

        ' This is the shared exit for each Case that did not return early.
        Return PartNumber
    End Function
#End Region
End Class
