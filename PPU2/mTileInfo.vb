''' <summary>
''' Helpers that work on the shared cTile array. They find the first placed tile and convert
''' integers and locations to enum values and strings. They also map a vertical position to a level
''' from 1 to 20, build a tile's part number from its width, height and type, and reset a tile to
''' its unplaced default. ClearTile is also used by ReadCatalogTempFile when the catalog returns
''' nothing for a tile.
''' </summary>
Module mTileInfo

    Function CheckForPlacedTiles() As Integer

        'Prohibits more than 1 tile block on a "in" or "upper out" panel

        On Error Resume Next
        ' Only tiles 0 to 17 are checked; the first placed tile found gives the result.
        For i As Integer = 0 To 17
            If cTile(i).Placed = True Then
                CheckForPlacedTiles = i
                Exit Function
            End If
        Next

        ' 100 is the "none placed" result and lies outside the 0 to 17 index range.
        CheckForPlacedTiles = 100

    End Function


    ''' <summary>
    ''' An integer that is not a TileTypes member shows a message and gives None_PT instead of an
    ''' undefined enum value.
    ''' </summary>
    Function ConvertTileType_Number_PT(ByVal EnumNumber As Integer) As U2PAD.TileTypes
        If [Enum].IsDefined(GetType(U2PAD.TileTypes), EnumNumber) Then
            Return CType(EnumNumber, U2PAD.TileTypes)
        Else
            MsgBox(CStr(EnumNumber) & " is not defined.")
            Return U2PAD.TileTypes.None_PT
        End If
    End Function


    Function ConvertTileLocation_Str(ByVal tl As DragButton.PBDragButton.PanelLocations) As String
        ' Every location other than Inside, None_TL included, gives "Out".
        If tl = DragButton.PBDragButton.PanelLocations.Inside Then Return "In" Else Return "Out"

    End Function


    ''' <summary>
    ''' Assigns TopPoint to the level whose Tile_LevelN value is nearest, using midpoints between
    ''' neighbouring levels as boundaries. Higher values give lower level numbers, so the thresholds
    ''' are taken to decrease from Tile_Level1 to Tile_Level20. Cases are tested in order, so a
    ''' value exactly on a midpoint goes to the lower-numbered level. For example, with sample
    ''' values Tile_Level1 = 100 and Tile_Level2 = 80, the boundary is 90, so 95 and 90 give 1 and
    ''' 89 gives 2 or higher.
    ''' </summary>
    Function CheckTileLevel(ByVal TopPoint As Integer) As Short
        Dim Level As Integer = TopPoint
        Dim Tile_Level As Short


        ' The "/" operator divides in floating point, so a midpoint such as 90.5 is compared
        ' without rounding.
        Select Case Level
            'Level18
            Case Is >= (Tile_Level1 + Tile_Level2) / 2
                Tile_Level = 1
            Case (Tile_Level2 + Tile_Level3) / 2 To (Tile_Level1 + Tile_Level2) / 2
                Tile_Level = 2
            Case (Tile_Level3 + Tile_Level4) / 2 To (Tile_Level2 + Tile_Level3) / 2
                Tile_Level = 3
            'Level14
            Case (Tile_Level4 + Tile_Level5) / 2 To (Tile_Level3 + Tile_Level4) / 2
                Tile_Level = 4
            Case (Tile_Level5 + Tile_Level6) / 2 To (Tile_Level4 + Tile_Level5) / 2
                Tile_Level = 5
            'Level12
            Case (Tile_Level6 + Tile_Level7) / 2 To (Tile_Level5 + Tile_Level6) / 2
                Tile_Level = 6
            Case (Tile_Level7 + Tile_Level8) / 2 To (Tile_Level6 + Tile_Level7) / 2
                Tile_Level = 7
            Case (Tile_Level8 + Tile_Level9) / 2 To (Tile_Level7 + Tile_Level8) / 2
                Tile_Level = 8
            Case (Tile_Level9 + Tile_Level10) / 2 To (Tile_Level8 + Tile_Level9) / 2
                Tile_Level = 9
            Case (Tile_Level10 + Tile_Level11) / 2 To (Tile_Level9 + Tile_Level10) / 2
                Tile_Level = 10
            Case (Tile_Level11 + Tile_Level12) / 2 To (Tile_Level10 + Tile_Level11) / 2
                Tile_Level = 11
            Case (Tile_Level12 + Tile_Level13) / 2 To (Tile_Level11 + Tile_Level12) / 2
                Tile_Level = 12
            'Level 8
            Case (Tile_Level13 + Tile_Level14) / 2 To (Tile_Level12 + Tile_Level13) / 2
                Tile_Level = 13
            Case (Tile_Level14 + Tile_Level15) / 2 To (Tile_Level13 + Tile_Level14) / 2
                Tile_Level = 14

            'Level6
            Case (Tile_Level15 + Tile_Level16) / 2 To (Tile_Level14 + Tile_Level15) / 2
                Tile_Level = 15
            Case (Tile_Level16 + Tile_Level17) / 2 To (Tile_Level15 + Tile_Level16) / 2
                Tile_Level = 16
            Case (Tile_Level17 + Tile_Level18) / 2 To (Tile_Level16 + Tile_Level17) / 2
                Tile_Level = 17

            'Level3
            Case (Tile_Level18 + Tile_Level19) / 2 To (Tile_Level17 + Tile_Level18) / 2
                Tile_Level = 18
            Case (Tile_Level19 + Tile_Level20) / 2 To (Tile_Level18 + Tile_Level19) / 2
                Tile_Level = 19
            'Level1

            Case Is <= (Tile_Level19 + Tile_Level20) / 2
                Tile_Level = 20
            ' This is reached only when the ranges leave a gap, which happens only if the
            ' thresholds are not in descending order.
            Case Else
                Tile_Level = 0
        End Select

        Return Tile_Level
    End Function

    ''' <summary>
    ''' Builds the part number from a type prefix, the width in feet and a two-digit height. Base
    ''' types first convert the height with FindRealHeight.
    ''' </summary>
    Function FindPartNumber_Tile(ByVal Index As Short, ByVal TileWidth As cU2Panel.PanelWidths) As String
        Dim PartNumber As String
        Dim TempHeight As Integer
        Dim TempWidth As Integer
        Dim myCom As New PBComm.cComm

        TempWidth = myCom.ConvertStrToInt(TileWidth)
        TempWidth = FindWidthInFeet(TempWidth)

        TempHeight = myCom.ConvertStrToInt(ConvertPanelHeight_Str(cTile(Index).TileHeight))

        If cTile(Index).Type = U2PAD.TileTypes.Fabric_Base Or cTile(Index).Type = U2PAD.TileTypes.Translucent_Base _
            Or cTile(Index).Type = U2PAD.TileTypes.WallCovering_Base Or cTile(Index).Type = U2PAD.TileTypes.Wood_Base Or cTile(Index).Type = U2PAD.TileTypes.Special_Base Then
            TempHeight = FindRealHeight(TempHeight)
        End If

        ' Single-digit heights get a leading zero: width 3 and height 8 give "308", and width 3
        ' with height 12 gives "312".
        If Len(CStr(TempHeight)) >= 2 Then
            PartNumber = TempWidth & TempHeight
        Else
            PartNumber = CStr(TempWidth) & "0" & CStr(TempHeight)
        End If


        ' Upper types use the "E2T" prefix and base types use "E2J", followed by a material
        ' letter. None_PT gives "None", and any type not listed gives an empty string.
        Select Case cTile(Index).Type
            Case U2PAD.TileTypes.None_PT : FindPartNumber_Tile = "None"
            Case U2PAD.TileTypes.Fabric_Upper : FindPartNumber_Tile = "E2TF-" & PartNumber
            Case U2PAD.TileTypes.Fabric_Base : FindPartNumber_Tile = "E2JF-" & PartNumber
            ' Only the upper markerboard appends the tray value, after an extra dash.
            Case U2PAD.TileTypes.Markerboard_Upper : FindPartNumber_Tile = "E2TM-" & PartNumber & "-" & cTile(Index).MarkerBoard_Tray

            Case U2PAD.TileTypes.Translucent_Upper : FindPartNumber_Tile = "E2TL-" & PartNumber
            Case U2PAD.TileTypes.Translucent_Base : FindPartNumber_Tile = "E2JL-" & PartNumber
            Case U2PAD.TileTypes.WallCovering_Upper : FindPartNumber_Tile = "E2TA-" & PartNumber
            Case U2PAD.TileTypes.WallCovering_Base : FindPartNumber_Tile = "E2JA-" & PartNumber
            Case U2PAD.TileTypes.Wood_Upper : FindPartNumber_Tile = "E2TW-" & PartNumber
            Case U2PAD.TileTypes.Wood_Base : FindPartNumber_Tile = "E2JW-" & PartNumber

            Case U2PAD.TileTypes.Special_Upper : FindPartNumber_Tile = "E2TS-" & PartNumber
            Case U2PAD.TileTypes.Special_Base : FindPartNumber_Tile = "E2JS-" & PartNumber

            Case Else : FindPartNumber_Tile = ""
        End Select

    End Function

    ''' <summary>
    ''' Returns a tile to its unplaced default: hidden, no type, no position and no catalog options.
    ''' </summary>
    Sub ClearTile(ByVal Index As Integer)
        With cTile(Index)

            .Visible = False
            .Enabled = True
            .Placed = False
            .TileHeight = cU2Panel.PanelHeights.PH_8
            .Type = U2PAD.TileTypes.None_PT
            ' Level and TileBottom are reset to -1 rather than 0.
            .Level = -1
            .StackOnLevel = 0
            .PanelLocation = DragButton.PBDragButton.PanelLocations.None_TL
            .PlacedLeft = 0
            .PlacedTop = 0
            .ButtonColor = cColor.tileColorNone
            .PartNumber = ""
            .Picture = Nothing

            .Left = 800
            .Top = 800

            .TileBottom = -1
            .Placeable = DragButton.PBDragButton.PlacementConstants.Place_Default
            .Tag = Nothing
            .MarkerBoard_Tray = ""

            '---Reset Option to Nothing
            '----------------------------------------
            .TileON_Level = Nothing
            .GTable_Counter = 0
            .sifData = Nothing

            ' A counter of 0 together with an empty TileOptions makes GetCatalogReader send no
            ' options for this tile the next time it is edited.
            .TileON_Counter = 0
            .TileOptions = ""
            .TileOptionDescriptions = ""
            .Complete = False

        End With

    End Sub


End Module
