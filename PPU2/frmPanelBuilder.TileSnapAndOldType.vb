' Handles the panel builder's tiles in three ways: it snaps a dropped tile to the inside or
' outside panel column at the height of its level, it records where the tile was placed, and it
' routes tile mouse, key and paint events into the shared drag routines TileMouseDown,
' TileMouseMove and TileMouseUp. The form-level Dragging and CtrL_Down flags decide whether a
' mouse event moves a tile, finishes a drop, or only changes the cursor and context menu.
' OpenOldType loads a saved type from an INI file into the 18 tiles and 5 frames, and passes each
' placed tile through SnapTileIntoPlace, which recomputes its position, bottom and part number.
Partial Public Class frmPanelBuilder
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	
	
#End Region


	''' <summary>
	''' Moves tile Index to one pixel right of the chosen column's left edge and to the fixed Top
	''' for its level, then records that position as the placed state. A Lideo-level tile leaves at
	''' once, so it is neither moved nor marked placed. A side other than Inside or Outside skips
	''' the move but still runs the bookkeeping below.
	''' </summary>
	Private Sub SnapTileIntoPlace(ByVal Index As Short, ByVal TileLocation As DragButton.PBDragButton.PanelLocations)
		With cTile(Index)
			If TileLocation = DragButton.PBDragButton.PanelLocations.Inside Then
				Select Case .Level
					Case U2PAD.TileLevels.Lideo
						Exit Sub
					Case U2PAD.TileLevels.Level_1
						.Left = insidePanelLeft + 1
						.Top = Tile_Level1
					Case U2PAD.TileLevels.Level_2
						.Left = insidePanelLeft + 1
						.Top = Tile_Level2
					Case U2PAD.TileLevels.Level_3
						.Left = insidePanelLeft + 1
						.Top = Tile_Level3
					Case U2PAD.TileLevels.Level_4
						.Left = insidePanelLeft + 1
						.Top = Tile_Level4
					Case U2PAD.TileLevels.Level_5
						.Left = insidePanelLeft + 1
						.Top = Tile_Level5
					Case U2PAD.TileLevels.Level_6
						.Left = insidePanelLeft + 1
						.Top = Tile_Level6
					Case U2PAD.TileLevels.Level_7
						.Left = insidePanelLeft + 1
						.Top = Tile_Level7
					Case U2PAD.TileLevels.Level_8
						.Left = insidePanelLeft + 1
						.Top = Tile_Level8
					Case U2PAD.TileLevels.Level_9
						.Left = insidePanelLeft + 1
						.Top = Tile_Level9
				End Select
            ElseIf TileLocation = DragButton.PBDragButton.PanelLocations.Outside Then
                Select Case .Level
                    Case U2PAD.TileLevels.Lideo
                        Exit Sub
                    Case U2PAD.TileLevels.Level_1
                        .Left = outsidePanelLeft + 1
                        .Top = Tile_Level1
                    Case U2PAD.TileLevels.Level_2
                        .Left = outsidePanelLeft + 1
                        .Top = Tile_Level2
                    Case U2PAD.TileLevels.Level_3
                        .Left = outsidePanelLeft + 1
                        .Top = Tile_Level3
                    Case U2PAD.TileLevels.Level_4
                        .Left = outsidePanelLeft + 1
                        .Top = Tile_Level4
                    Case U2PAD.TileLevels.Level_5
                        .Left = outsidePanelLeft + 1
                        .Top = Tile_Level5
                    Case U2PAD.TileLevels.Level_6
                        .Left = outsidePanelLeft + 1
                        .Top = Tile_Level6
                    Case U2PAD.TileLevels.Level_7
                        .Left = outsidePanelLeft + 1
                        .Top = Tile_Level7
                    Case U2PAD.TileLevels.Level_8
                        .Left = outsidePanelLeft + 1
                        .Top = Tile_Level8
                    Case U2PAD.TileLevels.Level_9
                        .Left = outsidePanelLeft + 1
                        .Top = Tile_Level9
                End Select	
            End If
            ' The Placed copies take a snapshot of type, position, level and side at the moment of
            ' placement. PanelLocation must already be set by the caller, because it is copied
            ' here rather than taken from TileLocation.
            .Placeable = DragButton.PBDragButton.PlacementConstants.Place_Default
            .Placed = True
            .PlacedType = .Type
            .PlacedLeft = .Left
            .PlacedTop = .Top
            .PlacedLevel = .Level
            .PlacedLocation = .PanelLocation
            ' The part number is looked up and stored first, so AssignTilePartnumbers receives the
            ' value just written to the tile.
            .PartNumber = mTileInfo.FindPartNumber_Tile(Index, cU2Panel.PanelWidths.PW_36)
            ' TileBottom is recalculated from Type, Level and TileHeight, replacing any value
            ' already on the tile.
            .TileBottom = TileBottomPosition(Index)
            .Visible = True
            .BringToFront()

            AssignTilePartnumbers(Index, .PartNumber)

            'check to see if it has an insert
            AssignImageOnTile()

            ' Clears the second and third status bar panels once the drop is complete.
            With StatusBar
                .Items.Item(1).Text = ""
                .Items.Item(2).Text = ""
            End With

        End With
    End Sub


	''' <summary>
	''' Returns 4 for the five base tile types. For any other type the result is (Level + 1 - height
	''' / 8) * 8, where height is TileHeight converted to a height string and then to an integer.
	''' For example, Level value 3 with a height of 16 gives (3 + 1 - 2) * 8 = 16. Heights that are
	''' not multiples of 8 give a fractional step, which is rounded when stored in the Integer
	''' result.
	''' </summary>
	Private Function TileBottomPosition(ByVal Index As Integer) As Integer

		Dim baseTileBottom As Integer
		
		baseTileBottom = 4
		
		If cTile(Index).Type = U2PAD.TileTypes.Fabric_Base Or cTile(Index).Type = U2PAD.TileTypes.WallCovering_Base Or cTile(Index).Type = U2PAD.TileTypes.Translucent_Base Or cTile(Index).Type = U2PAD.TileTypes.Special_Base Or cTile(Index).Type = U2PAD.TileTypes.Wood_Base Then
			TileBottomPosition = baseTileBottom
			Exit Function
		End If
		
		TileBottomPosition = (cTile(Index).Level + 1 - (cmm.ConvertStrToInt(mPanelInfo.ConvertPanelHeight_Str(cTile(Index).TileHeight)) / 8)) * 8
		
		
	End Function

	''' <summary>
	''' Escape ends the tile's drag through TileMouseUp with boolDeletingErrorTile raised only for
	''' the duration of that call. Dragging is then reset so later mouse moves no longer drag the
	''' tile.
	''' </summary>
	Private Sub cTile_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
		
		Dim Index As Short = sender.Index
		
		If e.KeyCode = System.Windows.Forms.Keys.Escape Then
			boolDeletingErrorTile = True
			TileMouseUp(Index, True)
			Dragging = False
			boolDeletingErrorTile = False
		End If
				
	End Sub
	
	
	''' <summary>
	''' Draws the caption centred on the tile by subtracting the measured text size from the tile
	''' size and halving the difference. A 100-pixel-wide tile with 40-pixel-wide text gets a left
	''' offset of 30. MeasureString returns fractional sizes, which are rounded into the integer
	''' width and height before the rectangle is built.
	''' </summary>
	Private Sub RenderText(ByVal e As System.Windows.Forms.PaintEventArgs, ByVal index As Short)
		Dim stringSize As New SizeF
		stringSize = e.Graphics.MeasureString(cTile(index).Caption, cTile(index).Font)
		Dim stringwidth As Integer = stringSize.Width
		Dim stringHeight As Integer = stringSize.Height
		Dim flags As TextFormatFlags = TextFormatFlags.Default

		TextRenderer.DrawText(e.Graphics, cTile(index).Caption, cTile(index).Font, New Rectangle(CInt((cTile(index).Width - stringwidth) / 2), CInt((cTile(index).Height - stringHeight) / 2), stringwidth, stringHeight), SystemColors.ControlText, flags)
	End Sub

	''' <summary>
	''' Redraws the caption of whichever tile raised the event, found through its late-bound Index.
	''' </summary>
	Private Sub ctile_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
		RenderText(e, sender.index)
	End Sub


	''' <summary>
	''' Restores the default cursor whenever the pointer leaves a tile.
	''' </summary>
	Private Sub cTile_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
		Cursor = System.Windows.Forms.Cursors.Default
	End Sub

    ''' <summary>
    ''' Stores the pressed tile's index in the shared intCurrentTile. A left press without Ctrl
    ''' starts a drag with the first custom cursor. Any other press stops dragging and prepares the
    ''' context menu instead.
    ''' </summary>
    Private Sub cTile_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        intCurrentTile = sender.Index

        If e.Button = Windows.Forms.MouseButtons.Left And Not CtrL_Down Then
            Cursor = cCursors.customCursors(0)

            TileMouseDown(intCurrentTile, cTile(intCurrentTile).Type, cTile(intCurrentTile).TileHeight, e, True, False)
        Else

            Dragging = False
            Dim LineType As String = cTile(intCurrentTile).Tag.ToString

            ' The colour item is shown only for tiles whose Tag text is exactly "Fabric".
            If LineType = "Fabric" Then
                mnuTileColor.Visible = True
            Else
                mnuTileColor.Visible = False
            End If

            ' Base tiles never offer the insert item; every other type does.
            If cTile(intCurrentTile).Type = U2PAD.TileTypes.Fabric_Base Or _
               cTile(intCurrentTile).Type = U2PAD.TileTypes.WallCovering_Base Or _
               cTile(intCurrentTile).Type = U2PAD.TileTypes.Translucent_Base Or _
               cTile(intCurrentTile).Type = U2PAD.TileTypes.Special_Base Or _
               cTile(intCurrentTile).Type = U2PAD.TileTypes.Wood_Base Then
                mnuInsertTile.Visible = False
            Else
                mnuInsertTile.Visible = True
            End If
        End If
    End Sub

	
	''' <summary>
	''' During a left-button drag without Ctrl, each move is passed to TileMouseMove. Otherwise only
	''' the cursor changes: to the second custom cursor when Ctrl is up, or to the one
	''' InsertStatus(False) returns when Ctrl is held.
	''' </summary>
	Private Sub cTile_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
		Dim Index As Short = sender.Index


        If Dragging And e.Button = Windows.Forms.MouseButtons.Left And Not CtrL_Down Then
            TileMouseMove(Index)
		ElseIf Not CtrL_Down Then 
			Cursor = cCursors.customCursors(1)
		Else 
			Cursor = InsertStatus(False)
		End If

	End Sub
	
	''' <summary>
	''' Completes a drag on release only when one is active and Ctrl is up. It then clears Dragging
	''' and switches to the same hover cursor cTile_MouseMove uses.
	''' </summary>
	Private Sub cTile_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
		Dim Index As Short = sender.Index
		
		If Dragging And Not CtrL_Down Then
			TileMouseUp(Index, True)
			Dragging = False
			Cursor = cCursors.customCursors(1)
		End If
		
	End Sub
	
	''' <summary>
	''' When indexPoint is the default -1 and at least one item is selected, flips the selection of
	''' the item named strPanelTypeName plus ".pty": selected becomes unselected and unselected
	''' becomes selected. Every other item keeps its state, and any other indexPoint does nothing.
	''' </summary>
	Private Sub RefreshListBox(ByVal sender As System.Windows.Forms.ListBox, Optional ByVal indexPoint As Integer = -1)
		Dim n As Integer
		If indexPoint = -1 Then
			If lstTypesList.SelectedIndex < 0 Then Exit Sub
			
			For n = 0 To lstTypesList.Items.Count - 1
				If lstTypesList.GetSelected(n) Then
                    If lstTypesList.Items(n).ToString = strPanelTypeName & ".pty" Then
                        lstTypesList.SetSelected(n, False)
                    End If
                Else
                    If lstTypesList.Items(n).ToString = strPanelTypeName & ".pty" Then
                        lstTypesList.SetSelected(n, True)
                    End If
                End If
			Next n
		End If
	End Sub

    ''' <summary>
    ''' Double-clicking a listed type opens it through OpenPanelTypeSelected.
    ''' </summary>
    Private Sub lstTypesList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstTypeslist.DoubleClick
        OpenPanelTypeSelected()
    End Sub

	''' <summary>
	''' Reads a saved type from the INI file at OpenPath into tiles 0 to 17 and frames 0 to 4,
	''' passing an empty string as the default for each read. It returns True when it completes.
	''' </summary>
	Private Function OpenOldType(ByVal OpenPath As String) As Boolean
        Dim code As String = cmm.INI_Read("Sif Tag 5", "Tag_5", OpenPath, "")
        If code <> "" Then

        End If

		
		Dim rtn As String
		Dim n As Short
		Dim fabricAddOnCount As Integer
		Dim glazedAddOnCount As Integer
		
        ' A tile counts as placed only if its ButtonPlaced value is exactly "True". Any other text
        ' hides the tile and clears Placed.
        For n = 0 To 17
            rtn = cmm.INI_Read("Tiles", "Tile_" & n & "_ButtonPlaced", OpenPath, "")
            If rtn = "True" Then
                With cTile(n)
                    .Placed = True
                    .Index = n
                    rtn = cmm.INI_Read("Tiles", "Tile_" & n & "_TileType", OpenPath, "")
                    .Type = mTileInfo.ConvertTileType_Number_PT(cmm.ConvertStrToInt(rtn))
                    rtn = cmm.INI_Read("Tiles", "Tile_" & n & "_TileHeight", OpenPath, "")
                    ' Stored heights are divided by 15, so a saved 480 becomes 32. The same
                    ' scaling applies to the frame heights and AddOnTop below.
                    .TileHeight = cmm.ConvertStrToInt(rtn) / 15
                    rtn = cmm.INI_Read("Tiles", "Tile_" & n & "_ButtonColor", OpenPath, "")
                    ' Colours are stored as OLE colour integers and turned back into Color values
                    ' by ColorTranslator.FromOle.
                    .ButtonColor = System.Drawing.ColorTranslator.FromOle(cmm.ConvertStrToInt(rtn))
                    rtn = cmm.INI_Read("Tiles", "Tile_" & n & "_TileLevel", OpenPath, "")
                    .Level = rtn
                    rtn = cmm.INI_Read("Tiles", "Tile_" & n & "_PanelSide", OpenPath, "")
                    .PanelLocation = cmm.ConvertStrToInt(rtn)
                    rtn = cmm.INI_Read("Tiles", "Tile_" & n & "_TileBottom", OpenPath, "")
                    .TileBottom = cmm.ConvertStrToInt(rtn)

                    ' Side and level are set before this call because SnapTileIntoPlace works from
                    ' them. Unless the level is Lideo, it also overwrites the TileBottom just read
                    ' with a newly computed one.
                    SnapTileIntoPlace(n, .PanelLocation)
                    .Visible = True
                    .BringToFront()

                End With
            Else
                cTile(n).Placed = False
                cTile(n).Visible = False
            End If
        Next n

        ' A frame is read only when its Visible value is "True". Type, heights, colours and glass
        ' value go to that frame's own cPanel entry. The stack-on, power, raceway and total height
        ' values go to cPanel(0) and the labels, so the last visible frame read supplies them.
        For n = 0 To 4
            rtn = cmm.INI_Read("Frames", "Frame_" & n & "_Visible", OpenPath, "")
            If rtn = "True" Then
                Outsidepanel(n).Visible = cmm.ConvertStrToBool(rtn)
                Insidepanel(n).Visible = cmm.ConvertStrToBool(rtn)
                cPanel(n).Index = n
                rtn = cmm.INI_Read("Frames", "Frame_" & n & "_Type", OpenPath, "")
                cPanel(n).pType = cmm.ConvertStrToInt(rtn)

                ' The two add-on labels show running counts of the fabric and glazed add-on frames
                ' found so far.
                If cPanel(n).pType = cU2Panel.FrameTypes.AddOn_Fabric Then
                    fabricAddOnCount = fabricAddOnCount + 1
                    lblStackOnIndicator_0.Text = fabricAddOnCount

                ElseIf cPanel(n).pType = cU2Panel.FrameTypes.AddOn_Glazed Then
                    glazedAddOnCount = glazedAddOnCount + 1
                    lblStackOnIndicator_1.Text = glazedAddOnCount
                End If
                rtn = cmm.INI_Read("Frames", "Frame_" & n & "_PanelHeight", OpenPath, "")
                cPanel(n).pPanelHeight = cmm.ConvertStrToInt(rtn) / 15
                rtn = cmm.INI_Read("Frames", "Frame_" & n & "_OutColor", OpenPath, "")
                Outsidepanel(n).BackColor = System.Drawing.ColorTranslator.FromOle(cmm.ConvertStrToInt(rtn))
                rtn = cmm.INI_Read("Frames", "Frame_" & n & "_InColor", OpenPath, "")
                Insidepanel(n).BackColor = System.Drawing.ColorTranslator.FromOle(cmm.ConvertStrToInt(rtn))
                rtn = cmm.INI_Read("Frames", "Frame_" & n & "_AddOnTop", OpenPath, "")
                cPanel(0).StackOnTop = cmm.ConvertStrToInt(rtn) / 15
                rtn = cmm.INI_Read("Frames", "Frame_" & n & "_AddOnHeights", OpenPath, "")
                lblStackHeight.Text = rtn
                cPanel(0).pAddOnHeights = rtn
                rtn = cmm.INI_Read("Frames", "Frame_" & n & "_NumberOfAddon", OpenPath, "")
                cPanel(0).StackOnCount = CShort(rtn)

                rtn = cmm.INI_Read("Frames", "Frame_" & n & "_Power", OpenPath, "")
                cPanel(0).pPowerOption = rtn

                rtn = cmm.INI_Read("Frames", "Frame_" & n & "_PortedRacewayCover", OpenPath, "")
                cPanel(0).pPortedRaceWayCover = rtn

                rtn = cmm.INI_Read("Frames", "Frame_" & n & "_PanelTotalHeight", OpenPath, "")
                cPanel(0).pPanelTotalHeight = rtn

                lblTotalHeight.Text = rtn

                rtn = cmm.INI_Read("Frames", "Frame_" & n & "_GlassColor", OpenPath, "")
                cPanel(n).pGlassAddOnSub = cmm.ConvertStrToInt(rtn)

                Outsidepanel(n).Left = Outsidepanel(0).Left
                Insidepanel(n).Left = Insidepanel(0).Left
                cPanel(n).PartNumber = mPanelInfo.FindPartNumber_Frame(n, cU2Panel.PanelWidths.PW_36)

                ' When the frame reports visible, the StackOnCount read from the file is replaced
                ' by n. This leaves it at the highest visible frame index.
                If Outsidepanel(n).Visible = True Then
                    cPanel(0).StackOnCount = n
                End If

                AssignPanelPartnumber(n)

                ' Frame 0 is laid out by SetupPanelFrames from its type and height. Each later
                ' frame sits directly above the previous one: its Top is that frame's Top minus
                ' its own Height, and the inside frame uses the same Top as the outside one.
                If n = 0 Then
                    SetupPanelFrames(cPanel(0).pType, cPanel(0).pPanelHeight)
                Else
                    Outsidepanel(n).Top = Outsidepanel(n - 1).Top - Outsidepanel(n).Height
                    Insidepanel(n).Top = Outsidepanel(n).Top
                End If
            End If
        Next n

        ' The power option is read once more from the shared "Frame Power Option" key, replacing
        ' whatever the per-frame Power values left in cPanel(0).
        rtn = cmm.INI_Read("Frames", "Frame Power Option", OpenPath, "")
        cPanel(0).pPowerOption = cmm.ConvertStrToInt(rtn)

		OpenOldType = True
	End Function


End Class
