' Writes the builder's current panel design to an MSB text file made of INI-style sections. The
' file has a [Global] header, then a pair of [Sym_n] symbols (2D, then 3D) for each tile width
' from 18 to 60 in steps of 6 that WidthOK accepts, then one final heat-connector symbol. Save_MSB
' takes everything from form state: cPanel(0) and its stack panels, the cTile array reached
' through the inside and outside tile lists, cboTypes and lblTotalHeight. Component lines go
' through WriteSymbol_2D and WriteSymbol_3D, whose names and insertion points come from
' Symbol2DName, Symbol3DName, TileInsertionPoint_3D and NewHeights. The 2D text attributes are
' placed by TextPlacementLocation and filled by FindAttribute, and all output goes through VB file
' number 1, which is closed at the end whether or not an error was caught.
Option Strict Off
Option Explicit On

Imports C1.Win.C1Command
Imports System.Drawing.Printing

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites the file at FilePath from scratch. Symbols are numbered 1 to NumberOfSymbols, with
    ''' odd numbers for 2D and even numbers for the 3D partner at the same width, and the ELE symbol
    ''' follows at NumberOfSymbols + 1. Errors are shown in a message box and are not raised to the
    ''' caller.
    ''' </summary>
    Private Sub Save_MSB(ByVal FilePath As String)
        'create MSB file
        Dim NumberOfSymbols, WidthIndex, stackoncount As Integer
        ' Header component count, taken from Component2D or Component3D and not from CountComp, so
        ' the conditions that decide which components get written below are computed separately
        ' from this count.
        Dim NumberOfComponents As Short
        ' Depth written as PD, also used for the W2 corner and passed to every 3D insertion point.
        Dim PD1 As Double
        ' Current tile width; if no width passes WidthOK it keeps the Integer default 0 and the
        ' symbol loop never runs.
        Dim lngBaseWidth As Integer
        Dim count1 As Integer
        Dim Index As Integer
        Dim indexMN As Integer
        ' Running component number inside one symbol; each WriteSymbol call takes the next value,
        ' and the 3D tile names embed it, e.g. In_Tile_4.
        Dim CountComp As Integer
        ' Number of [Attr] sections announced in the symbol header: 11 for 2D, 0 for 3D.
        Dim CountAtt As Short
        Dim TP, LevelOrDepth As String
        Dim x As Short
        ' Text insertion coordinates for one 2D attribute, joined into the TP line.
        Dim intX, intY, intZ As Short
        Dim AT, AP, AV, AJ As String

        Try
            ' Runs before anything is written; the tile sections below read boolFoundInside,
            ' intTileInside, boolFoundOutside and intTileOutside.
            FindInsideOutsideTiles()

            'Check if FilePath is valid
            If FilePath = "" Then
                MsgBox("No file path specified to save to.", MsgBoxStyle.Exclamation, "  No Save Path Specified")
                ' Leaves before any file is opened, so the FileClose after End Try is not reached
                ' on this path.
                Exit Sub
            End If

            ' Dir returns a non-empty name only when the file exists, so any earlier file is
            ' deleted and the new one holds only this save.
            If Dir(FilePath) <> "" Then
                Kill(FilePath)
            End If

            ' Frees file number 1 in case it is still open, so FileOpen can reuse that number.
            FileClose(1)

            ' Output mode; each PrintLine below adds the next line in order, so the section order
            ' in the file follows the order of the code.
            FileOpen(1, FilePath, OpenMode.Output)

            'first count how many symbols have this width
            NumberOfSymbols = 0
            ' Eight candidate widths: 18, 24, 30, 36, 42, 48, 54 and 60.
            For WidthIndex = 18 To 60 Step 6
                If WidthOK(WidthIndex) = True Then
                    NumberOfSymbols = NumberOfSymbols + 1
                End If
            Next WidthIndex
            ' Each usable width yields one 2D and one 3D symbol, e.g. WidthOK true only for 24 and
            ' 36 gives 4.
            NumberOfSymbols = NumberOfSymbols * 2

            'find the first width that is okay
            For WidthIndex = 18 To 60 Step 6
                If WidthOK(WidthIndex) = True Then
                    ' Starting width for the symbol loop; later widths are reached by the +6 step
                    ' after each 3D symbol and by the skip loop inside the loop.
                    lngBaseWidth = WidthIndex
                    Exit For
                End If
            Next WidthIndex

            ' Fixed depth; with it W2 below always has a second value of 3 + 15 = 18.
            PD1 = 3

            PrintLine(1, "[Global]")
            ' One more than the width symbols, to count the ELE symbol appended after the loop;
            ' with no usable width this is NumSym=1 and only that symbol is written.
            PrintLine(1, "NumSym=" & CStr(NumberOfSymbols + 1))
            PrintLine(1, "IF=HC")
            'get type from combo box
            PrintLine(1, "TY=" & Trim(cboTypes.Text))
            PrintLine(1, "MF=HHN")
            PrintLine(1, "SS= ")
            PrintLine(1, "SL=-HCSMT.SYL")

            For count1 = 1 To NumberOfSymbols
                stackoncount = count1
                ' Odd numbers are the 2D symbol of a width and even numbers its 3D partner; the
                ' list stops at 15 because eight widths give at most 16 symbols.
                If count1 = 1 Or count1 = 3 Or count1 = 5 Or count1 = 7 Or count1 = 9 Or count1 = 11 Or count1 = 13 Or count1 = 15 Then
                    LevelOrDepth = "2D"
                    NumberOfComponents = Component2D()
                    ' 2D symbols carry the 11 text attributes written after their components, and
                    ' 3D symbols carry none.
                    CountAtt = 11
                Else
                    LevelOrDepth = "3D"
                    NumberOfComponents = Component3D()
                    CountAtt = 0
                End If
                ' Steps past widths that WidthOK rejects, e.g. after the 3D symbol at 24 the width
                ' is 30, and if 30 is rejected but 36 accepted the next 2D symbol uses 36.
                Do While WidthOK(lngBaseWidth) = False And lngBaseWidth < 60
                    lngBaseWidth = lngBaseWidth + 6
                Loop
                ' True only when every width from the current one up to 60 is rejected; the symbol
                ' is then skipped and its number is left unused in the file.
                If WidthOK(lngBaseWidth) = False Then
                    GoTo NextCount1
                End If
                PrintLine(1, "")
                PrintLine(1, "[Sym_" & CStr(stackoncount) & "]")
                PrintLine(1, "NumComp=" & CStr(NumberOfComponents))
                PrintLine(1, "NumAttr=" & CStr(CountAtt))
                ' Substring(0) returns the whole string, so ST is written as 2D or 3D.
                PrintLine(1, "ST=" & LevelOrDepth.Substring(0))
                PrintLine(1, "PW=" & CStr(lngBaseWidth)) 'pw = tile width
                PrintLine(1, "PD=" & CStr(PD1))
                PrintLine(1, "W1=-6,-6")
                ' Second window corner, e.g. width 24 with PD1 3 writes W2=30,18.
                PrintLine(1, "W2=" & CStr(lngBaseWidth + 6) & "," & CStr(PD1 + 15))
                'get type from combo box
                If LevelOrDepth = "2D" Then
                    ' Block name is the width followed by the trimmed type text; the 3D branch
                    ' adds -3 to the same name.
                    PrintLine(1, "BL=" & lngBaseWidth.ToString() & Trim(cboTypes.Text))
                Else
                    PrintLine(1, "BL=" & lngBaseWidth.ToString() & Trim(cboTypes.Text) & "-3") '2-21-12
                End If
                PrintLine(1, "IP=0,0,0")

                '2D component infor
                If LevelOrDepth = "2D" Then
                    ' The base is always component 1, and each optional part that follows takes
                    ' the next number.
                    CountComp = 1
                    'Write base symbol
                    If cPanel(0).Type = cHCPanel.PanelTypes.PT_Glass Then
                        ' Base symbol and label are chosen from the first panel's type; any type
                        ' not listed here falls through to the full base.
                        WriteSymbol_2D(CountComp, stackoncount, lngBaseWidth, " Glass Base", Symbol2DName(lngBaseWidth, "Glass"), "Panel_201-001")
                    ElseIf cPanel(0).Type = cHCPanel.PanelTypes.PT_Glass_NoRaceway Then
                        WriteSymbol_2D(CountComp, stackoncount, lngBaseWidth, " Glass w/o Raceway Cover", Symbol2DName(lngBaseWidth, "Glass"), "Panel_201-001")
                    ElseIf cPanel(0).Type = cHCPanel.PanelTypes.PT_SlidingDoor Then
                        WriteSymbol_2D(CountComp, stackoncount, lngBaseWidth, " Sliding Door", Symbol2DName(lngBaseWidth, "Sliding"), "Panel_201-001") 'Sliding Door
                    ElseIf cPanel(0).Type = cHCPanel.PanelTypes.PT_Open Then
                        WriteSymbol_2D(CountComp, stackoncount, lngBaseWidth, " Open Base", Symbol2DName(lngBaseWidth, "Open"), "Panel_201-001")
                    Else
                        WriteSymbol_2D(CountComp, stackoncount, lngBaseWidth, " Full Base", Symbol2DName(lngBaseWidth, "Full"), "Panel_201-001")
                    End If

                    'top trim
                    If cPanel(0).TopCap <> "N" Then
                        ' Each optional part is written only when its flag holds something other
                        ' than N.
                        CountComp = CountComp + 1
                        WriteSymbol_2D(CountComp, stackoncount, lngBaseWidth, " Top Trim", Symbol2DName(lngBaseWidth, "TopTrim"), "TopTrim-254")
                    End If

                    'racewaycover inside/outside
                    If cPanel(0).pRacewayCover_Inside <> "N" Then
                        CountComp = CountComp + 1
                        WriteSymbol_2D(CountComp, stackoncount, lngBaseWidth, " Raceway Cover", Symbol2DName(lngBaseWidth, "RacewayCover1"), "Panel_201-001")
                    End If
                    If cPanel(0).pRacewayCover_Outside <> "N" Then
                        CountComp = CountComp + 1
                        WriteSymbol_2D(CountComp, stackoncount, lngBaseWidth, " Raceway Cover", Symbol2DName(lngBaseWidth, "RacewayCover2"), "Panel_201-001")
                    End If

                    'raceway/beltline power
                    If cPanel(0).pRacewayPower <> "N" Then
                        ' Either raceway power or beltline power being set writes a raceway power
                        ' component, and the next block does the same for beltline power, so
                        ' setting either flag writes both components.
                        CountComp = CountComp + 1
                        WriteSymbol_2D(CountComp, stackoncount, lngBaseWidth, " Raceway Power", Symbol2DName(lngBaseWidth, "RacewayPower"), "Panel_201-001")
                    ElseIf cPanel(0).pBeltlinePower <> "N" Then
                        CountComp = CountComp + 1
                        WriteSymbol_2D(CountComp, stackoncount, lngBaseWidth, " Raceway Power", Symbol2DName(lngBaseWidth, "RacewayPower"), "Panel_201-001")
                    End If

                    If cPanel(0).pBeltlinePower <> "N" Then
                        CountComp = CountComp + 1
                        WriteSymbol_2D(CountComp, stackoncount, lngBaseWidth, " Beltline Power", Symbol2DName(lngBaseWidth, "BeltlinePower"), "Panel_201-001")
                    ElseIf cPanel(0).pRacewayPower <> "N" Then
                        CountComp = CountComp + 1
                        WriteSymbol_2D(CountComp, stackoncount, lngBaseWidth, " Beltline Power", Symbol2DName(lngBaseWidth, "BeltlinePower"), "Panel_201-001")
                    End If

                    'inside tile
                    For Index = 1 To 11
                        ' Slots are tried from 1 to 11; slots whose tile is not both placed and
                        ' technology are passed over, and Exit For stops at the first match, so at
                        ' most one inside technology component is written.
                        If (boolFoundInside(Index) = True) Then 'Yes

                            If cTile(intTileInside(Index)).Placed = True And cTile(intTileInside(Index)).Technology = True Then
                                CountComp = CountComp + 1
                                ' Layer name is ELECT- followed by the tile's ACADColor.
                                WriteSymbol_2D(CountComp, stackoncount, lngBaseWidth, " Panel", Symbol2DName(lngBaseWidth, "TechnologyI"), "ELECT-" & cTile(intTileInside(Index)).ACADColor)
                                Exit For
                            End If
                        End If
                    Next Index

                    'outside tile
                    For Index = 1 To 11
                        If (boolFoundOutside(Index) = True) Then 'Yes

                            ' Same first-match search for the outside tiles, written with the
                            ' TechnologyO symbol.
                            If cTile(intTileOutside(Index)).Placed = True And cTile(intTileOutside(Index)).Technology = True Then
                                CountComp = CountComp + 1
                                WriteSymbol_2D(CountComp, stackoncount, lngBaseWidth, " Panel", Symbol2DName(lngBaseWidth, "TechnologyO"), "ELECT-" & cTile(intTileOutside(Index)).ACADColor)
                                Exit For
                            End If
                        End If
                    Next Index

                Else
                    '3D component information

                    CountComp = 1
                    'Write base symbol
                    If cPanel(0).Type = cHCPanel.PanelTypes.PT_Glass Then
                        ' 3D base at the origin with no rotation; both glass types use the
                        ' GlassBase symbol.
                        WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "GlassBase", 0, "0,0,0", Symbol3DName(lngBaseWidth, "GlassBase", 0, HCPAD.TileTypes.None_PT, ""), "Panel_201-001")
                    ElseIf cPanel(0).Type = cHCPanel.PanelTypes.PT_Glass_NoRaceway Then
                        WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "GlassBase", 0, "0,0,0", Symbol3DName(lngBaseWidth, "GlassBase", 0, HCPAD.TileTypes.None_PT, ""), "Panel_201-001")
                    ElseIf cPanel(0).Type = cHCPanel.PanelTypes.PT_SlidingDoor Then
                        WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "Sliding", 0, "0,0,0", Symbol3DName(lngBaseWidth, "SlidingDoor", 0, HCPAD.TileTypes.None_PT, ""), "Panel_201-001")
                    ElseIf cPanel(0).Type = cHCPanel.PanelTypes.PT_Open Then
                        WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "OpenBase", 0, "0,0,0", Symbol3DName(lngBaseWidth, "OpenBase", 0, HCPAD.TileTypes.None_PT, ""), "Panel_201-001")
                    Else
                        WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "FullBase", 0, "0,0,0", Symbol3DName(lngBaseWidth, "FullBase", 0, HCPAD.TileTypes.None_PT, ""), "Panel_201-001")
                    End If

                    ' Stack panels are held in cPanel(1) and cPanel(2), and StackOnCount on the
                    ' first panel gives how many; any other count writes no stack component.
                    If cPanel(0).StackOnCount = 1 Then 'One Stack
                        CountComp = CountComp + 1
                        If cPanel(1).Type = cHCPanel.PanelTypes.PT_Stack Then
                            ' The first stack gets its Z from StackOnIPZ(True, False) and uses
                            ' symbol variant 1.
                            WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "Stacker", 0, "0,0," & StackOnIPZ(True, False), Symbol3DName(lngBaseWidth, "Stacker", 1, HCPAD.TileTypes.None_PT, ""), "Panel_201-001")
                        ElseIf cPanel(1).Type = cHCPanel.PanelTypes.PT_GlassStack Then
                            WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "GlassStacker", 0, "0,0," & StackOnIPZ(True, False), Symbol3DName(lngBaseWidth, "GlassStacker", 1, HCPAD.TileTypes.None_PT, ""), "Panel_201-001")
                        End If
                    ElseIf cPanel(0).StackOnCount = 2 Then 'Two Stacks
                        For indexMN = 1 To 2
                            CountComp = CountComp + 1
                            If cPanel(indexMN).Type = cHCPanel.PanelTypes.PT_Stack Then
                                If indexMN = 1 Then
                                    WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "Stacker", 0, "0,0," & StackOnIPZ(True, False), Symbol3DName(lngBaseWidth, "Stacker", 1, HCPAD.TileTypes.None_PT, ""), "Panel_201-001")
                                Else
                                    ' The second stack gets its Z from StackOnIPZ(False, True) and
                                    ' uses variant 2.
                                    WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "Stacker", 0, "0,0," & StackOnIPZ(False, True), Symbol3DName(lngBaseWidth, "Stacker", 2, HCPAD.TileTypes.None_PT, ""), "Panel_201-001")
                                End If
                            ElseIf cPanel(indexMN).Type = cHCPanel.PanelTypes.PT_GlassStack Then
                                If indexMN = 1 Then
                                    WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "GlassStacker", 0, "0,0," & StackOnIPZ(True, False), Symbol3DName(lngBaseWidth, "GlassStacker", 1, HCPAD.TileTypes.None_PT, ""), "Panel_201-001")
                                Else
                                    WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "GlassStacker", 0, "0,0," & StackOnIPZ(False, True), Symbol3DName(lngBaseWidth, "GlassStacker", 2, HCPAD.TileTypes.None_PT, ""), "Panel_201-001")
                                End If
                            End If
                        Next indexMN
                    End If

                    ' For each of the 11 slots the inside tile is written before the outside tile,
                    ' so the component numbers alternate between inside and outside pads.
                    For Index = 1 To 11
                        If boolFoundInside(Index) = True Then
                            Select Case cTile(intTileInside(Index)).Type
                                ' Matched wood sets are split into stacked pads: a 16 at level 1
                                ' always, then height-specific pieces whose heights add up to the
                                ' tile height, e.g. TH_40 gives 16 + 16 + 8.
                                Case HCPAD.TileTypes.MatchedWoodSet
                                    CountComp = CountComp + 1
                                    ' Layer label joins FindTileColorLabel's result for the tile's
                                    ' button colour and index with its ACADColor.
                                    WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "In_Tile_" & CStr(CountComp), 0, TileInsertionPoint_3D(lngBaseWidth, PD1, NewHeights(1, HCPAD.TileHeights.TH_16)), Symbol3DName(lngBaseWidth, "Pad", 0, cTile(intTileInside(Index)).Type, "16"), FindTileColorLabel(cTile(intTileInside(Index)).ButtonColor, intTileInside(Index)) & "-" & cTile(intTileInside(Index)).ACADColor)
                                    ' Any TileHeight not listed here leaves only the level 1 pad.
                                    Select Case cTile(intTileInside(Index)).TileHeight
                                        Case HCPAD.TileHeights.TH_24
                                            CountComp = CountComp + 1
                                            ' 24 = 16 + 8, with the 8 piece at level 3.
                                            WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "In_Tile_" & CStr(CountComp), 0, TileInsertionPoint_3D(lngBaseWidth, PD1, NewHeights(3, HCPAD.TileHeights.TH_8)), Symbol3DName(lngBaseWidth, "Pad", 0, cTile(intTileInside(Index)).Type, "08"), FindTileColorLabel(cTile(intTileInside(Index)).ButtonColor, intTileInside(Index)) & "-" & cTile(intTileInside(Index)).ACADColor)
                                        Case HCPAD.TileHeights.TH_32
                                            CountComp = CountComp + 1
                                            ' 32 = 16 + 16, at levels 1 and 3.
                                            WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "In_Tile_" & CStr(CountComp), 0, TileInsertionPoint_3D(lngBaseWidth, PD1, NewHeights(3, HCPAD.TileHeights.TH_16)), Symbol3DName(lngBaseWidth, "Pad", 0, cTile(intTileInside(Index)).Type, "16"), FindTileColorLabel(cTile(intTileInside(Index)).ButtonColor, intTileInside(Index)) & "-" & cTile(intTileInside(Index)).ACADColor)
                                        Case HCPAD.TileHeights.TH_40
                                            CountComp = CountComp + 1
                                            ' 40 = 16 + 16 + 8, at levels 1, 3 and 4.
                                            WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "In_Tile_" & CStr(CountComp), 0, TileInsertionPoint_3D(lngBaseWidth, PD1, NewHeights(3, HCPAD.TileHeights.TH_16)), Symbol3DName(lngBaseWidth, "Pad", 0, cTile(intTileInside(Index)).Type, "16"), FindTileColorLabel(cTile(intTileInside(Index)).ButtonColor, intTileInside(Index)) & "-" & cTile(intTileInside(Index)).ACADColor)
                                            CountComp = CountComp + 1
                                            WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "In_Tile_" & CStr(CountComp), 0, TileInsertionPoint_3D(lngBaseWidth, PD1, NewHeights(4, HCPAD.TileHeights.TH_8)), Symbol3DName(lngBaseWidth, "Pad", 0, cTile(intTileInside(Index)).Type, "08"), FindTileColorLabel(cTile(intTileInside(Index)).ButtonColor, intTileInside(Index)) & "-" & cTile(intTileInside(Index)).ACADColor)
                                        Case HCPAD.TileHeights.TH_48
                                            CountComp = CountComp + 1
                                            ' 48 = three 16 pieces, at levels 1, 3 and 5.
                                            WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "In_Tile_" & CStr(CountComp), 0, TileInsertionPoint_3D(lngBaseWidth, PD1, NewHeights(3, HCPAD.TileHeights.TH_16)), Symbol3DName(lngBaseWidth, "Pad", 0, cTile(intTileInside(Index)).Type, "16"), FindTileColorLabel(cTile(intTileInside(Index)).ButtonColor, intTileInside(Index)) & "-" & cTile(intTileInside(Index)).ACADColor)
                                            CountComp = CountComp + 1
                                            WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "In_Tile_" & CStr(CountComp), 0, TileInsertionPoint_3D(lngBaseWidth, PD1, NewHeights(5, HCPAD.TileHeights.TH_16)), Symbol3DName(lngBaseWidth, "Pad", 0, cTile(intTileInside(Index)).Type, "16"), FindTileColorLabel(cTile(intTileInside(Index)).ButtonColor, intTileInside(Index)) & "-" & cTile(intTileInside(Index)).ACADColor)
                                        Case HCPAD.TileHeights.TH_56
                                            CountComp = CountComp + 1
                                            ' 56 = three 16 pieces at levels 1, 3 and 5, plus an 8
                                            ' at level 6.
                                            WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "In_Tile_" & CStr(CountComp), 0, TileInsertionPoint_3D(lngBaseWidth, PD1, NewHeights(3, HCPAD.TileHeights.TH_16)), Symbol3DName(lngBaseWidth, "Pad", 0, cTile(intTileInside(Index)).Type, "16"), FindTileColorLabel(cTile(intTileInside(Index)).ButtonColor, intTileInside(Index)) & "-" & cTile(intTileInside(Index)).ACADColor)
                                            CountComp = CountComp + 1
                                            WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "In_Tile_" & CStr(CountComp), 0, TileInsertionPoint_3D(lngBaseWidth, PD1, NewHeights(5, HCPAD.TileHeights.TH_16)), Symbol3DName(lngBaseWidth, "Pad", 0, cTile(intTileInside(Index)).Type, "16"), FindTileColorLabel(cTile(intTileInside(Index)).ButtonColor, intTileInside(Index)) & "-" & cTile(intTileInside(Index)).ACADColor)
                                            CountComp = CountComp + 1
                                            WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "In_Tile_" & CStr(CountComp), 0, TileInsertionPoint_3D(lngBaseWidth, PD1, NewHeights(6, HCPAD.TileHeights.TH_8)), Symbol3DName(lngBaseWidth, "Pad", 0, cTile(intTileInside(Index)).Type, "08"), FindTileColorLabel(cTile(intTileInside(Index)).ButtonColor, intTileInside(Index)) & "-" & cTile(intTileInside(Index)).ACADColor)
                                        Case HCPAD.TileHeights.TH_64
                                            CountComp = CountComp + 1
                                            ' 64 = four 16 pieces, at levels 1, 3, 5 and 7.
                                            WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "In_Tile_" & CStr(CountComp), 0, TileInsertionPoint_3D(lngBaseWidth, PD1, NewHeights(3, HCPAD.TileHeights.TH_16)), Symbol3DName(lngBaseWidth, "Pad", 0, cTile(intTileInside(Index)).Type, "16"), FindTileColorLabel(cTile(intTileInside(Index)).ButtonColor, intTileInside(Index)) & "-" & cTile(intTileInside(Index)).ACADColor)
                                            CountComp = CountComp + 1
                                            WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "In_Tile_" & CStr(CountComp), 0, TileInsertionPoint_3D(lngBaseWidth, PD1, NewHeights(5, HCPAD.TileHeights.TH_16)), Symbol3DName(lngBaseWidth, "Pad", 0, cTile(intTileInside(Index)).Type, "16"), FindTileColorLabel(cTile(intTileInside(Index)).ButtonColor, intTileInside(Index)) & "-" & cTile(intTileInside(Index)).ACADColor)
                                            CountComp = CountComp + 1
                                            WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "In_Tile_" & CStr(CountComp), 0, TileInsertionPoint_3D(lngBaseWidth, PD1, NewHeights(7, HCPAD.TileHeights.TH_16)), Symbol3DName(lngBaseWidth, "Pad", 0, cTile(intTileInside(Index)).Type, "16"), FindTileColorLabel(cTile(intTileInside(Index)).ButtonColor, intTileInside(Index)) & "-" & cTile(intTileInside(Index)).ACADColor)
                                    End Select
                                Case Else
                                    CountComp = CountComp + 1
                                    ' Any other tile type is a single pad at its own Level and
                                    ' TileHeight, with its HeightSTR in the symbol name.
                                    WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "In_Tile_" & CStr(CountComp), 0, TileInsertionPoint_3D(lngBaseWidth, PD1, NewHeights(cTile(intTileInside(Index)).Level, cTile(intTileInside(Index)).TileHeight)), Symbol3DName(lngBaseWidth, "Pad", 0, cTile(intTileInside(Index)).Type, cTile(intTileInside(Index)).HeightSTR), FindTileColorLabel(cTile(intTileInside(Index)).ButtonColor, intTileInside(Index)) & "-" & cTile(intTileInside(Index)).ACADColor)
                            End Select
                        End If
                        If boolFoundOutside(Index) = True Then

                            Select Case cTile(intTileOutside(Index)).Type
                                ' Outside pads follow the same splitting as the inside ones, with
                                ' a 180 rotation and Out_Tile_ names.
                                Case HCPAD.TileTypes.MatchedWoodSet
                                    CountComp = CountComp + 1
                                    WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "Out_Tile_" & CStr(CountComp), 180, TileInsertionPoint_3D(lngBaseWidth, PD1, NewHeights(1, HCPAD.TileHeights.TH_16)), Symbol3DName(lngBaseWidth, "Pad", 0, cTile(intTileOutside(Index)).Type, "16"), FindTileColorLabel(cTile(intTileOutside(Index)).ButtonColor, intTileOutside(Index)) & "-" & cTile(intTileOutside(Index)).ACADColor)
                                    Select Case cTile(intTileOutside(Index)).TileHeight
                                        Case HCPAD.TileHeights.TH_24
                                            CountComp = CountComp + 1
                                            WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "Out_Tile_" & CStr(CountComp), 180, TileInsertionPoint_3D(lngBaseWidth, PD1, NewHeights(3, HCPAD.TileHeights.TH_8)), Symbol3DName(lngBaseWidth, "Pad", 0, cTile(intTileOutside(Index)).Type, "08"), FindTileColorLabel(cTile(intTileOutside(Index)).ButtonColor, intTileOutside(Index)) & "-" & cTile(intTileOutside(Index)).ACADColor)
                                        Case HCPAD.TileHeights.TH_32
                                            CountComp = CountComp + 1
                                            WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "Out_Tile_" & CStr(CountComp), 180, TileInsertionPoint_3D(lngBaseWidth, PD1, NewHeights(3, HCPAD.TileHeights.TH_16)), Symbol3DName(lngBaseWidth, "Pad", 0, cTile(intTileOutside(Index)).Type, "16"), FindTileColorLabel(cTile(intTileOutside(Index)).ButtonColor, intTileOutside(Index)) & "-" & cTile(intTileOutside(Index)).ACADColor)
                                        Case HCPAD.TileHeights.TH_40
                                            CountComp = CountComp + 1
                                            WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "Out_Tile_" & CStr(CountComp), 180, TileInsertionPoint_3D(lngBaseWidth, PD1, NewHeights(3, HCPAD.TileHeights.TH_16)), Symbol3DName(lngBaseWidth, "Pad", 0, cTile(intTileOutside(Index)).Type, "16"), FindTileColorLabel(cTile(intTileOutside(Index)).ButtonColor, intTileOutside(Index)) & "-" & cTile(intTileOutside(Index)).ACADColor)
                                            CountComp = CountComp + 1
                                            WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "Out_Tile_" & CStr(CountComp), 180, TileInsertionPoint_3D(lngBaseWidth, PD1, NewHeights(4, HCPAD.TileHeights.TH_8)), Symbol3DName(lngBaseWidth, "Pad", 0, cTile(intTileOutside(Index)).Type, "08"), FindTileColorLabel(cTile(intTileOutside(Index)).ButtonColor, intTileOutside(Index)) & "-" & cTile(intTileOutside(Index)).ACADColor)
                                        Case HCPAD.TileHeights.TH_48
                                            CountComp = CountComp + 1
                                            WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "Out_Tile_" & CStr(CountComp), 180, TileInsertionPoint_3D(lngBaseWidth, PD1, NewHeights(3, HCPAD.TileHeights.TH_16)), Symbol3DName(lngBaseWidth, "Pad", 0, cTile(intTileOutside(Index)).Type, "16"), FindTileColorLabel(cTile(intTileOutside(Index)).ButtonColor, intTileOutside(Index)) & "-" & cTile(intTileOutside(Index)).ACADColor)
                                            CountComp = CountComp + 1
                                            WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "Out_Tile_" & CStr(CountComp), 180, TileInsertionPoint_3D(lngBaseWidth, PD1, NewHeights(5, HCPAD.TileHeights.TH_16)), Symbol3DName(lngBaseWidth, "Pad", 0, cTile(intTileOutside(Index)).Type, "16"), FindTileColorLabel(cTile(intTileOutside(Index)).ButtonColor, intTileOutside(Index)) & "-" & cTile(intTileOutside(Index)).ACADColor)
                                        Case HCPAD.TileHeights.TH_56
                                            CountComp = CountComp + 1
                                            WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "Out_Tile_" & CStr(CountComp), 180, TileInsertionPoint_3D(lngBaseWidth, PD1, NewHeights(3, HCPAD.TileHeights.TH_16)), Symbol3DName(lngBaseWidth, "Pad", 0, cTile(intTileOutside(Index)).Type, "16"), FindTileColorLabel(cTile(intTileOutside(Index)).ButtonColor, intTileOutside(Index)) & "-" & cTile(intTileOutside(Index)).ACADColor)
                                            CountComp = CountComp + 1
                                            WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "Out_Tile_" & CStr(CountComp), 180, TileInsertionPoint_3D(lngBaseWidth, PD1, NewHeights(5, HCPAD.TileHeights.TH_16)), Symbol3DName(lngBaseWidth, "Pad", 0, cTile(intTileOutside(Index)).Type, "16"), FindTileColorLabel(cTile(intTileOutside(Index)).ButtonColor, intTileOutside(Index)) & "-" & cTile(intTileOutside(Index)).ACADColor)
                                            CountComp = CountComp + 1
                                            WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "Out_Tile_" & CStr(CountComp), 180, TileInsertionPoint_3D(lngBaseWidth, PD1, NewHeights(6, HCPAD.TileHeights.TH_8)), Symbol3DName(lngBaseWidth, "Pad", 0, cTile(intTileOutside(Index)).Type, "08"), FindTileColorLabel(cTile(intTileOutside(Index)).ButtonColor, intTileOutside(Index)) & "-" & cTile(intTileOutside(Index)).ACADColor)
                                        Case HCPAD.TileHeights.TH_64
                                            CountComp = CountComp + 1
                                            WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "Out_Tile_" & CStr(CountComp), 180, TileInsertionPoint_3D(lngBaseWidth, PD1, NewHeights(3, HCPAD.TileHeights.TH_16)), Symbol3DName(lngBaseWidth, "Pad", 0, cTile(intTileOutside(Index)).Type, "16"), FindTileColorLabel(cTile(intTileOutside(Index)).ButtonColor, intTileOutside(Index)) & "-" & cTile(intTileOutside(Index)).ACADColor)
                                            CountComp = CountComp + 1
                                            WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "Out_Tile_" & CStr(CountComp), 180, TileInsertionPoint_3D(lngBaseWidth, PD1, NewHeights(5, HCPAD.TileHeights.TH_16)), Symbol3DName(lngBaseWidth, "Pad", 0, cTile(intTileOutside(Index)).Type, "16"), FindTileColorLabel(cTile(intTileOutside(Index)).ButtonColor, intTileOutside(Index)) & "-" & cTile(intTileOutside(Index)).ACADColor)
                                            CountComp = CountComp + 1
                                            WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "Out_Tile_" & CStr(CountComp), 180, TileInsertionPoint_3D(lngBaseWidth, PD1, NewHeights(7, HCPAD.TileHeights.TH_16)), Symbol3DName(lngBaseWidth, "Pad", 0, cTile(intTileOutside(Index)).Type, "16"), FindTileColorLabel(cTile(intTileOutside(Index)).ButtonColor, intTileOutside(Index)) & "-" & cTile(intTileOutside(Index)).ACADColor)
                                    End Select
                                Case Else
                                    CountComp = CountComp + 1
                                    ' Single outside pad for the other tile types, rotated 180
                                    ' like the rest of the outside side.
                                    WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "Out_Tile_" & CStr(CountComp), 180, TileInsertionPoint_3D(lngBaseWidth, PD1, NewHeights(cTile(intTileOutside(Index)).Level, cTile(intTileOutside(Index)).TileHeight)), Symbol3DName(lngBaseWidth, "Pad", 0, cTile(intTileOutside(Index)).Type, cTile(intTileOutside(Index)).HeightSTR), FindTileColorLabel(cTile(intTileOutside(Index)).ButtonColor, intTileOutside(Index)) & "-" & cTile(intTileOutside(Index)).ACADColor)
                            End Select
                        End If

                    Next Index

                    If cPanel(0).TopCap <> "N" Then
                        CountComp = CountComp + 1
                        ' Z is the total height from lblTotalHeight less 0.91; CShort first
                        ' converts the label text to a whole number, e.g. 64 gives 63.09, and
                        ' non-numeric text throws into the Catch below.
                        WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "TopTrim", 0, TileInsertionPoint_3D(lngBaseWidth, PD1, CStr(CShort(lblTotalHeight.Text) - 0.91)), Symbol3DName(lngBaseWidth, "TopTrim", 0, HCPAD.TileTypes.None_PT, ""), "TopTrim-254")
                    End If
                    'racewaycover inside/outside
                    If cPanel(0).pRacewayCover_Inside <> "N" Then
                        CountComp = CountComp + 1
                        ' Both raceway covers sit at height UPFLOOR and use the Raceway-254 layer,
                        ' unlike the 2D covers; the outside one is turned 180.
                        WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "RacewayCover1", 0, TileInsertionPoint_3D(lngBaseWidth, PD1, CStr(UPFLOOR)), Symbol3DName(lngBaseWidth, "RacewayCover1", 0, HCPAD.TileTypes.None_PT, ""), "Raceway-254")
                    End If
                    If cPanel(0).pRacewayCover_Outside <> "N" Then
                        CountComp = CountComp + 1
                        WriteSymbol_3D(CountComp, stackoncount, lngBaseWidth, "RacewayCover2", 180, TileInsertionPoint_3D(lngBaseWidth, PD1, CStr(UPFLOOR)), Symbol3DName(lngBaseWidth, "RacewayCover2", 0, HCPAD.TileTypes.None_PT, ""), "Raceway-254")
                    End If
                    'increase lngBaseWidth by 6 (increasing width by 6 ; lngBaseWidth = WidthIndex -6)
                    If lngBaseWidth < 60 Then
                        ' The width moves on only after the 3D symbol, so each 2D/3D pair shares
                        ' one width and the 2D attributes still see the 2D symbol's width; it
                        ' stays at 60 once reached.
                        lngBaseWidth = lngBaseWidth + 6
                    End If

                End If '2D or 3D information

                ' Writes the 11 [Attr_n_x] sections that NumAttr announced for this 2D symbol.
                If LevelOrDepth = "2D" Then
                    'Texts
                    For x = 1 To 11

                        PrintLine(1, "")
                        PrintLine(1, "[Attr_" & CStr(stackoncount) & "_" & CStr(x) & "]")
                        'Find Text Properties
                        If x = 1 Or x = 2 Or x = 4 Or x = 5 Or x = 6 Or x = 7 Then
                            ' Attributes 1, 2 and 4 to 7 share one text style and attribute 3 has
                            ' another; 8 to 11 write no LC, TH, TW or VI lines, only TP and the AT
                            ' to AJ values.
                            PrintLine(1, "LC=Specattr-003")
                            PrintLine(1, "TH=0.7171")
                            PrintLine(1, "TW=0.625")
                            PrintLine(1, "VI=0")
                        ElseIf x = 3 Then
                            PrintLine(1, "LC=Pnltext_221-007")
                            PrintLine(1, "TH=6")
                            PrintLine(1, "TW=0.5")
                            PrintLine(1, "VI=1")
                        End If

                        'find insertion point
                        intX = 0 : intY = 0 : intZ = 0
                        ' The coordinates are reset to 0 first, so if the call leaves one unset, a
                        ' value from the previous attribute is not written again.
                        TextPlacementLocation(x, lngBaseWidth, PD1, intX, intY, intZ)
                        ' Coordinates are joined with commas and no spaces, in X, Y, Z order.
                        TP = Trim(CStr(intX)) & "," & Trim(CStr(intY)) & "," & Trim(CStr(intZ))
                        PrintLine(1, "TP=" & TP)
                        AT = "" : AP = "" : AV = "" : AJ = ""
                        ' AT, AP, AV and AJ are cleared first for the same reason, then filled by
                        ' FindAttribute for attribute x at this width.
                        FindAttribute(x, AT, AP, AV, AJ, lngBaseWidth)
                        PrintLine(1, "AT=" & AT)
                        PrintLine(1, "AP=" & AP)
                        PrintLine(1, "AV=" & AV)
                        PrintLine(1, "AJ=" & AJ)
                    Next x
                    '3-22-12 renamed TileInsertionPoint(), VB6 said type conversion from string to boolean is not valid!, while VB.Net 2008
                    'does not complain. Also they can own their generic version of Boolean

                End If


' Target of the GoTo that skips a symbol when no usable width is left.
NextCount1:
            Next count1


            'Add the ELE (which is same as the creating the [Sym_(last # in list of "Sym_#]" + 1]) for Heat Connectors
            WriteSymbol_ELE(NumberOfSymbols + 1, PD1, "0,0,0", "0")
            WriteAttribute_ELE(NumberOfSymbols + 1)

        Catch ex As Exception
            ' On error the message is shown, file 1 is closed and the cursor is reset; the partly
            ' written file stays on disk.
            MsgBox(ex.Message, MsgBoxStyle.Information, "Saving msb File  - Error")
            FileClose(1)
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
        ' Reached after normal completion and after a caught error, but not after the early exit
        ' for an empty path.
        FileClose(1)
    End Sub

End Class
