' Manages a fixed pool of 20 tile slots in the cTile array and converts tile attributes to and
' from text. FindAvailableTileIndex and CheckIfTilesPlaced both scan the Placed flag, and
' ClearTile resets a slot so that both scans treat it as free again. The conversion functions turn
' heights, types and panel locations into the short labels used for display and part numbers.
' FindPartNumber_Tile combines a slot's type with height and width strings into a part number.
' CheckTileLevel maps a vertical position onto levels 1 to 10 using the Tile_Level constants.
Option Strict Off
Option Explicit On
Module mTileInfo
    Public boolDeletingErrorTile As Boolean
    Public IntcurrentTile As Short
    Public CursorLeft As Integer
    Public CursorTop As Integer


    ''' <summary>
    ''' Returns the index of the first slot, counting from 0, whose Placed flag is False, or 100
    ''' when all 20 slots are placed. Callers must check for 100 before using the result as an
    ''' index. For example, if slots 0 and 1 are placed and slot 2 is free, it returns 2.
    ''' </summary>
    Function FindAvailableTileIndex() As Short
        On Error Resume Next

        Dim ioffset As Short
        ioffset = 0
        Do Until cTile(ioffset).Placed = False
            ioffset = ioffset + 1
            ' Index 19 is the last slot, so the function returns 100 as soon as the counter
            ' reaches 20, before the loop condition reads cTile(20).
            If ioffset > (20 - 1) Then Return 100
        Loop
        Return ioffset
    End Function

    ''' <summary>
    ''' Pads heights to two digits ("08" rather than "8") so they concatenate into fixed-width part
    ''' numbers. Any value not listed reaches End Function and returns Nothing.
    ''' </summary>
    Function ConvertTileHeight_TH_STR(ByVal TileHeight As HCPAD.TileHeights) As String
        Select Case TileHeight
            Case HCPAD.TileHeights.TH_8
                Return "08"
            Case HCPAD.TileHeights.TH_16
                Return "16"
            Case HCPAD.TileHeights.TH_24
                Return "24"
            Case HCPAD.TileHeights.TH_32
                Return "32"
            Case HCPAD.TileHeights.TH_40
                Return "40"
            Case HCPAD.TileHeights.TH_48
                Return "48"
            Case HCPAD.TileHeights.TH_56
                Return "56"
            Case HCPAD.TileHeights.TH_64
                Return "64"
            Case HCPAD.TileHeights.TH_72
                Return "72"
        End Select
    End Function

    ''' <summary>
    ''' Inverse of ConvertTileHeight_TH_STR, and it expects the same two-digit form, so "8" does not
    ''' match "08". An unmatched string returns the enum's zero value.
    ''' </summary>
    Function ConvertTileHeight_STR_TH(ByVal TileHeight As String) As HCPAD.TileHeights
        Select Case TileHeight
            Case "08"
                Return HCPAD.TileHeights.TH_8
            Case "16"
                Return HCPAD.TileHeights.TH_16
            Case "24"
                Return HCPAD.TileHeights.TH_24
            Case "32"
                Return HCPAD.TileHeights.TH_32
            Case "40"
                Return HCPAD.TileHeights.TH_40
            Case "48"
                Return HCPAD.TileHeights.TH_48
            Case "56"
                Return HCPAD.TileHeights.TH_56
            Case "64"
                Return HCPAD.TileHeights.TH_64
            Case "72"
                Return HCPAD.TileHeights.TH_72

        End Select
    End Function
    ''' <summary>
    ''' Checks the number against the defined TileTypes members before casting, so an unknown code
    ''' never becomes an out-of-range enum value. For example, an undefined 999 shows "999 is not
    ''' defined." and yields None_PT.
    ''' </summary>
    Function ConvertTileType_Num_TT(ByVal TypeNumber As Integer) As HCPAD.TileTypes
        If System.Enum.IsDefined(GetType(HCPAD.TileTypes), TypeNumber) = False Then
            MsgBox(TypeNumber & " is not defined.")
            Return HCPAD.TileTypes.None_PT
        Else
            Return CType(TypeNumber, HCPAD.TileTypes)
        End If

    End Function

    ''' <summary>
    ''' Only Inside reads as "In". Every other location, including unset ones, reads as "Out".
    ''' </summary>
    Function ConvertTileLocation_Str(ByVal tl As DragButton.PBDragButton.PanelLocations) As String
        If tl = DragButton.PBDragButton.PanelLocations.Inside Then
            Return "In"
        Else
            Return "Out"
        End If
    End Function
    ''' <summary>
    ''' Produces display labels only. Left and right variants share the same "Sng" label, so a label
    ''' cannot be turned back into a specific type. Types not listed here return an empty string.
    ''' </summary>
    Function ConvertTileType_TT_STR(ByVal ttype As HCPAD.TileTypes) As String
        Select Case ttype
            Case HCPAD.TileTypes.None_PT
                Return "None"
            Case HCPAD.TileTypes.Fabric
                Return "Fabric"
            Case HCPAD.TileTypes.Slat
                Return "Slat"
            Case HCPAD.TileTypes.Markerboard
                Return "Markerboard"
            Case HCPAD.TileTypes.Technology_Fab_Dbl
                Return "Fab. Tech. Dbl"
            Case HCPAD.TileTypes.Wood
                Return "Wood"
            Case HCPAD.TileTypes.Special
                Return "Special"
            Case HCPAD.TileTypes.Open
                Return "Open"
            Case HCPAD.TileTypes.Glass
                Return "Glass"
            Case HCPAD.TileTypes.Technology_Fab_L
                Return "Fab. Tech. Sng"
            Case HCPAD.TileTypes.Technology_Fab_R
                Return "Fab. Tech. Sng"
            Case HCPAD.TileTypes.Fabric_Green
                Return "Fabric Green"
            Case HCPAD.TileTypes.Technology_FabGreen_Dbl
                Return "Fab. Grn. Tech. Dbl"
            Case HCPAD.TileTypes.Technology_FabGreen_L
                Return "Fab. Grn. Tech. Sng"
            Case HCPAD.TileTypes.Technology_FabGreen_R
                Return "Fab. Grn. Tech. Sng"
            Case HCPAD.TileTypes.Technology_Wood_Dbl
                Return "Wood Tech. Dbl"
            Case HCPAD.TileTypes.Technology_Wood_L
                Return "Wood Tech. Sng"
            Case HCPAD.TileTypes.Technology_Wood_R
                Return "Wood Tech. Sng"
            Case HCPAD.TileTypes.Technology_Slat_Dbl
                Return "Slat Tech. Dbl"
            Case HCPAD.TileTypes.Technology_Slat_L
                Return "Slat Tech. Sng"
            Case HCPAD.TileTypes.Technology_Slat_R
                Return "Slat Tech. Sng"
            Case HCPAD.TileTypes.Laminate
                Return "Laminate"
            Case HCPAD.TileTypes.Technology_Laminate_Dbl
                Return "Laminate Tech. Dbl"
            Case HCPAD.TileTypes.Technology_Laminate_L
                Return "Laminate Tech. Sng"
            Case HCPAD.TileTypes.Technology_Laminate_R
                Return "Laminate Tech. Sng"
            Case HCPAD.TileTypes.Steel
                Return "Steel"
            Case HCPAD.TileTypes.MatchedWoodSet
                Return "Matched Wood Set"
            Case Else
                Return ""
        End Select
    End Function
    ''' <summary>
    ''' Builds a part number from the stored type of cTile(Index) plus the height and width strings
    ''' exactly as given. Most types produce "VZTI-" + height + width + a three-letter suffix: the
    ''' material letter, then 2, L, R or N. For example, Fabric with "24" and "36" gives
    ''' "VZTI-2436-FNN". None_PT and unlisted types return an empty string.
    ''' </summary>
    Function FindPartNumber_Tile(ByVal Index As Integer, ByVal TheHeight As String, ByVal TheWidth As String) As String
        Select Case cTile(Index).Type
            Case HCPAD.TileTypes.None_PT
                Return ""
            Case HCPAD.TileTypes.Open
                Return "VZTI-" & TheHeight & TheWidth & "-ONN"
            Case HCPAD.TileTypes.Glass
                Return "VZTI-" & TheHeight & TheWidth & "-YNN"
            Case HCPAD.TileTypes.Fabric
                Return "VZTI-" & TheHeight & TheWidth & "-FNN"
            Case HCPAD.TileTypes.Technology_Fab_Dbl
                Return "VZTI-" & TheHeight & TheWidth & "-F2N"
            Case HCPAD.TileTypes.Technology_Fab_L
                Return "VZTI-" & TheHeight & TheWidth & "-FLN"
            Case HCPAD.TileTypes.Technology_Fab_R
                Return "VZTI-" & TheHeight & TheWidth & "-FRN"
            Case HCPAD.TileTypes.Fabric_Green
                Return "VZTI-" & TheHeight & TheWidth & "-GNN"
            Case HCPAD.TileTypes.Technology_FabGreen_Dbl
                Return "VZTI-" & TheHeight & TheWidth & "-G2N"
            Case HCPAD.TileTypes.Technology_FabGreen_L
                Return "VZTI-" & TheHeight & TheWidth & "-GLN"
            Case HCPAD.TileTypes.Technology_FabGreen_R
                Return "VZTI-" & TheHeight & TheWidth & "-GRN"
            Case HCPAD.TileTypes.Slat
                Return "VZTI-" & TheHeight & TheWidth & "-JNN"
            Case HCPAD.TileTypes.Technology_Slat_Dbl
                Return "VZTI-" & TheHeight & TheWidth & "-J2N"
            Case HCPAD.TileTypes.Technology_Slat_L
                Return "VZTI-" & TheHeight & TheWidth & "-JLN"
            Case HCPAD.TileTypes.Technology_Slat_R
                Return "VZTI-" & TheHeight & TheWidth & "-JRN"
            Case HCPAD.TileTypes.Markerboard
                Return "VZTI-" & TheHeight & TheWidth & "-MNN"
            Case HCPAD.TileTypes.Steel
                Return "VZTI-" & TheHeight & TheWidth & "-PNN"
            Case HCPAD.TileTypes.Wood
                Return "VZTI-" & TheHeight & TheWidth & "-WNN"
            Case HCPAD.TileTypes.Technology_Wood_Dbl
                Return "VZTI-" & TheHeight & TheWidth & "-W2N"
            Case HCPAD.TileTypes.Technology_Wood_L
                Return "VZTI-" & TheHeight & TheWidth & "-WLN"
            Case HCPAD.TileTypes.Technology_Wood_R
                Return "VZTI-" & TheHeight & TheWidth & "-WRN"

            Case HCPAD.TileTypes.Laminate
                Return "VZTI-" & TheHeight & TheWidth & "-DNN"
            Case HCPAD.TileTypes.Technology_Laminate_Dbl
                Return "VZTI-" & TheHeight & TheWidth & "-D2N"
            Case HCPAD.TileTypes.Technology_Laminate_L
                Return "VZTI-" & TheHeight & TheWidth & "-DLN"
            Case HCPAD.TileTypes.Technology_Laminate_R
                Return "VZTI-" & TheHeight & TheWidth & "-DRN"

            Case HCPAD.TileTypes.Special
                ' Special tiles drop the VZTI prefix and put the material word first, for example
                ' "Special-2436".
                Return "Special" & "-" & TheHeight & TheWidth
            Case HCPAD.TileTypes.MatchedWoodSet
                ' Matched wood sets use a "VZTQ-" prefix, and their height in the part number is
                ' the given height plus 10.
                Dim tZMatch As String = ""
                Dim thresh As Integer = 10
                ' With Option Strict Off, the string is converted to a number, 10 is added, and
                ' the sum is stored back as text. For example, "24" becomes "34". The string
                ' Select Case below depends on this text form.
                TheHeight = CShort(TheHeight) + thresh
                Select Case TheHeight
                    ' Each pair of heights maps to a Z suffix. For example, "24" becomes "34" and
                    ' gives "VZTQ-3436-ZZ". Sums that are not listed, such as "08" becoming "18",
                    ' leave tZMatch empty, so no suffix is added.
                    Case "34", "42"
                        tZMatch = "-ZZ"
                    Case "50", "58"
                        tZMatch = "-ZZZ"
                    Case "66", "74"
                        tZMatch = "-ZZZZ"

                End Select

                Return "VZTQ-" & TheHeight & TheWidth & tZMatch
            Case Else
                Return ""
        End Select

    End Function
    ''' <summary>
    ''' Assigns a level by comparing tileTop with the midpoints between neighbouring Tile_Level
    ''' values. The branches work only if Tile_Level1 is the largest and the values fall toward
    ''' Tile_Level10. The "/ 2" is floating-point division, so a midpoint can be fractional, such as
    ''' 90.5. A tileTop exactly on a midpoint takes the lower-numbered level, because the earlier
    ''' branch is tested first. For example, with Tile_Level1 = 100 and Tile_Level2 = 80 the
    ''' midpoint is 90, so a tileTop of 95 gives 1.
    ''' </summary>
    Function CheckTileLevel(ByVal tileTop As Integer) As Short
        If tileTop >= (Tile_Level1 + Tile_Level2) / 2 Then
            Return 1
        ElseIf (tileTop <= (Tile_Level1 + Tile_Level2) / 2) And (tileTop >= (Tile_Level2 + Tile_Level3) / 2) Then
            Return 2
        ElseIf (tileTop <= (Tile_Level2 + Tile_Level3) / 2) And (tileTop >= (Tile_Level3 + Tile_Level4) / 2) Then
            Return 3
        ElseIf (tileTop <= (Tile_Level3 + Tile_Level4) / 2) And (tileTop >= (Tile_Level4 + Tile_Level5) / 2) Then
            Return 4
        ElseIf (tileTop <= (Tile_Level4 + Tile_Level5) / 2) And (tileTop >= (Tile_Level5 + Tile_Level6) / 2) Then
            Return 5
        ElseIf (tileTop <= (Tile_Level5 + Tile_Level6) / 2) And (tileTop >= (Tile_Level6 + Tile_Level7) / 2) Then
            Return 6
        ElseIf (tileTop <= (Tile_Level6 + Tile_Level7) / 2) And (tileTop >= (Tile_Level7 + Tile_Level8) / 2) Then
            Return 7
        ElseIf (tileTop <= (Tile_Level7 + Tile_Level8) / 2) And (tileTop >= (Tile_Level8 + Tile_Level9) / 2) Then
            Return 8
        ElseIf (tileTop <= (Tile_Level8 + Tile_Level9) / 2) And (tileTop >= (Tile_Level9 + Tile_Level10) / 2) Then
            Return 9
        ElseIf (tileTop <= (Tile_Level9 + Tile_Level10)) Then
            Return 10
        Else
            Return 0
        End If

    End Function
    ''' <summary>
    ''' Stops at the first placed slot found, so it returns True if at least one of slots 0 to 19 is
    ''' placed and False only when none are.
    ''' </summary>
    Function CheckIfTilesPlaced() As Boolean
        Dim Index As Short
        For Index = 0 To 20 - 1

            If cTile(Index).Placed = True Then
                Return True
            End If
        Next Index
        Return False
    End Function
    ''' <summary>
    ''' Returns the slot at Index to its unused state so it can be reused for a new tile. Index must
    ''' be within the cTile array.
    ''' </summary>
    Sub ClearTile(ByVal Index As Integer)


        With cTile(Index)
            .Visible = False
            ' Brings the hidden tile forward in the control's z-order, so it comes up in front
            ' when it is reused.
            .BringToFront()
            .StackOnLevel = 0
            .Enabled = True
            .Type = HCPAD.TileTypes.None_PT
            .TileHeight = HCPAD.TileHeights.TH_8
            ' A coordinate of 32000 parks the tile far outside any visible area. The Placed
            ' coordinates below use the same value, and the levels use -1, to mean "no position".
            .Left = 32000
            .Top = 32000
            .Level = -1
            .PanelLocation = 0
            .PartNumber = ""
            .Picture = Nothing
            .PlacedLeft = 32000
            .PlacedTop = 32000
            .PlacedLevel = -1
            .PlacedLocation = 0
            .Place_Type = HCPAD.TileTypes.None_PT
            .Placeable = 0
            ' Clearing Placed puts the slot back in the free pool that FindAvailableTileIndex
            ' scans and removes it from the CheckIfTilesPlaced result.
            .Placed = False
            .Preconfigured = False
            .EditPreconfiguredColor = False
            .Set1Color = Nothing
            .Set2Color = Nothing
            .Set3Color = Nothing
            .Set4Color = Nothing
            .Set1ACADColor = ""
            .Set2ACADColor = ""
            .Set3ACADColor = ""
            .Set4ACADColor = ""
            .Technology = False
            .TileON_Counter = 0
            ' The color, option and data fields are emptied as well, so a reused slot carries no
            ' settings from its previous tile.
            .TileON_Level = Nothing
            .TileOptionDescriptions = ""
            .TileOptions = ""
            .GTable_Counter = 0
            .sifData = Nothing

            ' Complete is reset last, leaving the slot marked as an unfinished, unplaced tile with
            ' type None_PT.
            .Complete = False
        End With

    End Sub

End Module
