' Validates where tiles may be dropped on a panel frame, copies a captured upper tile into a free
' slot, and runs the drag handlers for three palettes of extra tiles (wood, wall covering,
' special). A palette MouseDown reserves a free slot in mDeclare.cTile, where 100 means none is
' left, and stores it in intCurrentTile so MouseMove and MouseUp drive the same tile through
' TileMouseMove and TileMouseUp. CheckIf_OK_ToPlaceTile chains the overlap, frame-type and level
' checks; the first failure goes to CanNotPlace, and success records side and level. Both paths
' share the status bar and the IconGreen/IconRed pair that tracks which icon is shown.
' Captured_index and mDeclare.Captured pass state from CaptureTile to InsertTile.
#Region "Imports"

Imports DragButton

#End Region

Partial Public Class frmPanelBuilder
    Inherits System.Windows.Forms.Form

#Region "Variables"


#End Region

    ''' <summary>
    ''' Remembers the tile to copy when one of the eight upper types is selected. Any other type
    ''' clears mDeclare.Captured, so InsertTile will not copy from it.
    ''' </summary>
    Private Sub CaptureTile(ByVal Index As Integer)
        'this is the tile that will we capture for inserting into a pre-configured frame

        If mDeclare.cTile(Index).Type = U2PAD.TileTypes.Fabric_Upper _
        Or mDeclare.cTile(Index).Type = U2PAD.TileTypes.Grasscloth_Upper _
        Or mDeclare.cTile(Index).Type = U2PAD.TileTypes.Laminate_Upper _
        Or mDeclare.cTile(Index).Type = U2PAD.TileTypes.Markerboard_Upper _
        Or mDeclare.cTile(Index).Type = U2PAD.TileTypes.Special_Upper _
        Or mDeclare.cTile(Index).Type = U2PAD.TileTypes.Translucent_Upper _
        Or mDeclare.cTile(Index).Type = U2PAD.TileTypes.WallCovering_Upper _
        Or mDeclare.cTile(Index).Type = U2PAD.TileTypes.Wood_Upper Then

            ' Captured_index changes only for upper types, so it always names an upper tile while
            ' Captured is True.
            Captured_index = Index
            mDeclare.Captured = True
        Else
            ' InsertTile checks mDeclare.Captured before anything else. If this stayed True after
            ' a base tile was selected, a Ctrl-insert would copy the earlier captured tile from
            ' the stale Captured_index.
            mDeclare.Captured = False ' this is critical
        End If
    End Sub
    ''' <summary>
    ''' Returns True as soon as one placed tile conflicts with an insertion point at X1 spanning Y1
    ''' to Y2. If the loop ends with no Return, the Boolean default of False is returned.
    ''' </summary>
    Private Function BadInsertionPoint(ByVal X1 As Integer, ByVal Y1 As Integer, ByVal Y2 As Integer) As Boolean
        ''This function checks for bad placement of the tile by comparing the corner of the tile - top left
        'with all other vertical tiles checking for confliced placement based on top left reference
        Dim X1_Left_Edge As Integer ' Comparing objects left most corner
        Dim Y1_Bottom_Edge As Integer ' Compare objects bottom most corner

        ' Only slots 0 through 17 are scanned, the same range every counting and overlap loop in
        ' this class uses.
        For i As Integer = 0 To 17
            If mDeclare.cTile(i).Placed = True Then
                Y1_Bottom_Edge = mDeclare.cTile(i).Top + mDeclare.cTile(i).Height
                X1_Left_Edge = mDeclare.cTile(i).Left
                Dim X2_Right_Edge As Integer = mDeclare.cTile(i).Left + mDeclare.cTile(i).Width
                Dim Y12_Top_Edge As Integer = mDeclare.cTile(i).Top

                ' The horizontal test accepts X1 from 10 units left of the placed tile's left edge
                ' up to its right edge. Example: a placed tile at Left 100 with Width 50 accepts
                ' any X1 from 90 to 150.
                If X1 <= X2_Right_Edge And (X1 >= X1_Left_Edge - 10) Then

                    ' The span must start at or above the placed tile's top and reach more than 10
                    ' units below it. Example with Top 200: Y1 180 and Y2 215 is a conflict, while
                    ' Y2 210 is not.
                    If Y1 <= Y12_Top_Edge And Y2 > (Y12_Top_Edge + 10) Then
                        Return True
                    End If

                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Does nothing unless a tile is captured and both Ctrl flags are set. It then fills a free
    ''' slot with the captured tile's settings at the given side and snaps it into place.
    ''' </summary>
    Private Sub InsertTile(ByVal TheLocation As PBDragButton.PanelLocations)
        'Insert tile into a pre-configured rame

        If mDeclare.Captured = True And CtrL_Down = True And Ctrl_Insert = True Then

            'get new tile index
            Dim NewIndex As Int16 = FindAvailableTileIndex() 'get next available tile index
            'fill the pbdrag button control with same values as the captured dbd'
            If NewIndex = 100 Then
                ' NewIndex of 100 is the "no free slot" value, so the user is told and nothing is
                ' changed.
                MsgBox("Ran out of tiles to insert.", MsgBoxStyle.Critical, "  Could Not Find Available Tile")
                Exit Sub
            End If
            With (mDeclare.cTile(NewIndex))
                .Enabled = True
                .Type = mDeclare.cTile(Captured_index).Type
                .Picture = mDeclare.cTile(Captured_index).Picture
                .ButtonColor = mDeclare.cTile(Captured_index).ButtonColor
                .ACADColor = mDeclare.cTile(Captured_index).ACADColor
                .StackOnLevel = mDeclare.cTile(Captured_index).StackOnLevel
                .Height = mDeclare.cTile(Captured_index).Height
                .TileHeight = mDeclare.cTile(Captured_index).TileHeight
                ' The copy keeps its own slot number. Copying Index from the source would make two
                ' controls claim the same slot.
                .Index = NewIndex
                ' The level comes from Insert_Level instead of the source tile, and the side comes
                ' from TheLocation, so the copy can land on a different level or side than the
                ' original.
                .Level = Insert_Level
                .PanelLocation = TheLocation
                .PartNumber = mDeclare.cTile(Captured_index).PartNumber
                .ACADColor = mDeclare.cTile(Captured_index).ACADColor
                .ButtonColor = mDeclare.cTile(Captured_index).ButtonColor
                .MarkerBoard_Tray = mDeclare.cTile(Captured_index).MarkerBoard_Tray
                .TileON_Counter = mDeclare.cTile(Captured_index).TileON_Counter
                .sifData = mDeclare.cTile(Captured_index).sifData
                .GTable_Counter = mDeclare.cTile(Captured_index).GTable_Counter
                .TileON_Level = mDeclare.cTile(Captured_index).TileON_Level
                .TileOptions = mDeclare.cTile(Captured_index).TileOptions
                .TileOptionDescriptions = mDeclare.cTile(Captured_index).TileOptionDescriptions
                .Complete = mDeclare.cTile(Captured_index).Complete
                ' Snapping runs while the tile is still hidden, after size, level and location are
                ' assigned. Only then is the tile shown, repainted and raised above the other
                ' controls.
                SnapTileIntoPlace(NewIndex, TheLocation)
                .Visible = True
                .Refresh()
                .BringToFront()
            End With

        End If
    End Sub
    ''' <summary>
    ''' The result depends only on the frame type of mDeclare.cPanel(0). True makes
    ''' CheckIf_OK_ToPlaceTile reject the drop.
    ''' </summary>
    Private Function CheckIfTileOnPreconfiguredFram(ByVal Index As Int16) As Boolean
        'Checking to see if tile is on a pre-configured frame
        'Basically you can not delete a core frame, but base and uppers on the core must be able to get removed
        'Because you place them on the core
        If mDeclare.cPanel(0).pType <> cU2Panel.FrameTypes.Core Then
            ' Any frame that is not Core returns True. For a Core frame the function ends without
            ' a Return and yields False, so placement checks go on.
            Return True
        End If



    End Function
    ''' <summary>
    ''' Returns True when the tile at Index intrudes on any other placed tile. Vertical overlap is
    ''' found in one of three cases, each followed by the same test of whether either side edge
    ''' falls inside the other tile's horizontal span.
    ''' </summary>
    Private Function CheckIfTileOverTile(ByVal Index As Integer) As Boolean
        'Checks if the tile overlaps any other placed tile

        For i As Integer = 0 To 17
            ' The tile is skipped against itself, and unplaced slots are ignored. AndAlso keeps
            ' cTile(i).Placed from being read when i equals Index.
            If i <> Index AndAlso mDeclare.cTile(i).Placed Then
                Dim Other_Left_Edge As Integer = mDeclare.cTile(i).Left
                Dim Other_Right_Edge As Integer = mDeclare.cTile(i).Left + mDeclare.cTile(i).Width
                Dim Other_Top_Edge As Integer = mDeclare.cTile(i).Top
                Dim Other_Bottom_Edge As Integer = mDeclare.cTile(i).Top + mDeclare.cTile(i).Height
                Dim Tile_Left_Edge As Integer = mDeclare.cTile(Index).Left
                Dim Tile_Right_Edge As Integer = mDeclare.cTile(Index).Left + mDeclare.cTile(Index).Width
                Dim Tile_Top_Edge As Integer = mDeclare.cTile(Index).Top
                Dim Tile_Bottom_Edge As Integer = mDeclare.cTile(Index).Top + mDeclare.cTile(Index).Height

                ' First case: the tile's top lies within the other tile, with 3 units of slack at
                ' the bottom. Example: the other tile is at Top 100 with Height 40, so its bottom
                ' is 140. A top of 137 counts, but 138 does not, so stacked tiles may touch or
                ' overlap by up to 3 units.
                If Tile_Top_Edge >= Other_Top_Edge And Tile_Top_Edge <= Other_Bottom_Edge - 3 Then
                    If Tile_Left_Edge >= Other_Left_Edge And Tile_Left_Edge <= Other_Right_Edge Then
                        Return True
                    End If
                    If Tile_Right_Edge <= Other_Right_Edge And Tile_Right_Edge >= Other_Left_Edge Then
                        Return True
                    End If
                ElseIf Tile_Bottom_Edge >= Other_Top_Edge + 3 And Tile_Bottom_Edge <= Other_Bottom_Edge Then
                    If Tile_Left_Edge >= Other_Left_Edge And Tile_Left_Edge <= Other_Right_Edge Then
                        Return True
                    End If
                    If Tile_Right_Edge <= Other_Right_Edge And Tile_Right_Edge >= Other_Left_Edge Then
                        Return True
                    End If
                ElseIf Tile_Top_Edge <= Other_Top_Edge And Tile_Bottom_Edge >= Other_Bottom_Edge Then
                    If Tile_Left_Edge >= Other_Left_Edge And Tile_Left_Edge <= Other_Right_Edge Then
                        Return True
                    End If
                    If Tile_Right_Edge <= Other_Right_Edge And Tile_Right_Edge >= Other_Left_Edge Then
                        Return True
                    End If
                End If
            End If
        Next

        ' Reached only when no placed tile matched any case.
        Return False
    End Function
    ''' <summary>
    ''' Applies the vertical rules by type. The five base types must have their top at or below the
    ''' level line that matches their height. Every other type must end at or above
    ''' mDeclare.Tile_Level1, with at most 5 on one side. A status message is posted on failure and
    ''' cleared on success.
    ''' </summary>
    Private Function CheckBaseTilePlacement(ByVal Index As Int16) As Boolean
        'Base tiles must sit on the bottom of the frame, upper tiles above the first level
        Dim Result As Boolean
        Dim Tile_Left_Edge As Single = mDeclare.cTile(Index).Left
        Dim Tile_Right_Edge As Single = mDeclare.cTile(Index).Left + mDeclare.cTile(Index).Width
        Dim Outside_Left_Edge As Single = Outsidepanel(0).Left
        Dim Outside_Right_Edge As Single = Outsidepanel(0).Left + Outsidepanel(0).Width
        Dim Inside_Left_Edge As Single = Insidepanel(0).Left
        Dim Inside_Right_Edge As Single = Insidepanel(0).Left + Insidepanel(0).Width
        Dim Outside_Bottom_Edge As Single = Outsidepanel(0).Top + Outsidepanel(0).Height
        Dim Tile_Bottom_Edge As Single = mDeclare.cTile(Index).Top + mDeclare.cTile(Index).Height
        Dim Tile_Top_Edge As Single = mDeclare.cTile(Index).Top
        Dim Outside_Top_Edge As Single = Outsidepanel(0).Top

        If mDeclare.cTile(Index).Type = U2PAD.TileTypes.Fabric_Base _
        Or mDeclare.cTile(Index).Type = U2PAD.TileTypes.WallCovering_Base _
        Or mDeclare.cTile(Index).Type = U2PAD.TileTypes.Translucent_Base _
        Or mDeclare.cTile(Index).Type = U2PAD.TileTypes.Special_Base _
        Or mDeclare.cTile(Index).Type = U2PAD.TileTypes.Wood_Base Then

            ' Taller base tiles must start at a higher-numbered level line: PH_16 uses
            ' Tile_Level1, PH_32 uses Level3, and so on up to PH_80 with Level9. Because form Y
            ' grows downward, ">=" means at or below that line. A height with no Case here leaves
            ' Result False, and the tile is rejected.
            Select Case mDeclare.cTile(Index).TileHeight
                Case cU2Panel.PanelHeights.PH_16
                    If Tile_Top_Edge >= mDeclare.Tile_Level1 Then
                        Result = True
                    End If
                Case cU2Panel.PanelHeights.PH_32
                    If Tile_Top_Edge >= mDeclare.Tile_Level3 Then
                        Result = True
                    End If
                Case cU2Panel.PanelHeights.PH_40
                    If Tile_Top_Edge >= mDeclare.Tile_Level4 Then
                        Result = True
                    End If
                Case cU2Panel.PanelHeights.PH_48
                    If Tile_Top_Edge >= mDeclare.Tile_Level5 Then
                        Result = True
                    End If
                Case cU2Panel.PanelHeights.PH_56
                    If Tile_Top_Edge >= mDeclare.Tile_Level6 Then
                        Result = True
                    End If
                Case cU2Panel.PanelHeights.PH_64
                    If Tile_Top_Edge >= mDeclare.Tile_Level7 Then
                        Result = True
                    End If
                Case cU2Panel.PanelHeights.PH_72
                    If Tile_Top_Edge >= mDeclare.Tile_Level8 Then
                        Result = True
                    End If
                Case cU2Panel.PanelHeights.PH_80
                    If Tile_Top_Edge >= mDeclare.Tile_Level9 Then
                        Result = True
                    End If
            End Select

            ' Every base tile that failed its height line gets this one message, whatever its
            ' height.
            If Result = False Then
                mPanelBuilder.Status_Text_Icon(StatusBar, "Base-Insert Tile must be placed on the bottom of frame.", My.Resources.Button_Red)
            End If
        ElseIf Tile_Bottom_Edge <= mDeclare.Tile_Level1 Then
            ' The limit check reads cTile(Index).PanelLocation, so CheckIf_OK_ToPlaceTile must
            ' assign the side before calling here. Example: five other uppers already on that side
            ' are rejected; four allow this one to become the fifth.
            If CheckMaxUpInsertNumber(Index, mDeclare.cTile(Index).PanelLocation) Then
                Result = False
                mPanelBuilder.Status_Text_Icon(StatusBar, "Cannot place more than 5 Upper Insert Tiles on a frame.", My.Resources.Button_Red)
            Else
                Result = True
            End If
        Else
            Result = False
            mPanelBuilder.Status_Text_Icon(StatusBar, "Upper-Insert Tile cannot be placed on the bottom.", My.Resources.Button_Red)
        End If

        ' A successful check clears any earlier red message and shows the green icon.
        If Result = True Then
            mPanelBuilder.Status_Text_Icon(StatusBar, "", My.Resources.Button_Green)
        End If

        Return Result
    End Function
    ''' <summary>
    ''' Counts placed tiles on one side whose type is not one of the five base types. A side other
    ''' than Inside or Outside returns 0.
    ''' </summary>
    Private Function NumberOfUpInsert(ByVal side As PBDragButton.PanelLocations) As Integer
        'Counts the placed upper tiles on the given side
        Dim Count As Integer

        ' The two loops differ only in which PanelLocation they match.
        If side = PBDragButton.PanelLocations.Inside Then
            For i As Int16 = 0 To 17
                If (mDeclare.cTile(i).Placed And mDeclare.cTile(i).PanelLocation = PBDragButton.PanelLocations.Inside) _
                AndAlso (Not mDeclare.cTile(i).Type = U2PAD.TileTypes.Fabric_Base _
                And Not mDeclare.cTile(i).Type = U2PAD.TileTypes.Wood_Base _
                And Not mDeclare.cTile(i).Type = U2PAD.TileTypes.Special_Base _
                And Not mDeclare.cTile(i).Type = U2PAD.TileTypes.Translucent_Base _
                And Not mDeclare.cTile(i).Type = U2PAD.TileTypes.WallCovering_Base) Then
                    Count += 1
                End If
            Next
        ElseIf side = PBDragButton.PanelLocations.Outside Then
            For i As Int16 = 0 To 17
                If (mDeclare.cTile(i).Placed And mDeclare.cTile(i).PanelLocation = PBDragButton.PanelLocations.Outside) _
                AndAlso (Not mDeclare.cTile(i).Type = U2PAD.TileTypes.Fabric_Base _
                And Not mDeclare.cTile(i).Type = U2PAD.TileTypes.Wood_Base _
                And Not mDeclare.cTile(i).Type = U2PAD.TileTypes.Special_Base _
                And Not mDeclare.cTile(i).Type = U2PAD.TileTypes.Translucent_Base _
                And Not mDeclare.cTile(i).Type = U2PAD.TileTypes.WallCovering_Base) Then
                    Count += 1
                End If
            Next
        End If

        Return Count
    End Function
    ''' <summary>
    ''' Same count as the one-side overload, but the tile at Index is left out. A tile being moved
    ''' is then not counted against its own limit.
    ''' </summary>
    Private Function NumberOfUpInsert(ByVal Index As Int16, ByVal Side As PBDragButton.PanelLocations) As Integer
        'Counts the placed upper tiles on the given side, leaving out the tile itself
        Dim Count As Integer

        If Side = PBDragButton.PanelLocations.Inside Then
            For i As Int16 = 0 To 17
                If Index <> i _
                AndAlso (mDeclare.cTile(i).Placed And mDeclare.cTile(i).PanelLocation = PBDragButton.PanelLocations.Inside) _
                AndAlso (Not mDeclare.cTile(i).Type = U2PAD.TileTypes.Fabric_Base _
                And Not mDeclare.cTile(i).Type = U2PAD.TileTypes.Wood_Base _
                And Not mDeclare.cTile(i).Type = U2PAD.TileTypes.Special_Base _
                And Not mDeclare.cTile(i).Type = U2PAD.TileTypes.Translucent_Base _
                And Not mDeclare.cTile(i).Type = U2PAD.TileTypes.WallCovering_Base) Then
                    Count += 1
                End If
            Next
        ElseIf Side = PBDragButton.PanelLocations.Outside Then
            For i As Int16 = 0 To 17
                If Index <> i _
                AndAlso (mDeclare.cTile(i).Placed And mDeclare.cTile(i).PanelLocation = PBDragButton.PanelLocations.Outside) _
                AndAlso (Not mDeclare.cTile(i).Type = U2PAD.TileTypes.Fabric_Base _
                And Not mDeclare.cTile(i).Type = U2PAD.TileTypes.Wood_Base _
                And Not mDeclare.cTile(i).Type = U2PAD.TileTypes.Special_Base _
                And Not mDeclare.cTile(i).Type = U2PAD.TileTypes.Translucent_Base _
                And Not mDeclare.cTile(i).Type = U2PAD.TileTypes.WallCovering_Base) Then
                    Count += 1
                End If
            Next
        End If

        Return Count
    End Function
    ''' <summary>
    ''' Returns True when the limit is already reached. Example: 5 other upper tiles on Side give
    ''' True and block the drop; 4 give False.
    ''' </summary>
    Private Function CheckMaxUpInsertNumber(ByVal Index As Int16, ByVal Side As PBDragButton.PanelLocations) As Boolean
        'No more than 5 upper tiles on one side of a frame
        Dim Count As Integer = NumberOfUpInsert(Index, Side)

        If Count >= 5 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Runs the placement checks in a fixed order and stops at the first failure, which CanNotPlace
    ''' handles. On success the tile's level is worked out, and the side, level and green icon go to
    ''' the status bar.
    ''' </summary>
    Private Function CheckIf_OK_ToPlaceTile(ByVal Index As Int16, ByVal tLocation As PBDragButton.PanelLocations) As Boolean

        ' Set before the checks because CheckBaseTilePlacement passes it on to the upper-tile
        ' limit. After a failure CanNotPlace resets it to None_TL.
        mDeclare.cTile(Index).PanelLocation = tLocation

        ' If either panel is hidden there is no frame to place on, so the drop is rejected before
        ' any geometry is compared.
        If Not OutsidePanel_0.Visible Or Not InsidePanel_0.Visible Then
            CanNotPlace(Index)
            Return False
        ElseIf CheckIfTileOverTile(Index) Then
            CanNotPlace(Index)
            Return False
        ElseIf CheckIfTileOnPreconfiguredFram(Index) Then
            CanNotPlace(Index)
            Return False
        ElseIf Not CheckBaseTilePlacement(Index) Then
            CanNotPlace(Index)
            Return False
        Else
            ' The side text is written only when it differs from what is shown, which avoids
            ' repeated writes when this runs many times for the same side.
            If mDeclare.cTile(Index).PanelLocation = PBDragButton.PanelLocations.Inside Then
                If StatusBar.Items(1).Text <> "Inside" Then
                    StatusBar.Items(1).Text = "Inside"
                End If
            ElseIf mDeclare.cTile(Index).PanelLocation = PBDragButton.PanelLocations.Outside Then
                If StatusBar.Items(1).Text <> "Outside" Then
                    StatusBar.Items(1).Text = "Outside"
                End If
            End If

            With mDeclare.cTile(Index)
                ' The level is derived from the tile's Top only after every check has passed.
                ' CanNotPlace sets it back to 0 on failure.
                .Level = mTileInfo.CheckTileLevel(mDeclare.cTile(Index).Top)
            End With

            With StatusBar
                .Items(2).Text = CStr(mDeclare.cTile(Index).Level)
                ' IconGreen and IconRed are kept opposite here and in CanNotPlace, so the image is
                ' swapped only when the state actually changes.
                If IconGreen = False Then
                    .Items(0).Image = My.Resources.Button_Green
                    IconGreen = True
                    IconRed = False
                End If
            End With

            Return True
        End If
    End Function
    ''' <summary>
    ''' Marks the tile as not placeable, clears its side and level, blanks the side and level status
    ''' fields, and shows the red icon if it is not already showing.
    ''' </summary>
    Private Sub CanNotPlace(ByVal Index As Integer)

        mDeclare.cTile(Index).Placeable = PBDragButton.PlacementConstants.Place_NotOK
        mDeclare.cTile(Index).PanelLocation = PBDragButton.PanelLocations.None_TL
        mDeclare.cTile(Index).Level = 0

        With StatusBar
            .Items(2).Text = ""

            .Items(1).Text = ""
            If IconRed = False Then
                .Items(0).Image = My.Resources.Button_Red
                IconRed = True
                IconGreen = False
            End If
        End With

    End Sub

    ''' <summary>
    ''' A left click outside catalog mode changes the cursor. Reserving a slot and starting the tile
    ''' through TileMouseDown happen for any button, whether or not the catalog is running.
    ''' </summary>
    Private Sub Ex_Wood_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
Ex_Wood_0.MouseDown, Ex_Wood_1.MouseDown, Ex_Wood_10.MouseDown, Ex_Wood_2.MouseDown, _
Ex_Wood_3.MouseDown, Ex_Wood_4.MouseDown, Ex_Wood_5.MouseDown, Ex_Wood_6.MouseDown, Ex_Wood_7.MouseDown, Ex_Wood_8.MouseDown, Ex_Wood_9.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Left And mDeclare.RunCatalog = False Then

            'cursor change for try place ?
            Cursor = cCursors.customCursors(0)



        End If
        'Fill the Null slot with Current_Tile Setting this Value 
        Dim intCurrentIndex As Int16 = FindAvailableTileIndex()
        ' Stored before the 100 check, so MouseMove and MouseUp act on the same slot this press
        ' reserved.
        intCurrentTile = intCurrentIndex
        If intCurrentIndex = 100 Then
            MsgBox("Run out tile.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            Beep()
            Exit Sub
        End If
        'we need to determine which setup we need to use . If you take a look at ctile.vb
        Dim ControlName As String
        ' The handled controls are Labels. CType raises InvalidCastException for any other sender
        ' type.
        ControlName = CType(sender, Label).Name
        ' Suffixes 0 to 2 create upper tiles of heights 8, 16 and 32. Suffixes 3 to 10 create base
        ' tiles from 16 up to 80. The wall covering and special handlers use the same mapping.
        Select Case ControlName
            Case "Ex_Wood_0"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.Wood_Upper, cU2Panel.PanelHeights.PH_8, e, False, True) 'these tiles are not in the catalog's array'
            Case "Ex_Wood_1"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.Wood_Upper, cU2Panel.PanelHeights.PH_16, e, False, True)
            Case "Ex_Wood_2"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.Wood_Upper, cU2Panel.PanelHeights.PH_32, e, False, True)
            Case "Ex_Wood_3"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.Wood_Base, cU2Panel.PanelHeights.PH_16, e, False, True)
            Case "Ex_Wood_4"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.Wood_Base, cU2Panel.PanelHeights.PH_32, e, False, True)
            Case "Ex_Wood_5"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.Wood_Base, cU2Panel.PanelHeights.PH_40, e, False, True)
            Case "Ex_Wood_6"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.Wood_Base, cU2Panel.PanelHeights.PH_48, e, False, True)
            Case "Ex_Wood_7"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.Wood_Base, cU2Panel.PanelHeights.PH_56, e, False, True)
            Case "Ex_Wood_8"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.Wood_Base, cU2Panel.PanelHeights.PH_64, e, False, True)
            Case "Ex_Wood_9"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.Wood_Base, cU2Panel.PanelHeights.PH_72, e, False, True)
            Case "Ex_Wood_10"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.Wood_Base, cU2Panel.PanelHeights.PH_80, e, False, True)
        End Select

    End Sub
    ''' <summary>
    ''' Leaving any wood label puts back the default cursor, undoing the custom cursors set on press
    ''' or hover.
    ''' </summary>
    Private Sub Ex_Wood_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
Ex_Wood_0.MouseLeave, Ex_Wood_1.MouseLeave, _
Ex_Wood_10.MouseLeave, Ex_Wood_2.MouseLeave, Ex_Wood_3.MouseLeave, Ex_Wood_4.MouseLeave, _
Ex_Wood_5.MouseLeave, Ex_Wood_6.MouseLeave, Ex_Wood_7.MouseLeave, Ex_Wood_8.MouseLeave, Ex_Wood_9.MouseLeave


        Cursor = Cursors.Default

    End Sub
    Private Sub Ex_Wood_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
Ex_Wood_0.MouseMove, Ex_Wood_1.MouseMove, Ex_Wood_10.MouseMove, Ex_Wood_2.MouseMove, _
Ex_Wood_3.MouseMove, Ex_Wood_4.MouseMove, Ex_Wood_5.MouseMove, Ex_Wood_6.MouseMove, Ex_Wood_7.MouseMove, Ex_Wood_8.MouseMove, Ex_Wood_9.MouseMove

        ' While dragging, moves go to the tile in the slot reserved on MouseDown. Otherwise the
        ' hover cursor is shown, except in catalog mode.
        If Dragging = True Then
            'try drag click on button
            TileMouseMove(intCurrentTile)
        Else
            If mDeclare.RunCatalog = True Then
                Cursor = Cursors.Default

            Else
                Cursor = cCursors.customCursors(1)


            End If
        End If
    End Sub
    Private Sub Ex_Wood_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
Ex_Wood_0.MouseUp, Ex_Wood_1.MouseUp, Ex_Wood_10.MouseUp, Ex_Wood_2.MouseUp, _
Ex_Wood_3.MouseUp, Ex_Wood_4.MouseUp, Ex_Wood_5.MouseUp, Ex_Wood_6.MouseUp, Ex_Wood_7.MouseUp, Ex_Wood_8.MouseUp, Ex_Wood_9.MouseUp
        ' Ends the drag only if one is in progress. Dragging is cleared after TileMouseUp, so
        ' later moves over the label show the hover cursor instead of moving the tile.
        If Dragging = True Then
            TileMouseUp(intCurrentTile, False)
            Dragging = False
            Me.Cursor = cCursors.customCursors(1)

        End If
    End Sub
    ''' <summary>
    ''' Same flow as the wood palette, creating WallCovering_Upper or WallCovering_Base tiles.
    ''' </summary>
    Private Sub Ex_WallCovering_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
Ex_WallCovering_0.MouseDown, Ex_WallCovering_1.MouseDown, Ex_WallCovering_10.MouseDown, _
Ex_WallCovering_2.MouseDown, Ex_WallCovering_3.MouseDown, Ex_WallCovering_4.MouseDown, _
Ex_WallCovering_5.MouseDown, Ex_WallCovering_6.MouseDown, Ex_WallCovering_7.MouseDown, Ex_WallCovering_8.MouseDown, _
Ex_WallCovering_9.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Left And mDeclare.RunCatalog = False Then

            'cursor change for try place ?
            Me.Cursor = cCursors.customCursors(0)

        End If

        'Fill the Null slot with Current_Tile Setting this Value 
        Dim intCurrentIndex As Int16 = FindAvailableTileIndex()

        intCurrentTile = intCurrentIndex
        ' When no slot is free, the user is warned and the press does nothing else.
        If intCurrentIndex = 100 Then
            MsgBox("Run out tile.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            Beep()
            Exit Sub
        End If
        'we need to determine which setup we need to use . If you take a look at ctile.vb

        Dim ControlName As String
        ControlName = CType(sender, Label).Name
        Select Case ControlName
            Case "Ex_WallCovering_0"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.WallCovering_Upper, cU2Panel.PanelHeights.PH_8, e, False, True)
            Case "Ex_WallCovering_1"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.WallCovering_Upper, cU2Panel.PanelHeights.PH_16, e, False, True)
            Case "Ex_WallCovering_2"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.WallCovering_Upper, cU2Panel.PanelHeights.PH_32, e, False, True)
            Case "Ex_WallCovering_3"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.WallCovering_Base, cU2Panel.PanelHeights.PH_16, e, False, True)
            Case "Ex_WallCovering_4"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.WallCovering_Base, cU2Panel.PanelHeights.PH_32, e, False, True)
            Case "Ex_WallCovering_5"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.WallCovering_Base, cU2Panel.PanelHeights.PH_40, e, False, True)
            Case "Ex_WallCovering_6"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.WallCovering_Base, cU2Panel.PanelHeights.PH_48, e, False, True)
            Case "Ex_WallCovering_7"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.WallCovering_Base, cU2Panel.PanelHeights.PH_56, e, False, True)
            Case "Ex_WallCovering_8"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.WallCovering_Base, cU2Panel.PanelHeights.PH_64, e, False, True)
            Case "Ex_WallCovering_9"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.WallCovering_Base, cU2Panel.PanelHeights.PH_72, e, False, True)
            Case "Ex_WallCovering_10"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.WallCovering_Base, cU2Panel.PanelHeights.PH_80, e, False, True)
        End Select

    End Sub
    ''' <summary>
    ''' Restores the default cursor when the pointer leaves a wall covering label.
    ''' </summary>
    Private Sub Ex_WallCovering_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
Ex_WallCovering_0.MouseLeave, Ex_WallCovering_1.MouseLeave, Ex_WallCovering_10.MouseLeave, _
Ex_WallCovering_2.MouseLeave, Ex_WallCovering_3.MouseLeave, Ex_WallCovering_4.MouseLeave, Ex_WallCovering_5.MouseLeave, Ex_WallCovering_6.MouseLeave, Ex_WallCovering_7.MouseLeave, Ex_WallCovering_8.MouseLeave, Ex_WallCovering_9.MouseLeave

        Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Forwards moves to the reserved tile while dragging; otherwise sets the hover cursor unless
    ''' in catalog mode.
    ''' </summary>
    Private Sub Ex_WallCovering_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
Ex_WallCovering_0.MouseMove, Ex_WallCovering_1.MouseMove, Ex_WallCovering_10.MouseMove, _
Ex_WallCovering_2.MouseMove, Ex_WallCovering_3.MouseMove, Ex_WallCovering_4.MouseMove, Ex_WallCovering_5.MouseMove, Ex_WallCovering_6.MouseMove, Ex_WallCovering_7.MouseMove, Ex_WallCovering_8.MouseMove, Ex_WallCovering_9.MouseMove

        If Dragging = True Then
            'try drag click on button
            TileMouseMove(intCurrentTile)
        Else
            If mDeclare.RunCatalog = True Then
                Cursor = Cursors.Default
            Else
                Me.Cursor = cCursors.customCursors(1)

            End If
        End If
    End Sub
    ''' <summary>
    ''' Finishes a drag from a wall covering label and returns to the hover cursor.
    ''' </summary>
    Private Sub Ex_WallCovering_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
Ex_WallCovering_0.MouseUp, Ex_WallCovering_1.MouseUp, Ex_WallCovering_10.MouseUp, _
Ex_WallCovering_2.MouseUp, Ex_WallCovering_3.MouseUp, Ex_WallCovering_4.MouseUp, Ex_WallCovering_5.MouseUp, Ex_WallCovering_6.MouseUp, Ex_WallCovering_7.MouseUp, Ex_WallCovering_8.MouseUp, Ex_WallCovering_9.MouseUp
        If Dragging = True Then
            TileMouseUp(intCurrentTile, False)
            Dragging = False
            Me.Cursor = cCursors.customCursors(1)
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the wood palette, creating Special_Upper or Special_Base tiles.
    ''' </summary>
    Private Sub Ex_Special_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
Ex_Special_0.MouseDown, Ex_Special_1.MouseDown, Ex_Special_10.MouseDown, Ex_Special_2.MouseDown, _
Ex_Special_3.MouseDown, Ex_Special_4.MouseDown, Ex_Special_5.MouseDown, Ex_Special_6.MouseDown, Ex_Special_7.MouseDown, Ex_Special_8.MouseDown, _
Ex_Special_9.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Left And mDeclare.RunCatalog = False Then

            'cursor change for try place ?

            Cursor = cCursors.customCursors(0)

        End If

        'Fill the Null slot with Current_Tile Setting this Value 
        Dim intCurrentIndex As Int16 = FindAvailableTileIndex()

        intCurrentTile = intCurrentIndex
        ' When no slot is free, the user is warned and the press does nothing else.
        If intCurrentIndex = 100 Then
            MsgBox("Run out tile.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            Beep()
            Exit Sub
        End If
        'we need to determine which setup we need to use . If you take a look at ctile.vb

        Dim ControlName As String
        ControlName = CType(sender, Label).Name
        Select Case ControlName
            Case "Ex_Special_0"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.Special_Upper, cU2Panel.PanelHeights.PH_8, e, False, True)
            Case "Ex_Special_1"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.Special_Upper, cU2Panel.PanelHeights.PH_16, e, False, True)
            Case "Ex_Special_2"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.Special_Upper, cU2Panel.PanelHeights.PH_32, e, False, True)
            Case "Ex_Special_3"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.Special_Base, cU2Panel.PanelHeights.PH_16, e, False, True)
            Case "Ex_Special_4"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.Special_Base, cU2Panel.PanelHeights.PH_32, e, False, True)
            Case "Ex_Special_5"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.Special_Base, cU2Panel.PanelHeights.PH_40, e, False, True)
            Case "Ex_Special_6"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.Special_Base, cU2Panel.PanelHeights.PH_48, e, False, True)
            Case "Ex_Special_7"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.Special_Base, cU2Panel.PanelHeights.PH_56, e, False, True)
            Case "Ex_Special_8"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.Special_Base, cU2Panel.PanelHeights.PH_64, e, False, True)
            Case "Ex_Special_9"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.Special_Base, cU2Panel.PanelHeights.PH_72, e, False, True)
            Case "Ex_Special_10"
                TileMouseDown(intCurrentIndex, U2PAD.TileTypes.Special_Base, cU2Panel.PanelHeights.PH_80, e, False, True)
        End Select

    End Sub
    ''' <summary>
    ''' Restores the default cursor when the pointer leaves a special label.
    ''' </summary>
    Private Sub Ex_Special_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
Ex_Special_0.MouseLeave, Ex_Special_1.MouseLeave, Ex_Special_10.MouseLeave, Ex_Special_2.MouseLeave, _
Ex_Special_3.MouseLeave, Ex_Special_4.MouseLeave, Ex_Special_5.MouseLeave, Ex_Special_6.MouseLeave, Ex_Special_7.MouseLeave, Ex_Special_8.MouseLeave, Ex_Special_9.MouseLeave

        Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Forwards moves to the reserved tile while dragging; otherwise sets the hover cursor unless
    ''' in catalog mode.
    ''' </summary>
    Private Sub Ex_Special_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
Ex_Special_0.MouseMove, Ex_Special_1.MouseMove, Ex_Special_10.MouseMove, Ex_Special_2.MouseMove, _
Ex_Special_3.MouseMove, Ex_Special_4.MouseMove, Ex_Special_5.MouseMove, Ex_Special_6.MouseMove, Ex_Special_7.MouseMove, Ex_Special_8.MouseMove, Ex_Special_9.MouseMove

        If Dragging = True Then
            'try drag click on button
            TileMouseMove(intCurrentTile)
        Else
            If mDeclare.RunCatalog = True Then
                Cursor = Cursors.Default

            Else
                Cursor = cCursors.customCursors(1)


            End If
        End If
    End Sub
    ''' <summary>
    ''' Finishes a drag from a special label, clears Dragging and returns to the hover cursor.
    ''' </summary>
    Private Sub Ex_Special_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
Ex_Special_0.MouseUp, Ex_Special_1.MouseUp, Ex_Special_10.MouseUp, Ex_Special_2.MouseUp, _
Ex_Special_3.MouseUp, Ex_Special_4.MouseUp, Ex_Special_5.MouseUp, Ex_Special_6.MouseUp, Ex_Special_7.MouseUp, Ex_Special_8.MouseUp, Ex_Special_9.MouseUp
        If Dragging = True Then
            TileMouseUp(intCurrentTile, False)
            Dragging = False
            Me.Cursor = cCursors.customCursors(1)
        End If


    End Sub


End Class
