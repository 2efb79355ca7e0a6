' Helpers for the builder form that read the twenty tile slots in cTile and the first panel in
' cPanel to decide whether a panel has enough light-block room, how many extra light blocks and
' technology add-ons it needs, and which tile sits opposite a given one; they also write part
' records to file number 1. AdditionalLightBlock drives the light-block count through
' Need_LightBlock, which in turn calls the matched-wood-set checks, Share_Needed_LightBlock (which
' first calls FindInsideOutsideTiles) and HalfLightBlock. The functions share form state: cTile
' slots 0 to 19, cPanel(0), the inside/outside tile index arrays, VZAR and strTag3. The
' record-writing subs need file number 1 already open by their caller.
#Region " Imports "

Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic
Imports System
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.Drawing.Image
Imports System.Drawing.Printing.PrinterSettings

#End Region

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region " Parts Lists "

#Region " Cover Tile Parts Lists "
#End Region

#End Region

#Region " HC Parts and Assembly Functions "


#Region " Racewey Cover Functions "

    ''' <summary>
    ''' Compares the light-block rows a raceway needs, worked out from the total-height label minus
    ''' the stack heights and raceway covers, with the rows supplied by the placed tiles; returns
    ''' False only when the tiles fall short.
    ''' </summary>
    Private Function CheckIfPanelComplete() As Boolean 'added 2/25/2011
        ' Glass, glass-without-raceway and sliding-door panels count as complete without any tile
        ' check.
        If cPanel(0).Type = cHCPanel.PanelTypes.PT_Glass Or cPanel(0).Type = cHCPanel.PanelTypes.PT_Glass_NoRaceway Or cPanel(0).Type = cHCPanel.PanelTypes.PT_SlidingDoor Then
            Return True
        End If
        Dim I As Integer
        Dim LbUnitsAvailable As Integer = 0
        'first must find available LBs
        Dim NumRows As Integer = cmm.ConvertStrToInt(lblTotalHeight.Text)
        ' A numeric, non-"0" stack 2 label takes 24 off the row count.
        If CBool(IsNumeric(lblStackNumber_2.Text)) And lblStackNumber_2.Text <> "0" Then
            NumRows -= 24
        End If
        ' Stack 1 takes 16 off when its label is "1" and 32 for any other numeric, non-"0" value.
        If CBool(IsNumeric(lblStackNumber_1.Text)) And lblStackNumber_1.Text <> "0" Then
            If lblStackNumber_1.Text = "1" Then
                NumRows -= 16
            Else
                NumRows -= 32
            End If
        End If

        ' Each raceway cover that is not "N" costs 8 more rows. For example, a height of 66 with
        ' stack 2 at "0" and stack 1 at "1" leaves 50; with no covers that gives ((50 - 2) / 8) *
        ' 2 = 12 rows, and with one cover it gives ((50 - 10) / 8) * 2 = 10.
        Dim nRowsPerRaceway As Integer
        If cPanel(0).pRacewayCover_Inside = "N" And cPanel(0).pRacewayCover_Outside = "N" Then
            nRowsPerRaceway = ((NumRows - 2) / 8) * 2
        ElseIf (cPanel(0).pRacewayCover_Inside = "N" And cPanel(0).pRacewayCover_Outside <> "N") Or (cPanel(0).pRacewayCover_Inside <> "N" And cPanel(0).pRacewayCover_Outside = "N") Then
            nRowsPerRaceway = ((NumRows - 10) / 8) * 2
        Else
            nRowsPerRaceway = ((NumRows - 18) / 8) * 2
        End If
        ' An Integer used as a condition is True for any nonzero value, negatives included, so
        ' only a zero need skips the tile sum.
        If nRowsPerRaceway Then
            For I = 0 To 19
                If cTile(I).Placed Then
                    ' The converted tile height divided by 8 is a Double, and adding it to the
                    ' Integer total rounds the result back to a whole number.
                    LbUnitsAvailable = LbUnitsAvailable + CInt(mTileInfo.ConvertTileHeight_TH_STR(cTile(I).Height)) / 8
                End If
            Next
        End If
        ' When the need is zero or negative, the available count of 0 or more is never less than
        ' it, so the panel passes.
        If LbUnitsAvailable < nRowsPerRaceway Then Return False
        Return True
    End Function
#End Region

    ''' <summary>
    ''' Returns True on the first placed matched wood set in slots 0 to 19; otherwise it falls off
    ''' the end and returns the Boolean default, False.
    ''' </summary>
    Private Function FindPreconfiguredTile() As Boolean

        For I As Int16 = 0 To 19
            If cTile(I).Placed Then
                If cTile(I).Type = HCPAD.TileTypes.MatchedWoodSet Then
                    Return True
                End If
            End If
        Next

    End Function

    ''' <summary>
    ''' Same scan as FindPreconfiguredTile, but it also requires the matched wood set to be on the
    ''' inside panel location.
    ''' </summary>
    Private Function PreconfiguredTileInside() As Boolean

        For I As Int16 = 0 To 19
            If cTile(I).Placed Then
                If cTile(I).Type = HCPAD.TileTypes.MatchedWoodSet Then
                    If cTile(I).PanelLocation = DragButton.PBDragButton.PanelLocations.Inside Then
                        Return True
                    End If
                End If
            End If
        Next

    End Function

    ''' <summary>
    ''' Returns True for the first slot whose type is matched wood set and whose location is
    ''' outside; if none is found it returns the default, False.
    ''' </summary>
    Private Function PreconfiguredTileOutside() As Boolean

        For I As Int16 = 0 To 19
            If cTile(I).Type = HCPAD.TileTypes.MatchedWoodSet Then
                If cTile(I).PanelLocation = DragButton.PBDragButton.PanelLocations.Outside Then
                    Return True
                End If
            End If
        Next

    End Function

    ''' <summary>
    ''' Returns the first other placed tile whose Top lies within 10 pixels of this tile's Top,
    ''' whose Top + Height lies within 10 of this tile's, or whose span fits inside this tile's
    ''' span. For example, with this tile at Top 100 and Height 48, a tile at Top 105 matches on the
    ''' first test, and one at Top 120 with Height 20 (120 to 140) matches on the third.
    ''' </summary>
    Function FindTile_OppositeSide_Idx(ByVal Index As Integer) As Integer
        'whole method written 5/10/2013 
        'same as #1, but check for overlap within 10 pixels
        For I As Integer = 0 To 19
            If I <> Index Then
                If cTile(I).Placed Then
                    Dim Tbot As Integer = cTile(I).Top
                    Dim Ttop As Integer = cTile(I).Top + cTile(I).Height
                    Dim cBot As Integer = cTile(Index).Top
                    Dim cTop As Integer = cTile(Index).Top + cTile(Index).Height
                    If Tbot > cBot - 10 And Tbot < cBot + 10 Then 'enticing
                        Return I
                    ElseIf Ttop > cTop - 10 And Ttop < cTop + 10 Then 'enticing
                        Return I
                    ElseIf Tbot >= cBot And Ttop <= cTop Then
                        Return I
                    End If
                End If
            End If
        Next I
        ' 100 lies outside the slot range 0 to 19, so callers must test for it before using the
        ' result as an index.
        Return 100 'no match tile was found!
    End Function

    ''' <summary>
    ''' True when some other placed technology tile sits at level 4, 6 or 2 and this tile sits one
    ''' level below it (3, 5 or 1); otherwise it returns the default, False.
    ''' </summary>
    Public Function CheckHalfLightBlock(ByVal index As Integer) As Boolean
        For I As Integer = 0 To 19
            If I <> index Then
                If cTile(I).Placed And cTile(I).Technology = True Then
                    If cTile(I).Level = 4 Then
                        If cTile(index).Level = 3 Then Return True
                    ElseIf cTile(I).Level = 6 Then
                        If cTile(index).Level = 5 Then Return True
                    ElseIf cTile(I).Level = 2 Then
                        If cTile(index).Level = 1 Then Return True
                    End If
                End If
            End If
        Next I
    End Function

    ''' <summary>
    ''' Counts the same pairings as CheckHalfLightBlock, one for each other technology tile directly
    ''' above this tile. It does not test whether the tile at index is placed.
    ''' </summary>
    Public Function Find_HalfLightBlock(ByVal index As Integer) As Integer
        Dim count As Integer
        For I As Integer = 0 To 19
            If I <> index Then
                If cTile(I).Placed And cTile(I).Technology = True Then
                    If cTile(I).Level = 4 Then
                        If cTile(index).Level = 3 Then count += 1
                    ElseIf cTile(I).Level = 6 Then
                        If cTile(index).Level = 5 Then count += 1
                    ElseIf cTile(I).Level = 2 Then
                        If cTile(index).Level = 1 Then count += 1
                    End If
                End If
            End If
        Next I
        Find_HalfLightBlock = count
    End Function
    ''' <summary>
    ''' Sums Find_HalfLightBlock over placed tiles only, so each pairing of a technology tile with
    ''' the tile one level below it is counted once, from the lower tile's call.
    ''' </summary>
    Public Function HalfLightBlock() As Integer
        Dim half As Integer
        For I As Int16 = 0 To 19
            If cTile(I).Placed = True Then
                half += Find_HalfLightBlock(I)
            End If
        Next
        Return half
    End Function

    ''' <summary>
    ''' Same matching as FindTile_OppositeSide_Idx but with an 8-pixel tolerance; 100 again means no
    ''' match.
    ''' </summary>
    Function FindPad_OppositeSide_Idx(ByVal Index As Integer) As Integer
        For I As Integer = 0 To 19
            If I <> Index Then
                Dim Padbot As Integer
                Dim Padtop As Integer
                Dim ctrlbot As Integer
                Dim ctrltop As Integer
                With cTile(I)
                    If .Placed Then
                        Padbot = .Top
                        Padtop = .Top + .Height
                        ctrlbot = cTile(Index).Top
                        ctrltop = cTile(Index).Top + cTile(Index).Height
                        If Padbot > ctrlbot - 8 And Padbot < ctrlbot + 8 Then 'enticing
                            Return I
                        ElseIf Padtop > ctrltop - 8 And Padtop < ctrltop + 8 Then 'enticing
                            Return I
                        ElseIf Padbot >= ctrlbot And Padtop <= ctrltop Then
                            Return I
                        End If
                    End If
                End With
            End If
        Next I
        Return 100 'no match pad was found!
    End Function

    ''' <summary>
    ''' Counts tiles reaching into the raceway area, takes 1 off when a matched wood set is present
    ''' and 2 off otherwise, then subtracts the shared light blocks and one more if any half light
    ''' block exists. The result can be negative; AdditionalLightBlock clamps it.
    ''' </summary>
    Private Function Need_LightBlock() As Int16

        Dim NeedLB As Int16
        Dim x As Int16
        Dim TilesOnRaceway As Int16

        'find number of tiles above rcway cover
        If PreconfiguredTileOutside() And PreconfiguredTileInside() Then
            Return 0 'no lbs required
        ElseIf FindPreconfiguredTile() Then
            For I As Int16 = 0 To 19
                With cTile(I)
                    If .Placed = True Then
                        Select Case .Type
                            Case HCPAD.TileTypes.MatchedWoodSet
                                ' A matched wood set counts as one to three raceway tiles
                                ' according to its Height; heights not listed add nothing.
                                Select Case .Height
                                    Case 72, 96
                                        TilesOnRaceway = TilesOnRaceway + 1
                                    Case 120, 144
                                        TilesOnRaceway = TilesOnRaceway + 2
                                    Case 168, 192
                                        TilesOnRaceway = TilesOnRaceway + 3
                                End Select
                            Case Else
                                ' Other tiles count only when their Bottom lies more than 3 pixels
                                ' past the inside panel's Top offset by panelTop.
                                If .Bottom > Insidepanel(0).Top + panelTop + 3 Then
                                    TilesOnRaceway = TilesOnRaceway + 1
                                End If
                        End Select
                    End If
                End With
            Next
            x = TilesOnRaceway - 1
        Else
            For I As Int16 = 0 To 19
                With cTile(I)
                    If .Placed = True Then
                        If .Bottom > Insidepanel(0).Top + panelTop + 3 Then
                            TilesOnRaceway = TilesOnRaceway + 1
                        End If
                    End If
                End With
            Next
            x = TilesOnRaceway - 2
        End If

        ' Example without a matched wood set: 5 tiles past the line give x = 3, a share of 1
        ' leaves 2, and any half light block brings it to 1.
        NeedLB = x - Share_Needed_LightBlock()

        ' Only one is subtracted, however many half light blocks HalfLightBlock reports.
        If HalfLightBlock() > 0 Then
            NeedLB -= 1
        End If

        Return NeedLB
    End Function

    ''' <summary>
    ''' Counts the levels where a tile on one side is matched by an unstacked tile on the other side
    ''' at the same level, less one for the power hole, floored at 0.
    ''' </summary>
    Private Function Share_Needed_LightBlock() As Int16
        Dim I As Int16
        Dim J As Int16
        Dim K As Int16
        Dim x As Int16
        Dim Set1(3) As Int16 'corresponding to Level rows  2 3 4 5 6 7
        Dim PL As DragButton.PBDragButton.PanelLocations
        For x = 0 To 3
            Set1(x) = -1
        Next


        ' The loops below read boolFoundInside, boolFoundOutside, intTileInside and intTileOutside
        ' as they stand after this call, so it must come first.
        FindInsideOutsideTiles()

        If Not FindPreconfiguredTile() Then
            ' K rises at most once per inside slot: Exit For leaves the J loop at the first
            ' outside tile on the same level, with neither tile stacked on a level.
            For I = 0 To 9 'MAXHC = 10
                For J = 0 To 9
                    If boolFoundInside(I) And boolFoundOutside(J) Then 'tile was found to block
                        If cTile(intTileInside(I)).Placed And cTile(intTileOutside(J)).Placed Then
                            If cTile(intTileInside(I)).Level = cTile(intTileOutside(J)).Level Then
                                If cTile(intTileInside(I)).StackOnLevel <= 0 And cTile(intTileOutside(J)).StackOnLevel <= 0 Then
                                    K = K + 1
                                    Exit For
                                End If
                            End If
                        End If
                    End If
                Next J
            Next I
        Else
            For I = 0 To 19
                If cTile(I).Placed Then
                    If cTile(I).Type = HCPAD.TileTypes.MatchedWoodSet Then
                        ' The wood set's height picks the levels it covers. For example, TH_40
                        ' sets levels 2, 4 and 5 and leaves the fourth entry at -1; a height not
                        ' listed leaves all four entries at -1.
                        Select Case cTile(I).TileHeight
                            Case HCPAD.TileHeights.TH_24
                                Set1(0) = 2 : Set1(1) = 3
                            Case HCPAD.TileHeights.TH_32
                                Set1(0) = 2 : Set1(1) = 4
                            Case HCPAD.TileHeights.TH_40
                                Set1(0) = 2 : Set1(1) = 4 : Set1(2) = 5
                            Case HCPAD.TileHeights.TH_48
                                Set1(0) = 2 : Set1(1) = 4 : Set1(2) = 6
                            Case HCPAD.TileHeights.TH_56
                                Set1(0) = 2 : Set1(1) = 4 : Set1(2) = 6 : Set1(3) = 7
                            Case HCPAD.TileHeights.TH_64
                                Set1(0) = 2 : Set1(1) = 4 : Set1(2) = 6 : Set1(3) = 8
                        End Select
                        PL = cTile(I).PanelLocation

                        ' Only the first placed matched wood set decides the levels and the side.
                        Exit For
                    End If
                End If
            Next

            ' The opposite side's tiles are checked against each covered level. An entry left at
            ' -1 matches only a tile whose Level is -1. These loops do not consult the boolFound
            ' arrays.
            If PL = DragButton.PBDragButton.PanelLocations.Inside Then
                For I = 0 To 3
                    For J = 0 To 9
                        If cTile(intTileOutside(J)).Placed Then
                            If cTile(intTileOutside(J)).Level = (Set1(I)) Then
                                If cTile(intTileOutside(J)).StackOnLevel <= 0 Then
                                    K = K + 1
                                    Exit For
                                End If
                            End If
                        End If
                    Next J
                Next I
            Else
                For J = 0 To 3
                    For I = 0 To 9
                        If cTile(intTileInside(I)).Placed Then
                            If cTile(intTileInside(I)).Level = (Set1(J)) Then
                                If cTile(intTileInside(I)).StackOnLevel <= 0 Then
                                    K = K + 1
                                    Exit For
                                End If
                            End If
                        End If
                    Next I
                Next J
            End If
        End If

        'take 1 off due to LB used for power hole
        K -= 1

        ' Example: a TH_48 set on the inside with unstacked outside tiles at levels 2 and 6 gives
        ' K = 2, and after the power-hole deduction the function returns 1.
        If K >= 0 Then
            Return K
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Extra light blocks apply only to full and open panels; every other type, and any negative
    ''' count from Need_LightBlock, yields 0.
    ''' </summary>
    Private Function AdditionalLightBlock() As Double
        'count LBs needed
        If cPanel(0).Type = cHCPanel.PanelTypes.PT_Full _
        Or cPanel(0).Type = cHCPanel.PanelTypes.PT_Open Then
            Dim LBn As Double = Need_LightBlock()
            If LBn >= 0 Then
                Return LBn
            Else : Return 0
            End If
        Else : Return 0
        End If
    End Function

    ''' <summary>
    ''' Counts vertical add-ons for placed technology tiles: 2 for each double variant and 1 for
    ''' each left or right variant, across the wood, slat, laminate, fabric and green fabric types.
    ''' Example: one Technology_Wood_Dbl and one Technology_Fab_L give 3.
    ''' </summary>
    Private Function NeedVZAD_R() As Integer
        Dim NeedVZADR As Integer
        Dim I As Integer
        For I = 0 To 19

            With cTile(I)
                If .Placed Then
                    Select Case .Type
                        Case HCPAD.TileTypes.Technology_Wood_Dbl
                            NeedVZADR = NeedVZADR + 2
                            ' VZAR is a form-level total that is never reset here, so it keeps
                            ' growing with every call, while the returned value covers only this
                            ' call.
                            VZAR += 2
                        Case HCPAD.TileTypes.Technology_Wood_L, HCPAD.TileTypes.Technology_Wood_R
                            NeedVZADR = NeedVZADR + 1
                            VZAR += 1
                        Case HCPAD.TileTypes.Technology_Slat_Dbl
                            NeedVZADR = NeedVZADR + 2
                            VZAR += 2
                        Case HCPAD.TileTypes.Technology_Slat_L, HCPAD.TileTypes.Technology_Slat_R
                            NeedVZADR = NeedVZADR + 1
                            VZAR += 1
                        Case HCPAD.TileTypes.Technology_Laminate_Dbl
                            NeedVZADR = NeedVZADR + 2
                            VZAR += 2
                        Case HCPAD.TileTypes.Technology_Laminate_L, HCPAD.TileTypes.Technology_Laminate_R
                            NeedVZADR = NeedVZADR + 1
                            VZAR += 1
                        Case HCPAD.TileTypes.Technology_Fab_Dbl
                            NeedVZADR = NeedVZADR + 2
                            VZAR += 2
                        Case HCPAD.TileTypes.Technology_Fab_L, HCPAD.TileTypes.Technology_Fab_R
                            NeedVZADR = NeedVZADR + 1
                            VZAR += 1
                        Case HCPAD.TileTypes.Technology_FabGreen_Dbl
                            NeedVZADR = NeedVZADR + 2
                            VZAR += 2
                        Case HCPAD.TileTypes.Technology_FabGreen_L, HCPAD.TileTypes.Technology_FabGreen_R
                            NeedVZADR = NeedVZADR + 1
                            VZAR += 1
                    End Select
                End If
            End With
        Next
        Return NeedVZADR
    End Function

#Region " Vertical Power Harness "

    ''' <summary>
    ''' Writes one part record to file number 1 as PN, MC, QT, T3 and T5 lines. The part number
    ''' joins the width and power codes, so width "42" and power "A" give VZEP-0042-A.
    ''' </summary>
    Private Sub NonBeltlineRetrofitKit(ByVal theWidth As String, ByVal theBeltlinePower As String, ByVal T3 As String, Optional ByVal Qty As String = "1")
        PrintLine(1, "PN=" & "VZEP-00" & theWidth & "-" & theBeltlinePower)
        PrintLine(1, "MC=" & "HHN")
        PrintLine(1, "QT=" & Qty)
        PrintLine(1, "T3=" & T3)
        PrintLine(1, "T5=" & "Non Beltline Retrofit Kit")
        ' Every record in this region ends with a second T3 line that carries the form's strTag3
        ' rather than the T3 argument.
        PrintLine(1, "T3=" & strTag3)
    End Sub

    ''' <summary>
    ''' Same record layout with a VZEJ-0U00 prefix and a fixed quantity of 1.
    ''' </summary>
    Private Sub BelowWorksurfaceVerticalPowerHarness(ByVal theBeltlinePower As String, ByVal T3 As String) 'RIGHT
        PrintLine(1, "PN=" & "VZEJ-0U00-" & theBeltlinePower)
        PrintLine(1, "MC=" & "HHN")
        PrintLine(1, "QT=" & "1")
        PrintLine(1, "T3=" & T3)
        PrintLine(1, "T5=" & "Below Worksurface Vertical  Power Harness")
        PrintLine(1, "T3=" & strTag3)
    End Sub

    ''' <summary>
    ''' Same record layout with a VZEJ-0S00 prefix and a fixed quantity of 1.
    ''' </summary>
    Private Sub StandingHeightVerticalPowerHarness(ByVal theBeltlinePower As String, ByVal Tag3 As String)
        PrintLine(1, "PN=" & "VZEJ-0S00-" & theBeltlinePower)
        PrintLine(1, "MC=" & "HHN")
        PrintLine(1, "QT=" & "1")
        PrintLine(1, "T3=" & Tag3)
        PrintLine(1, "T5=" & "Standing Height Vertical Power Harness")
        PrintLine(1, "T3=" & strTag3)
    End Sub

    ''' <summary>
    ''' Same record layout with a VZEJ-0B00 prefix and a fixed quantity of 1.
    ''' </summary>
    Private Sub BeltlineVerticalPowerHarness(ByVal theBeltlinePower As String, ByVal tag3 As String)

        PrintLine(1, "PN=" & "VZEJ-0B00-" & theBeltlinePower)
        PrintLine(1, "MC=" & "HHN")
        PrintLine(1, "QT=" & "1")
        PrintLine(1, "T3=" & tag3)
        PrintLine(1, "T5=" & "Beltline Vertical Power Harness")
        PrintLine(1, "T3=" & strTag3)
    End Sub

    ''' <summary>
    ''' Same record layout with a VZEJ-0038 prefix and a fixed quantity of 1.
    ''' </summary>
    Private Sub PowerConnector(ByVal theBeltlinePower As String, ByVal tag3 As String, ByVal theWidth As String)
        PrintLine(1, "PN=" & "VZEJ-0038-" & theBeltlinePower)
        PrintLine(1, "MC=" & "HHN")
        PrintLine(1, "QT=" & "1")
        PrintLine(1, "T3=" & tag3)
        PrintLine(1, "T5=" & "Power Connector")
        PrintLine(1, "T3=" & strTag3)
    End Sub

    ''' <summary>
    ''' Same record layout; the width goes between VZEK-42 and the power code.
    ''' </summary>
    Private Sub BeltlinePowerRetrofitKit(ByVal theWidth As String, ByVal theBeltlinePower As String, ByVal tag3 As String)
        PrintLine(1, "PN=" & "VZEK-42" & theWidth & "-" & theBeltlinePower)
        PrintLine(1, "MC=" & "HHN")
        PrintLine(1, "QT=" & "1")
        PrintLine(1, "T3=" & tag3)
        PrintLine(1, "T5=" & "Beltline Power Retrofit Kit")
        PrintLine(1, "T3=" & strTag3)
    End Sub

    ''' <summary>
    ''' Writes a fixed part number with a caller-chosen quantity that defaults to "1".
    ''' </summary>
    Private Sub HardwirePowerKit(ByVal tag3 As String, Optional ByVal Qty As String = "1")
        PrintLine(1, "PN=" & "VZEK-4200-C")
        PrintLine(1, "MC=" & "HHN")
        PrintLine(1, "QT=" & Qty)
        PrintLine(1, "T3=" & tag3)
        PrintLine(1, "T5=" & "Beltline Power Retrofit Kit")
        PrintLine(1, "T3=" & strTag3)
    End Sub


#End Region

#End Region

End Class
