' Validates panel widths against the current configuration, counts the 2D and 3D components a
' panel produces, builds symbol names, and writes component records. The helpers share form state:
' cPanel(0) is the base panel, higher cPanel indexes hold stack-on heights, and tiles 0 through 19
' of cTile are scanned for placement, side and type. The two writers send INI-style sections to
' file number 1 with PrintLine, so that file must already be open for output before either is
' called. Each record's SN value comes from Symbol2DName, or from Symbol3DName, which hands pads
' to FindSymbolNm3DPad. TileInsertionPoint_3D, StackOnIPZ and TextPlacementLocation supply
' coordinates.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing
Imports C1.Win.C1Command
Imports DragButton.PBDragButton

Partial Public Class frmBuilder
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The rule set is chosen by cPanel(0).Type. Sliding doors accept only 36 or 42. Glass accepts
    ''' 24 through 48 in steps of 6, plus a conditional 18. Glass without raceway accepts 18 through
    ''' 48. Every other type is checked by height and then against placed technology tiles.
    ''' </summary>
    Private Function WidthOK(ByVal TheWidth As Integer) As Boolean
        Dim i As Short
        WidthOK = True
        If cPanel(0).Type = cHCPanel.PanelTypes.PT_SlidingDoor Then
            If TheWidth = 36 Or TheWidth = 42 Then
                WidthOK = True
            Else
                WidthOK = False
            End If
        ElseIf cPanel(0).Type = cHCPanel.PanelTypes.PT_Glass Then
            Select Case TheWidth
                Case 18
                    ' Width 18 on glass needs no raceway or beltline power and both covers N, B or
                    ' G. Unlike the other panel types, cover "O" is refused here.
                    If cPanel(0).pRacewayPower = "N" And cPanel(0).pBeltlinePower = "N" And (cPanel(0).pRacewayCover_Inside = "N" Or cPanel(0).pRacewayCover_Inside = "B" Or cPanel(0).pRacewayCover_Inside = "G") And (cPanel(0).pRacewayCover_Outside = "N" Or cPanel(0).pRacewayCover_Outside = "B" Or cPanel(0).pRacewayCover_Outside = "G") Then
                        WidthOK = True
                    Else
                        WidthOK = False
                    End If
                Case 24, 30, 36, 42, 48
                    WidthOK = True
                Case Else
                    WidthOK = False
                    Exit Function
            End Select
        ElseIf cPanel(0).Type = cHCPanel.PanelTypes.PT_Glass_NoRaceway Then
            Select Case TheWidth
                Case 18, 24, 30, 36, 42, 48
                    WidthOK = True
                Case Else
                    WidthOK = False
                    Exit Function
            End Select
        Else
            ' At 96 or taller, only width 18 can fail at this stage, so an odd width such as 66
            ' returns True. Below 96, the same 66 falls to Case Else and returns False.
            If cPanel(0).pHeight >= 96 Then
                Select Case TheWidth
                    Case 18
                        If cPanel(0).pRacewayPower = "N" And cPanel(0).pBeltlinePower = "N" And (cPanel(0).pRacewayCover_Inside = "N" Or cPanel(0).pRacewayCover_Inside = "B" Or cPanel(0).pRacewayCover_Inside = "G" Or cPanel(0).pRacewayCover_Inside = "O") And (cPanel(0).pRacewayCover_Outside = "N" Or cPanel(0).pRacewayCover_Outside = "B" Or cPanel(0).pRacewayCover_Outside = "G" Or cPanel(0).pRacewayCover_Outside = "O") Then
                            WidthOK = True
                        Else
                            WidthOK = False
                        End If
                    Case Else
                        WidthOK = True
                End Select
            Else
                Select Case TheWidth
                    Case 18
                        If cPanel(0).pRacewayPower = "N" And cPanel(0).pBeltlinePower = "N" And (cPanel(0).pRacewayCover_Inside = "N" Or cPanel(0).pRacewayCover_Inside = "B" Or cPanel(0).pRacewayCover_Inside = "G" Or cPanel(0).pRacewayCover_Inside = "O") And (cPanel(0).pRacewayCover_Outside = "N" Or cPanel(0).pRacewayCover_Outside = "B" Or cPanel(0).pRacewayCover_Outside = "G" Or cPanel(0).pRacewayCover_Outside = "O") Then
                            WidthOK = True
                        Else
                            WidthOK = False
                        End If
                        Exit Select
                    Case 24, 30, 36, 42, 48, 54, 60
                        WidthOK = True
                        Exit Select
                    Case Else
                        WidthOK = False
                End Select
            End If
            '
            'HCPAD TECH
            For i = 0 To 19
                ' This tile check runs only for the non-glass, non-sliding branch and can only
                ' turn the result to False. Any placed technology tile rejects width 18. At 24,
                ' only the double technology types reject, so a Technology_Fab_L tile at 24 keeps
                ' True.
                With cTile(i)
                    If .Placed Then
                        If .Technology Then
                            If TheWidth = 18 Then
                                WidthOK = False
                            ElseIf TheWidth = 24 Then
                                If .Type = HCPAD.TileTypes.Technology_Fab_Dbl Or .Type = HCPAD.TileTypes.Technology_FabGreen_Dbl Or .Type = HCPAD.TileTypes.Technology_Laminate_Dbl Or .Type = HCPAD.TileTypes.Technology_Slat_Dbl Or .Type = HCPAD.TileTypes.Technology_Wood_Dbl Then
                                    WidthOK = False
                                End If
                            End If
                        End If
                    End If
                End With
            Next
        End If
    End Function
    ''' <summary>
    ''' The count starts at 1 for the panel itself. Each cover and the top cap add one when not "N".
    ''' </summary>
    Private Function Component2D() As Short
        With cPanel(0)
            'Total number of components
            Component2D = 1 'Panel only at least
            If .pRacewayCover_Inside <> "N" Then Component2D = Component2D + 1
            If .pRacewayCover_Outside <> "N" Then Component2D = Component2D + 1
            If .TopCap <> "N" Then Component2D = Component2D + 1

            ' These two blocks add 2 whenever either power value is not "N", and 0 when both are
            ' "N". For example, raceway "X" with beltline "N" adds 1 through the first If, then 1
            ' through the second block's ElseIf.
            If .pRacewayPower <> "N" Then
                Component2D = Component2D + 1
            ElseIf .pBeltlinePower <> "N" Then
                Component2D = Component2D + 1
            End If
            If .pBeltlinePower <> "N" Then
                Component2D = Component2D + 1
            ElseIf .pRacewayPower <> "N" Then
                Component2D = Component2D + 1
            End If
        End With 'with cpanel(0)

        Dim iTech As Short
        ' Exit For makes any number of outside technology tiles count once. The next loop does the
        ' same for inside tiles, so the tiles add at most 2 in total.
        For iTech = 0 To 19
            If cTile(iTech).Placed Then
                If cTile(iTech).PanelLocation = PanelLocations.Outside Then
                    If cTile(iTech).Technology Then
                        Component2D = Component2D + 1 'Top Deck & Tech
                        Exit For
                    End If
                End If
            End If
        Next
        For iTech = 0 To 19
            If cTile(iTech).Placed Then
                If cTile(iTech).PanelLocation = PanelLocations.Inside Then
                    If cTile(iTech).Technology Then
                        Component2D = Component2D + 1 'Work Surface Tech
                        Exit For
                    End If
                End If
            End If
        Next
    End Function
    ''' <summary>
    ''' The base 1 is added only for the five listed panel types; any other type starts from the
    ''' function's default of 0. Power is not counted here, unlike the 2D count. Each stack-on adds
    ''' one.
    ''' </summary>
    Private Function Component3D() As Short
        With cPanel(0)
            Select Case .Type
                Case cHCPanel.PanelTypes.PT_Full, cHCPanel.PanelTypes.PT_Glass, cHCPanel.PanelTypes.PT_Glass_NoRaceway, cHCPanel.PanelTypes.PT_SlidingDoor, cHCPanel.PanelTypes.PT_Open 'Total number of components
                    Component3D = 1 'Panel only at least
            End Select
            If .StackOnCount > 0 Then
                Component3D = Component3D + .StackOnCount
            End If
            If .TopCap <> "N" Then Component3D = Component3D + 1
            If .pRacewayCover_Inside <> "N" Then Component3D = Component3D + 1
            If .pRacewayCover_Outside <> "N" Then Component3D = Component3D + 1
        End With 'with cpanel(0)

        'Add Tiles
        Dim iTech As Short
        ' Each placed tile adds one, except a MatchedWoodSet, which adds 2, 3 or 4 by height and
        ' nothing for an unlisted height. Example: a full panel with 2 stack-ons, a top cap, one
        ' cover, a 48 matched wood set and one fabric tile gives 1+2+1+1+3+1 = 9.
        For iTech = 0 To 19
            If cTile(iTech).Placed Then
                Select Case cTile(iTech).Type
                    Case HCPAD.TileTypes.MatchedWoodSet
                        Select Case cTile(iTech).TileHeight
                            Case HCPAD.TileHeights.TH_24, HCPAD.TileHeights.TH_32
                                Component3D = Component3D + 2
                            Case HCPAD.TileHeights.TH_40, HCPAD.TileHeights.TH_48
                                Component3D = Component3D + 3
                            Case HCPAD.TileHeights.TH_56, HCPAD.TileHeights.TH_64
                                Component3D = Component3D + 4
                        End Select
                    Case Else
                        Component3D = Component3D + 1
                End Select
            End If
        Next
    End Function
    Private Sub WriteSymbol_3D(ByVal MyComp As Integer, ByVal iSym As Integer, ByVal iWidth As Integer, ByVal SymType As String, ByVal RT As Short, ByVal iP As String, ByVal SymName As String, ByVal LayerColor As String)
        ' The leading blank line separates sections. The header pairs the symbol index with the
        ' component number, so iSym 2 and MyComp 4 give "[Comp_2_4]". LayerColor is prefixed with
        ' "HC3", while the 2D writer uses its color unchanged.
        PrintLine(1, "")
        PrintLine(1, "[Comp_" & iSym & "_" & MyComp & "]")
        PrintLine(1, "CT=3D" & SymType)
        PrintLine(1, "LC=HC3" + LayerColor)
        PrintLine(1, "SN=" & SymName)
        PrintLine(1, "IP=" & iP)
        PrintLine(1, "RT=" & RT)
        PrintLine(1, "EX=0") 'set EX= to 0 indicates it is hidden
    End Sub
    'Write 2D Symbol to a file
    Private Sub WriteSymbol_2D(ByVal MyComp As Integer, ByVal iSym As Integer, ByVal iWidth As Integer, ByVal SymType As String, ByVal SymName As String, ByVal LColor As String)
        ' A 2D record always sits at the origin with no rotation and is written visible, in
        ' contrast to the 3D records.
        PrintLine(1, "")
        PrintLine(1, "[Comp_" & iSym & "_" & MyComp & "]")
        PrintLine(1, "CT=2D" & SymType)
        PrintLine(1, "LC=" & LColor)
        PrintLine(1, "SN=" & SymName)
        PrintLine(1, "IP=0,0,0")
        PrintLine(1, "RT=0")
        PrintLine(1, "EX=1") 'set EX= to 0 indicates it is hidden
    End Sub
    ''' <summary>
    ''' X and Y are centered on the tile while Z is passed through as text. For example, width 30,
    ''' depth 1.5 and height "40" give "15,0.75,40".
    ''' </summary>
    Private Function TileInsertionPoint_3D(ByVal iWidth As Integer, ByVal iDepth As Double, ByVal tHeight As String) As String
        TileInsertionPoint_3D = CStr(iWidth / 2) & "," & CStr(iDepth / 2) & "," & tHeight
    End Function
    ''' <summary>
    ''' Names are "-HC1" plus the width plus a type code, and several codes append the panel's
    ''' current option letter. For example, width 36 with TopCap "W" and "TopTrim" gives "-HC136TW".
    ''' "Sliding" on a panel that is not a sliding door assigns nothing and returns the function's
    ''' default value.
    ''' </summary>
    Private Function Symbol2DName(ByVal PWidth As Integer, ByVal SymType As String) As String
        With cPanel(0)
            Select Case SymType
                Case "Full" 'panel 
                    Symbol2DName = "-HC1" & PWidth & "F_"
                Case "Glass" 'panel 
                    Symbol2DName = "-HC1" & PWidth & "FG"
                Case "Open" 'panel 
                    Symbol2DName = "-HC1" & PWidth & "FO"
                Case "Sliding" 'sliding door
                    If .Type = cHCPanel.PanelTypes.PT_SlidingDoor Then
                        If .pSlidingDoorHandRight Then
                            Symbol2DName = "-HC1" & PWidth & "DR"
                        Else
                            Symbol2DName = "-HC1" & PWidth & "DL"
                        End If
                    End If
                Case "TopTrim" 'top cap
                    Symbol2DName = "-HC1" & PWidth & "T" & .TopCap
                Case "RacewayPower" 'raceway power
                    Symbol2DName = "-HC1" & PWidth & "P" & .pRacewayPower
                Case "BeltlinePower" 'beltline power
                    Symbol2DName = "-HC1" & PWidth & "B" & .pBeltlinePower
                Case "RacewayCover1"
                    Symbol2DName = "-HC1" & PWidth & "R1" & .pRacewayCover_Inside
                Case "RacewayCover2"
                    Symbol2DName = "-HC1" & PWidth & "R2" & .pRacewayCover_Outside
                Case "TechnologyI"
                    Symbol2DName = "-HC1" & PWidth & "PI"
                Case "TechnologyO"
                    Symbol2DName = "-HC1" & PWidth & "PO"
                Case Else
                    Symbol2DName = ""
            End Select
        End With
    End Function
    ''' <summary>
    ''' Most names are "-" plus a height string plus the width plus a code ending in "3". If
    ''' pHeightSTR were "64", then "FullBase" at width 30 would give "-6430F_3". The stacker cases
    ''' read the height from cPanel(StackerIndex), so callers must pass the stack-on's index; the
    ''' default 0 would use the base panel.
    ''' </summary>
    Private Function Symbol3DName(ByVal iWidth As Integer, ByVal SymType As String, Optional ByVal StackerIndex As Short = 0, Optional ByVal PadType As HCPAD.TileTypes = HCPAD.TileTypes.None_PT, Optional ByVal PadHeight As String = "") As String
        Select Case SymType
            Case "FullBase" 'full panel - for cell
                Symbol3DName = "-" & cPanel(0).pHeightSTR & CStr(iWidth) & "F_3"
            Case "OpenBase" 'full panel - for cell
                Symbol3DName = "-" & cPanel(0).pHeightSTR & CStr(iWidth) & "FO3"
            Case "GlassBase" 'glass panel - for cell
                If cPanel(0).Type = cHCPanel.PanelTypes.PT_Glass_NoRaceway Then
                    Symbol3DName = "-" & cPanel(0).pHeightSTR & CStr(iWidth) & "FFG3"
                ElseIf cPanel(0).Type = cHCPanel.PanelTypes.PT_Glass Then
                    Symbol3DName = "-" & cPanel(0).pHeightSTR & CStr(iWidth) & "FG3"
                Else
                    Symbol3DName = ""
                End If
            Case "Sliding" 'sliding door
                If cPanel(0).pSlidingDoorHandRight Then
                    Symbol3DName = "-" & cPanel(0).pHeightSTR & CStr(iWidth) & "DR3"
                Else
                    Symbol3DName = "-" & cPanel(0).pHeightSTR & CStr(iWidth) & "DL3"
                End If
            Case "Stacker" 'full panel - for cell
                Symbol3DName = "-" & cPanel(StackerIndex).pHeightSTR & CStr(iWidth) & "S_3"
            Case "GlassStacker" 'glass panel - for stacker
                Symbol3DName = "-" & cPanel(StackerIndex).pHeightSTR & CStr(iWidth) & "G_3"
            Case "TopTrim" 'top cap
                ' "HS" and "HG" share the TS3 symbol, and any other top cap value yields an empty
                ' name. Top trim uses "__" in place of a height.
                If cPanel(0).TopCap = "W" Then
                    Symbol3DName = "-__" & CStr(iWidth) & "TW3"
                ElseIf cPanel(0).TopCap = "A" Then
                    Symbol3DName = "-__" & CStr(iWidth) & "T_3"
                ElseIf cPanel(0).TopCap = "HS" Or cPanel(0).TopCap = "HG" Then
                    Symbol3DName = "-__" & CStr(iWidth) & "TS3"
                Else
                    Symbol3DName = ""
                End If
            Case "RacewayCover1" 'raceway cover 1
                ' Covers use the fixed prefix "08" instead of the panel height. For example, width
                ' 24 with inside cover "B" gives "-0824RB3".
                Symbol3DName = "-08" + CStr(iWidth) & "R" & cPanel(0).pRacewayCover_Inside & "3"
            Case "RacewayCover2" 'raceway cover 2
                Symbol3DName = "-08" + CStr(iWidth) & "R" & cPanel(0).pRacewayCover_Outside & "3"
            Case "Pad" 'straight edge pad
                Symbol3DName = FindSymbolNm3DPad(iWidth, PadType, PadHeight)
            Case Else
                Symbol3DName = ""
        End Select
    End Function
    ''' <summary>
    ''' The name is "-" plus PadHeight plus the width plus a suffix chosen by tile type. For
    ''' example, "40", 36 and Wood give "-4036PW3". Fabric, Special and Fabric_Green share PA3, and
    ''' a MatchedWoodSet shares the wood suffix. Slat technology tiles get their own PSB3, PSL3 and
    ''' PSR3 suffixes apart from the other technology types.
    ''' </summary>
    Private Function FindSymbolNm3DPad(ByVal iWid As Integer, ByVal PadType As HCPAD.TileTypes, ByVal PadHeight As String) As String
        Dim OutStr As String
        OutStr = PadHeight & CStr(iWid)
        OutStr = "-" & OutStr
        Select Case PadType
            Case HCPAD.TileTypes.Fabric, HCPAD.TileTypes.Special, HCPAD.TileTypes.Fabric_Green
                FindSymbolNm3DPad = OutStr & "PA3"
            Case HCPAD.TileTypes.Wood, HCPAD.TileTypes.MatchedWoodSet
                FindSymbolNm3DPad = OutStr & "PW3"
            Case HCPAD.TileTypes.Laminate
                FindSymbolNm3DPad = OutStr & "PL3"
            Case HCPAD.TileTypes.Steel
                FindSymbolNm3DPad = OutStr & "PP3"
            Case HCPAD.TileTypes.Markerboard
                FindSymbolNm3DPad = OutStr & "PM3"
            Case HCPAD.TileTypes.Technology_Fab_Dbl, HCPAD.TileTypes.Technology_FabGreen_Dbl, HCPAD.TileTypes.Technology_Wood_Dbl, HCPAD.TileTypes.Technology_Laminate_Dbl
                FindSymbolNm3DPad = OutStr & "PT3"
            Case HCPAD.TileTypes.Technology_Fab_L, HCPAD.TileTypes.Technology_FabGreen_L, HCPAD.TileTypes.Technology_Wood_L, HCPAD.TileTypes.Technology_Laminate_L
                FindSymbolNm3DPad = OutStr & "PTL3"
            Case HCPAD.TileTypes.Technology_Fab_R, HCPAD.TileTypes.Technology_FabGreen_R, HCPAD.TileTypes.Technology_Wood_R, HCPAD.TileTypes.Technology_Laminate_R
                FindSymbolNm3DPad = OutStr & "PTR3"
            Case HCPAD.TileTypes.Slat
                FindSymbolNm3DPad = OutStr & "PS3"
            Case HCPAD.TileTypes.Technology_Slat_Dbl
                FindSymbolNm3DPad = OutStr & "PSB3"
            Case HCPAD.TileTypes.Technology_Slat_L
                FindSymbolNm3DPad = OutStr & "PSL3"
            Case HCPAD.TileTypes.Technology_Slat_R
                FindSymbolNm3DPad = OutStr & "PSR3"
            Case HCPAD.TileTypes.Open
                FindSymbolNm3DPad = OutStr & "PO3"
            Case HCPAD.TileTypes.Glass
                FindSymbolNm3DPad = OutStr & "PY3"
            ' Any type not listed, including the None_PT default that Symbol3DName passes, returns
            ' "", so callers get an empty name rather than an error.
            Case Else ' _blank 
                FindSymbolNm3DPad = ""
        End Select
    End Function
    ''' <summary>
    ''' StackOn1 is tested first and wins if both flags are set. With neither flag, TempZ keeps its
    ''' default and the result is "0". For a second stack-on, the heights of cPanel(0) and cPanel(1)
    ''' are summed before subtracting 0.91. If cmm.ConvertStrToDbl yields 64 and 16, the result is
    ''' "79.09".
    ''' </summary>
    Private Function StackOnIPZ(ByVal StackOn1 As Boolean, ByVal StackOn2 As Boolean) As String
        Dim TempZ As Double
        If StackOn1 Then
            TempZ = cmm.ConvertStrToDbl(cPanel(0).pHeightSTR) - 0.91
        ElseIf StackOn2 Then
            TempZ = cmm.ConvertStrToDbl(cPanel(0).pHeightSTR) + cmm.ConvertStrToDbl(cPanel(1).pHeightSTR) - 0.91
        End If
        StackOnIPZ = CStr(TempZ)
    End Function
    ''' <summary>
    ''' X, Y and Z are ByRef, so an attribute code not listed leaves the caller's values unchanged.
    ''' CShort rounds to the nearest even integer on a tie. For example, an arrow with width 30 and
    ''' depth 1.5 gets X 15 and Y CShort(6.5), which is 6.
    ''' </summary>
    Private Sub TextPlacementLocation(ByVal iAttribute As Short, ByVal iWidth As Integer, ByVal iDepth As Double, ByRef X As Short, ByRef Y As Short, ByRef Z As Short)
        Select Case iAttribute
            Case 1, 4, 8, 9, 10, 11 'text (panel label), Door, blank, mannings back strap, holes, bevel
                X = 0 : Y = 0 : Z = 0
            Case 2 'power
                X = 0 : Y = -1 : Z = 0
            Case 3 'arrow
                X = CShort(iWidth / 2) : Y = CShort(iDepth + 5) : Z = 0
            Case 5 'Top Of Panel
                X = 0 : Y = CShort(iDepth) : Z = 0
            Case 6 'bottom of panel
                X = CShort(iWidth) : Y = CShort(iDepth) : Z = 0
            Case 7 'bottom of panel
                X = CShort(iWidth) : Y = 0 : Z = 0
        End Select
    End Sub
End Class
