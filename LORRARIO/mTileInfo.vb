' Manages the tile slots in cTile: finding a free slot, resetting one to empty, removing back
' tiles that have no front tile on their row, and giving a tile a single placeholder option. The
' other functions convert between tile enums and the strings or numbers used elsewhere, and snap a
' tile's top coordinate to one of seven levels taken from the Tile_Level values. ClearPad marks a
' slot invisible and unplaced, which is what lets FindAvailableTileIndex hand it out again.
' CheckForStrays calls ClearPad, and ReadCatalogTempFile calls both ClearPad and
' IncompleteOptions_tile.
Imports PBPrint.PartListConstructor.GridItemClass
Module mTileInfo
	Public boolDeletingErrorTile As Boolean
#Region "Tile Parts"

    '' Tile Parts functions - not static so needed for every configuration
    Public Function FindAvailableTileIndex() As Short
        ' Returns the first slot from 0 whose tile is hidden or not placed; e.g. with slots 0 and
        ' 1 visible and placed and slot 2 hidden, it returns 2. When every slot up to
        ' HW_MaxTileCount - 1 is taken it returns 100, which callers must treat as meaning no free
        ' slot.
        On Error Resume Next
        FindAvailableTileIndex = 0
        Do
            ' The loop body runs before the bound test, so slot 0 is always examined.
            If Not cTile(FindAvailableTileIndex).Visible Or Not cTile(FindAvailableTileIndex).Placed Then Exit Function
            FindAvailableTileIndex = FindAvailableTileIndex + 1
        Loop Until FindAvailableTileIndex > HW_MaxTileCount - 1

        'no available tiles
        FindAvailableTileIndex = 100

    End Function
    Public IntcurrentTile As Short

    Public CursorLeft As Integer
    Public CursorTop As Integer

    ''' <summary>
    ''' Builds the display label for a tile type. Acoustic, Fabric, Painted, Wood, Perforated and
    ''' Special get " - Super" at 32in height, while Translucent gets "-Super". The three back types
    ''' give an empty string, and a type matched by no Case gives Nothing.
    ''' </summary>
    Public Function FindPadType_Index_Str(ByVal PT As HWPAD.TileTypes, ByVal TH As HWPAD.TileHeights) As String
        Select Case PT
            Case HWPAD.TileTypes.None_PT
                FindPadType_Index_Str = "Empty"
            Case HWPAD.TileTypes.Acoustic
                If TH = HWPAD.TileHeights.height_32in Then
                    FindPadType_Index_Str = "Acoustic - Super"
                Else
                    FindPadType_Index_Str = "Acoustic"
                End If
            Case HWPAD.TileTypes.Fabric
                If TH = HWPAD.TileHeights.height_32in Then
                    FindPadType_Index_Str = "Fabric - Super"
                Else
                    FindPadType_Index_Str = "Fabric"
                End If
            Case HWPAD.TileTypes.Glazed_DblClear
                FindPadType_Index_Str = "Double Glazed"
            Case HWPAD.TileTypes.Glazed_SnglClear
                FindPadType_Index_Str = "Single Glazed"
            Case HWPAD.TileTypes.Markerboard
                FindPadType_Index_Str = "Markerboard"
            Case HWPAD.TileTypes.Glazed_Back_DblClr, HWPAD.TileTypes.Open_PT_Back, HWPAD.TileTypes.Glazed_Back_SnglClr
                FindPadType_Index_Str = ""
            Case HWPAD.TileTypes.Open_PT
                FindPadType_Index_Str = "Open"
            Case HWPAD.TileTypes.Painted
                If TH = HWPAD.TileHeights.height_32in Then
                    FindPadType_Index_Str = "Painted - Super"
                Else
                    FindPadType_Index_Str = "Painted"
                End If

            Case HWPAD.TileTypes.Off_Mdl_Painted
                FindPadType_Index_Str = "Off_Mdl_Painted"

            Case HWPAD.TileTypes.Off_Mdl_Perforated
                FindPadType_Index_Str = "Off_Mdl_Perforated"

            Case HWPAD.TileTypes.Off_Mdl_Wood
                FindPadType_Index_Str = "Off_Mdl_Wood"

            Case HWPAD.TileTypes.Off_Mdl_Translucent
                FindPadType_Index_Str = "Off_Mdl_Translucent"

            Case HWPAD.TileTypes.Off_Mdl_Fabric
                FindPadType_Index_Str = "Off_Mdl_Fabric"

            Case HWPAD.TileTypes.Off_Mdl_Acoustic
                FindPadType_Index_Str = "Off_Mdl_Acustic"

            Case HWPAD.TileTypes.Fabric_Hard
                FindPadType_Index_Str = "Fabric_Hard"

            Case HWPAD.TileTypes.Slat
                FindPadType_Index_Str = "Slat"

            Case HWPAD.TileTypes.Translucent
                If TH = HWPAD.TileHeights.height_32in Then
                    FindPadType_Index_Str = "Translucent-Super"
                Else
                    FindPadType_Index_Str = "Translucent"
                End If
            Case HWPAD.TileTypes.Scrim
                FindPadType_Index_Str = "Scrim"

            Case HWPAD.TileTypes.Wood
                If TH = HWPAD.TileHeights.height_32in Then
                    FindPadType_Index_Str = "Wood - Super"
                Else
                    FindPadType_Index_Str = "Wood"
                End If

            Case HWPAD.TileTypes.Wood_Sets
                FindPadType_Index_Str = "Wood Sets"

            Case HWPAD.TileTypes.Perforated
                If TH = HWPAD.TileHeights.height_32in Then
                    FindPadType_Index_Str = "Perforated - Super"
                Else
                    FindPadType_Index_Str = "Perforated"
                End If

            Case HWPAD.TileTypes.Special
                If TH = HWPAD.TileHeights.height_32in Then
                    FindPadType_Index_Str = "Special - Super"

                Else
                    FindPadType_Index_Str = "Special"
                End If

            Case HWPAD.TileTypes.Technolegy_Slat
                FindPadType_Index_Str = "Technolegy_Slat"

            Case HWPAD.TileTypes.MonoCore
                FindPadType_Index_Str = "MonoCore"

            Case HWPAD.TileTypes.Technolegy_Fab
                FindPadType_Index_Str = "Technolegy_Fab"

            Case HWPAD.TileTypes.Monolithic_Removable
                FindPadType_Index_Str = "Monolithic_Removable"
        End Select
    End Function

    ''' <summary>
    ''' Maps a height to its inch count as text, e.g. height_32in to "32"; a value matched by no
    ''' Case returns Nothing. ConvertTileHeight_STR_TH is the inverse for the same ten strings.
    ''' </summary>
    Public Function ConvertTileHeight_TH_STR(ByVal TileHeight As HWPAD.TileHeights) As String
        Select Case TileHeight
            Case HWPAD.TileHeights.Height_10in
                Return "10"
            Case HWPAD.TileHeights.Height_16in
                Return "16"
            Case HWPAD.TileHeights.height_24in
                Return "24"
            Case HWPAD.TileHeights.height_32in
                Return "32"
            Case HWPAD.TileHeights.height_42in
                Return "42"
            Case HWPAD.TileHeights.height_48in
                Return "48"
            Case HWPAD.TileHeights.height_58in
                Return "58"
            Case HWPAD.TileHeights.height_64in
                Return "64"
            Case HWPAD.TileHeights.height_74in
                Return "74"
            Case HWPAD.TileHeights.height_80in
                Return "80"
        End Select
    End Function
    ''' <summary>
    ''' Only exact strings match, so " 32" or "32in" fall through, and the function returns the
    ''' TileHeights value 0.
    ''' </summary>
    Public Function ConvertTileHeight_STR_TH(ByVal TileHeight As String) As HWPAD.TileHeights
        Select Case TileHeight
            Case "10"
                Return HWPAD.TileHeights.Height_10in
            Case "16"
                Return HWPAD.TileHeights.Height_16in
            Case "24"
                Return HWPAD.TileHeights.height_24in
            Case "32"
                Return HWPAD.TileHeights.height_32in
            Case "42"
                Return HWPAD.TileHeights.height_42in
            Case "48"
                Return HWPAD.TileHeights.height_48in
            Case "58"
                Return HWPAD.TileHeights.height_58in
            Case "64"
                Return HWPAD.TileHeights.height_64in
            Case "74"
                Return HWPAD.TileHeights.height_74in
            Case "80"
                Return HWPAD.TileHeights.height_80in
        End Select
    End Function
    ''' <summary>
    ''' IsDefined accepts only numbers equal to a TileTypes member. Any other number shows a message
    ''' box and becomes None_PT, and a valid one is returned through implicit conversion to the
    ''' enum.
    ''' </summary>
    Public Function ConvertTileType_Num_TT(ByVal TypeNumber As Integer) As HWPAD.TileTypes
        If Not System.Enum.IsDefined(GetType(HWPAD.TileTypes), TypeNumber) Then
            MsgBox(TypeNumber & " is " & "not defined.")
            Return HWPAD.TileTypes.None_PT
        Else
            Return TypeNumber
        End If
    End Function
    ''' <summary>
    ''' Only Inside gives "In"; every other location, None_TL included, gives "Out".
    ''' </summary>
    Public Function ConvertTileLocation_Str(ByVal location As DragButton.PBDragButton.PanelLocations) As String
        If location = DragButton.PBDragButton.PanelLocations.Inside Then Return "In" Else Return "Out"
    End Function
    ''' <summary>
    ''' Snaps a top coordinate to the nearest level by testing it against the midpoints between
    ''' consecutive Tile_Level values, which requires them to fall from level 1 to level 7. With
    ''' Tile_Level1 = 300 and Tile_Level2 = 200 the midpoint is 250, so tileTop 260 gives 1 and 240
    ''' goes on to the level 2 test. A top exactly on a midpoint gets the lower-numbered level
    ''' because that test comes first. When no branch matches, the function returns 0.
    ''' </summary>
    Public Function CheckTileLevel(ByVal tileTop As Integer) As Short

        ' The / operator makes each midpoint a Double, e.g. 301 and 200 give 250.5.
        If tileTop >= (Tile_Level1 + Tile_Level2) / 2 Then
            Return 1
        ElseIf tileTop <= (Tile_Level1 + Tile_Level2) / 2 And tileTop >= (Tile_Level2 + Tile_Level3) / 2 Then
            Return 2
        ElseIf tileTop <= (Tile_Level2 + Tile_Level3) / 2 And tileTop >= (Tile_Level3 + Tile_Level4) / 2 Then
            Return 3
        ElseIf tileTop <= (Tile_Level3 + Tile_Level4) / 2 And tileTop >= (Tile_Level4 + Tile_Level5) / 2 Then
            Return 4
        ElseIf tileTop <= (Tile_Level4 + Tile_Level5) / 2 And tileTop >= (Tile_Level5 + Tile_Level6) / 2 Then
            Return 5
        ElseIf tileTop <= (Tile_Level5 + Tile_Level6) / 2 And tileTop >= (Tile_Level6 + Tile_Level7) / 2 Then
            Return 6
        ElseIf tileTop <= Tile_Level6 + Tile_Level7 Then
            Return 7

        End If

    End Function


    ''' <summary>
    ''' Stops at the first placed tile; with none placed the function returns its default value,
    ''' False.
    ''' </summary>
    Public Function CheckIfTilesPlaced() As Boolean
        Dim I As Short
        For I = 0 To HW_MaxTileCount - 1
            If cTile(I).Placed Then
                CheckIfTilesPlaced = True
                Exit Function
            End If
        Next
    End Function

    ''' <summary>
    ''' Resets the slot to an empty, unplaced tile: Level and PlacedLevel -1, no part number, type
    ''' None_PT and no option data. Visible = False and Placed = False are the two values
    ''' FindAvailableTileIndex checks when it reuses the slot.
    ''' </summary>
    Public Sub ClearPad(ByVal Index As Integer)
        'delete pad information "garbage"
        With cTile(Index)

            .Visible = False

            .StackOnLevel = 0

            .Enabled = True
            .Level = -1
            .PanelLocation = DragButton.PBDragButton.PanelLocations.None_TL
            .PartNumber = ""
            .Picture = Nothing
            .PlacedLevel = -1
            .PlacedLocation = DragButton.PBDragButton.PanelLocations.None_TL
            .Placeable = DragButton.PBDragButton.PlacementConstants.Place_Default
            .Placed = False
            .PanelInKit = False
            .picOption.Image = Nothing
            .TileHeight = HWPAD.TileHeights.Height_10in
            .Type = HWPAD.TileTypes.None_PT
            .Placed_Type = HWPAD.TileTypes.None_PT
            .TileStructural = False
            .picOption.Visible = True
            ' Counters, the level array, the option strings and sifData are all cleared together,
            ' so none of them refers to the previous part.
            .TileON_Counter = 0
            .TileON_Level = Nothing
            .TileOptionDescriptions = ""
            .TileOptions = ""
            .GTable_Counter = 0

            .sifData = Nothing

            .Complete = False
        End With
    End Sub


    ''' <summary>
    ''' Clears each placed back tile (Open_PT_Back, Glazed_Back_DblClr, Glazed_Back_SnglClr) that
    ''' has no placed front tile (Open_PT, Glazed_DblClear or Glazed_SnglClear) on the same row. Any
    ''' front kind keeps any back kind, so the kinds need not pair up.
    ''' </summary>
    Public Sub CheckForStrays()
        Dim I As Integer
        Dim J As Integer
        Dim frontFound As Boolean
        For I = 0 To HW_MaxTileCount - 1
            If cTile(I).Type = HWPAD.TileTypes.Open_PT_Back Or cTile(I).Type = HWPAD.TileTypes.Glazed_Back_DblClr Or cTile(I).Type = HWPAD.TileTypes.Glazed_Back_SnglClr Then
                If cTile(I).Placed Then
                    For J = 0 To HW_MaxTileCount - 1
                        If Not J = I And cTile(J).Placed Then
                            ' Same row means a Top strictly less than 2 away from the back tile's:
                            ' with the back tile at Top 100, a front tile at 101 matches and one
                            ' at 102 does not.
                            If cTile(J).Top > cTile(I).Top - 2 And cTile(J).Top < cTile(I).Top + 2 Then
                                If cTile(J).Type = HWPAD.TileTypes.Open_PT Or cTile(J).Type = HWPAD.TileTypes.Glazed_DblClear Or cTile(J).Type = HWPAD.TileTypes.Glazed_SnglClear Then
                                    frontFound = True
                                    Exit For
                                End If
                            End If
                        End If
                    Next J
                    If Not frontFound Then
                        ClearPad(I)
                    Else
                        ' frontFound is reset after a match so the next back tile starts unmatched.
                        frontFound = False
                    End If
                End If
            End If
        Next I
    End Sub

    ''' <summary>
    ''' Replaces the tile's options with one group holding one option at (1, 1). The arrays have
    ''' upper bound 1, so index 0 stays unused, and TileOptions and TileOptionDescriptions are left
    ''' untouched.
    ''' </summary>
    Public Sub IncompleteOptions_tile(ByVal Index As Integer, Optional ByVal readCat As Boolean = False)
        With cTile(Index)

            .TileON_Counter = 1
            .GTable_Counter = 1
            .TileON_Level = New Integer(1) {}
            .sifData.ONs = New String(1, 1) {}
            .sifData.ODs = New String(1, 1) {}
            .sifData.OGs = New String(1, 1) {}
            .sifData.OLs = New String(1, 1) {}
            .TileON_Level(1) = 1
            .sifData.OGs(1, 1) = ""
            'keep the full description of the item if we are reading the catalog.
            If Not readCat Then
                .sifData.PD = "" 'a period here will cause disappearing descriptions
            End If
            ' Markerboard and Special tiles count as complete with no options. Every other type
            ' gets the "??" placeholder, which ReadCatalogTempFile's checks also treat as an
            ' unchosen option.
            If .Type = HWPAD.TileTypes.Markerboard Or .Type = HWPAD.TileTypes.Special Then
                .sifData.ONs(1, 1) = ""
                .sifData.ODs(1, 1) = "No Options Available"
                .Complete = True
            Else
                .sifData.ONs(1, 1) = "??"
                .sifData.ODs(1, 1) = "INCOMPLETE OPTIONS"
                .Complete = False
            End If
            .sifData.OLs(1, 1) = ""
        End With
    End Sub

#End Region
End Module
