' Handles mouse work on the panel builder form: it checks whether a stack-on choice may be added
' while the pointer is over it, shows status text for the door swing label and the option picture,
' and starts placing or dragging tiles. newTile_MouseDown turns a size choice into a tile height,
' takes a free cTile slot and passes it to TileMouseDown, which sets the drag state. The 24-inch
' choice for fabric, wood or open tiles instead runs SelectFTC, which clears the 24-inch tiles and
' places floor-to-ceiling pads through PlaceFTCPad. The value 100 means "no slot" or "no match"
' for the index finders, and FindPad_OppositeSide_Idx pairs a tile with its counterpart on the
' other side of the panel.
Imports Microsoft.VisualBasic.ApplicationServices
Imports PBPrint
Imports System.Windows.Forms
Imports PBComm
Imports DragButton.PBDragButton
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ' Declarations

    'Pad Dragging variables
    Private intValues() As Integer

    ''' <summary>
    ''' Runs on every mouse move over the seven stack-on pictures, so the check repeats as the
    ''' pointer moves. The Tag (0 to 6) picks the rule set and also indexes Expl_Stackon. The
    ''' branches are checked in order and only the first match applies. The result sets Ok_Stackon,
    ''' the cursor and the status bar.
    ''' </summary>
    Private Sub Expl_Stackon_MouseMove(sender As Object, e As MouseEventArgs) _
        Handles Expl_Stackon0.MouseMove, Expl_Stackon1.MouseMove, Expl_Stackon2.MouseMove, _
                Expl_Stackon3.MouseMove, Expl_Stackon4.MouseMove, Expl_Stackon5.MouseMove, _
                Expl_Stackon6.MouseMove

        ' CInt throws if a picture's Tag is not numeric.
        Dim tagvalue As Integer = CInt(CType(sender, PictureBox).Tag)
        Dim Status As String
        If Outsidepanel(0).Visible = False Then
            Status = "Must select a base for this panel before stacking pads."
            Ok_Stackon = False
        ElseIf cPanel(0).StackOnCount >= 7 Then
            Status = "Cannot add more than 7 Stack Ons to this panel."
            Ok_Stackon = False
        ElseIf boolFTCAdded = True Then
            Status = "  Can't add pad to top of a 24"" Floor To Ceiling"
            Ok_Stackon = False
        ElseIf boolCanopyAdded = True Then
            Status = "Cannot add pad to top of a Canopy"
            Ok_Stackon = False
        ElseIf boolTopperAdded = True Then
            ' With a topper present, only choices 5 and 6 pass. They are allowed with no height or
            ' top cap check.
            If tagvalue <> 5 And tagvalue <> 6 Then
                Status = "Cannot add pad to top of a Attached Toppers"
                Ok_Stackon = False
            Else
                Ok_Stackon = True
            End If

        ElseIf bool10InchAdded = True Then
            ' After a 10-inch addition, only choices 3 to 6 pass. All of them need a grooved top
            ' cap or no top cap. Choices 5 and 6 also need a total height above 84: 84 fails and
            ' 85 passes.
            If tagvalue <> 3 And tagvalue <> 4 And tagvalue <> 5 And tagvalue <> 6 Then
                Status = "Cannot add pad to top of 10in height panel"
                Ok_Stackon = False
            Else
                If cPanel(0).TopCap = GroovedTopCap Or cPanel(0).TopCap = NoneTopCap Then
                    If tagvalue = 5 Or tagvalue = 6 Then
                        If cPanel(0).pHeightTotal <= 84 Then
                            Status = "Canopy cannot be placed on a panel < 48in height"
                            Ok_Stackon = False
                        Else
                            Ok_Stackon = True
                        End If
                    Else
                        Ok_Stackon = True
                    End If
                Else
                    Status = "Must be placed to a Grooved Topcap Panel"
                    Ok_Stackon = False
                End If
            End If
        Else
            ' No added-type flag is set, so each choice is checked against its own height and top
            ' cap rules.
            Select Case tagvalue
                Case 0  '10in
                    ' Choice 0 is refused at a total of 224 or more. At 223 it passes only if
                    ' there are fewer than 5 stack-ons.
                    If cPanel(0).pHeightTotal >= 224 Then
                        Status = "Cannot add a 10"" Stack On because the max panel height is 120""."
                        Ok_Stackon = False
                    Else
                        If cPanel(0).StackOnCount >= 5 Then
                            Status = "Cannot add a 10"" Stack On to a panel with 5 Stack Ons."
                            Ok_Stackon = False
                        Else
                            Ok_Stackon = True
                        End If
                    End If
                Case 1  '16
                    ' Choice 1 uses the same pattern with a lower ceiling: it is refused from 212
                    ' up.
                    If cPanel(0).pHeightTotal >= 212 Then
                        Status = "Cannot add a 16"" Stack On because the max panel height is 120""."
                        Ok_Stackon = False
                    Else
                        If cPanel(0).StackOnCount >= 5 Then
                            Status = "Cannot add a 16"" Stack On to a panel with 5 Stack Ons."
                            Ok_Stackon = False
                        Else
                            Ok_Stackon = True
                        End If
                    End If
                Case 2  'FTC
                    ' Choice 2 passes only for a total from 138 to 230 inclusive. For example, 137
                    ' gets the "too short" message and 231 gets the "at least 5 inches" message.
                    If cPanel(0).pHeightTotal < 138 Then
                        Status = "Cannot add a Floor To Ceiling pad unless the panel's height is " &
                                 "at least 69"" high before you add it."
                        Ok_Stackon = False
                    ElseIf cPanel(0).pHeightTotal > 230 Then
                        Status = "Cannot add a Floor To Ceiling Stack On because the Floor To " &
                                "Ceiling Stack On must be at least 5 inches tall."
                        Ok_Stackon = False
                    Else
                        Ok_Stackon = True
                    End If
                ' Choices 3 and 4 are judged only by the top cap, with no height check.
                Case 3, 4
                    If cPanel(0).TopCap <> GroovedTopCap And cPanel(0).TopCap <> NoneTopCap Then
                        Ok_Stackon = False
                        Status = "Must be placed to a Grooved Topcap Panel"
                    Else
                        Ok_Stackon = True
                    End If
                Case 5, 6
                    ' Height is checked before the top cap, so a panel that fails both shows the
                    ' height message.
                    If cPanel(0).pHeightTotal <= 84 Then
                        Status = "Canopy cannot be placed on a panel < 48in height"
                        Ok_Stackon = False
                    Else
                        If cPanel(0).TopCap <> GroovedTopCap And cPanel(0).TopCap <> NoneTopCap Then
                            Ok_Stackon = False
                            Status = "Must be placed to a Grooved Topcap Panel"
                        Else
                            Ok_Stackon = True
                        End If
                    End If
            End Select
        End If
        ' Status is read only on this failure branch, and every path that sets Ok_Stackon to False
        ' has assigned it.
        If Ok_Stackon = False Then
            ' Index 6 of the custom cursors is the cursor shown when the choice is refused.
            Expl_Stackon(tagvalue).Cursor = cCursors.customCursors(6)
            Status_Text_Icon(Status, My.Resources.Button_Red)
        Else
            Expl_Stackon(tagvalue).Cursor = Cursors.Hand
            Status_Text_Icon("Click to select.", Nothing)
        End If
    End Sub
    Private Sub lblDoorSwingIndicator_MouseLeave(sender As Object, e As EventArgs) _
    Handles lblDoorSwingIndicator.MouseLeave

        ' Clears the status bar text and icon that the MouseMove handler set.
        Status_Text_Icon("", Nothing)

    End Sub
    Private Sub lblDoorSwingIndicator_MouseMove(sender As Object, e As MouseEventArgs) _
    Handles lblDoorSwingIndicator.MouseMove

        Dim StrStatusBar As String = "Door Swing Options - "
        ' Any label text other than "R", including an empty label, is reported as Left Swing.
        If lblDoorSwingIndicator.Text = "R" Then
            StrStatusBar = StrStatusBar & "Right Swing"
        Else
            StrStatusBar = StrStatusBar & "Left Swing"
        End If
        Status_Text_Icon(StrStatusBar, Nothing)
    End Sub
    ''' <summary>
    ''' OptionEditing stays True while the pointer is over the option picture, until MouseLeave
    ''' resets it. The color option popup appears only when NRCON_Counter is above zero. The
    ''' completion hint is shown either way.
    ''' </summary>
    Private Sub picNYCOption_MouseHover(sender As Object, e As EventArgs) Handles picNRCOption.MouseHover
        OptionEditing = True

        If cPanel(0).NRCON_Counter > 0 Then
            ShowPanelColorOption(0, sender, cPanel(0).NRCPartnumber, True)
        End If

        If cPanel(0).NRCOptionComplete Then
            Status_Text_Icon("Right click for changing options.", Nothing)
        Else
            Status_Text_Icon("Option incomplete. Right click for Options.", Nothing)
        End If

    End Sub
    Private Sub picNRCOption_MouseLeave(sender As Object, e As EventArgs) _
    Handles picNRCOption.MouseLeave

        ' Undoes the hover state: clears the editing flag and drops any tooltip title left by the
        ' popup.
        OptionEditing = False
        ToolTip.ToolTipTitle = Nothing

    End Sub
    Private Sub picNRCOption_MouseDown(sender As Object, e As MouseEventArgs) _
    Handles picNRCOption.MouseDown
        ' Only the left button opens the catalog view here. Other buttons do nothing in this
        ' handler.
        If e.Button = MouseButtons.Left Then

            CatalogView_Panel(0, True, True, CatalogFrameSize(0), True)
        End If
    End Sub
    ''' <summary>
    ''' index is the size choice as a string from "0" to "9". Any other string does nothing beyond
    ''' the cursor change and the slot lookup done first.
    ''' </summary>
    Private Sub newTile_MouseDown(index As String, e As MouseEventArgs, TileType As HWPAD.TileTypes)

        ' The cursor changes before the slot check, so it stays changed when no slot is free.
        Me.Cursor = cCursors.customCursors(0)
        IntcurrentTile = mTileInfo.FindAvailableTileIndex
        ' 100 from FindAvailableTileIndex means every tile slot is in use.
        If IntcurrentTile = 100 Then
            MsgBox("Error - Ran out of Tiles to place.", vbCritical, "  ProjectPanel - Error")
            Exit Sub
        End If
        Select Case index
            Case "0"
                TileMouseDown(IntcurrentTile, TileType, HWPAD.TileHeights.height_32in, e, False)
            Case "1"
                ' For choice "1", fabric, wood and open tiles are not dragged. They open the
                ' floor-to-ceiling picker only when the top stack-on, cPanel(StackOnCount), is a
                ' 24-inch stack-on. Otherwise nothing happens. Other tile types drag a 24-inch
                ' tile as usual.
                If TileType = HWPAD.TileTypes.Fabric Or TileType = HWPAD.TileTypes.Wood Or
                    TileType = HWPAD.TileTypes.Open_PT Then
                    If cPanel(cPanel(0).StackOnCount).Type = cHWPanel.PanelTypes.PT_StackOn And
                        cPanel(cPanel(0).StackOnCount).pHeight = cHWPanel.PanelHeights.PH_24 Then

                        SelectFTC()
                    End If
                Else
                    TileMouseDown(IntcurrentTile, TileType, HWPAD.TileHeights.height_24in, e, False)
                End If
            Case "2"
                TileMouseDown(IntcurrentTile, TileType, HWPAD.TileHeights.Height_16in, e, False)
            Case "3"
                TileMouseDown(IntcurrentTile, TileType, HWPAD.TileHeights.Height_10in, e, False)
            Case "4"
                TileMouseDown(IntcurrentTile, TileType, HWPAD.TileHeights.height_42in, e, False)
            Case "5"
                TileMouseDown(IntcurrentTile, TileType, HWPAD.TileHeights.height_48in, e, False)
            Case "6"
                TileMouseDown(IntcurrentTile, TileType, HWPAD.TileHeights.height_64in, e, False)
            Case "7"
                TileMouseDown(IntcurrentTile, TileType, HWPAD.TileHeights.height_58in, e, False)
            Case "8"
                TileMouseDown(IntcurrentTile, TileType, HWPAD.TileHeights.height_74in, e, False)
            Case "9"
                TileMouseDown(IntcurrentTile, TileType, HWPAD.TileHeights.height_80in, e, False)
        End Select
    End Sub
    ''' <summary>
    ''' First clears every placed 24-inch tile in slots 0 to Idx_Tile14 so the floor-to-ceiling pads
    ''' replace them. Then it shows the picker as a modal dialog. After the dialog closes, Cancel
    ''' and cPanel(0).FTCType decide what gets placed.
    ''' </summary>
    Private Sub SelectFTC()
        Dim pik As frmFTCPick

        For i As Integer = 0 To Idx_Tile14
            If cTile(i).Placed Then
                If cTile(i).TileHeight = HWPAD.TileHeights.height_24in Then
                    ClearPad(i)
                End If
            End If
        Next
        pik = New frmFTCPick
        pik.ShowDialog()

        ' When Cancel is set, the top stack-on is removed. When Cancel is clear but FTCType is
        ' FT_Canceled, nothing is placed and the stack-on stays.
        If Cancel = False Then
            If cPanel(0).FTCType <> cHWPanel.FTCTypes.FT_Canceled Then
                Dim index As Integer
                ' Each two-sided type places the outside pad first and then the inside pad. The
                ' slot lookup runs again because the first placement takes a slot. If only one
                ' slot is free, only the outside pad is placed.
                If cPanel(0).FTCType = cHWPanel.FTCTypes.FT_Fbrc_Fbrc Then
                    index = FindAvailableTileIndex()
                    If index <> 100 Then
                        PlaceFTCPad(index, HWPAD.TileTypes.Fabric, PanelLocations.Outside)
                        index = FindAvailableTileIndex()
                        If index <> 100 Then
                            PlaceFTCPad(index, HWPAD.TileTypes.Fabric, PanelLocations.Inside)
                        End If
                    End If
                ElseIf cPanel(0).FTCType = cHWPanel.FTCTypes.FT_Fbrc_Wood Then
                    index = FindAvailableTileIndex()
                    If index <> 100 Then
                        PlaceFTCPad(index, HWPAD.TileTypes.Fabric, PanelLocations.Outside)
                        index = FindAvailableTileIndex()
                        If index <> 100 Then
                            PlaceFTCPad(index, HWPAD.TileTypes.Wood, PanelLocations.Inside)
                        End If
                    End If
                ElseIf cPanel(0).FTCType = cHWPanel.FTCTypes.FT_Open_Open Then
                    ' The open type places a single outside pad. Its catalog read happens here
                    ' because PlaceFTCPad reads the catalog only for inside pads.
                    index = FindAvailableTileIndex()
                    If index <> 100 Then
                        PlaceFTCPad(index, HWPAD.TileTypes.Open_PT, PanelLocations.Outside)
                        PlaceGlazeOpenBack(index)
                        If boolCatalogView = True Then
                            RunCatalog = True
                            GetCatalogReader(index, cTile(index).PartNumber, "36", False, False, False)
                            RunCatalog = False
                        End If
                    End If
                ElseIf cPanel(0).FTCType = cHWPanel.FTCTypes.FT_Wood_Fbrc Then
                    index = FindAvailableTileIndex()
                    If index <> 100 Then
                        PlaceFTCPad(index, HWPAD.TileTypes.Wood, PanelLocations.Outside)
                        index = FindAvailableTileIndex()
                        If index <> 100 Then
                            PlaceFTCPad(index, HWPAD.TileTypes.Fabric, PanelLocations.Inside)
                        End If
                    End If
                ElseIf cPanel(0).FTCType = cHWPanel.FTCTypes.FT_Wood_Wood Then
                    index = FindAvailableTileIndex()
                    If index <> 100 Then
                        PlaceFTCPad(index, HWPAD.TileTypes.Wood, PanelLocations.Outside)
                        index = FindAvailableTileIndex()
                        If index <> 100 Then
                            PlaceFTCPad(index, HWPAD.TileTypes.Wood, PanelLocations.Inside)
                        End If
                    End If
                End If
            End If
        Else
            ' canceled.  clear the FTC
            StackOn_Remove(cPanel(0).StackOnCount)
        End If
    End Sub
    ''' <summary>
    ''' Fills a tile slot as a 24-inch pad one level above the top stack-on (with 2 stack-ons, Level
    ''' becomes 3), marks it as part of the kit and snaps it onto the given side.
    ''' </summary>
    Private Sub PlaceFTCPad(Index As Integer, PadType As HWPAD.TileTypes, Location As PanelLocations)
        Dim FoundIndex As Integer
        With cTile(Index)
            .Index = CShort(Index)
            .Type = PadType
            .TileHeight = HWPAD.TileHeights.height_24in
            .Level = CShort(cPanel(0).StackOnCount + 1)
            .PanelLocation = Location
            .PanelInKit = True
        End With

        ' Snapping happens before the opposite-side search below, which compares this tile's Top
        ' and Bottom with the other tiles.
        SnapTileIntoPlace(Index, cTile(Index).PanelLocation, False, False)
        ' Only the inside pad gets options. Because SelectFTC places the outside pad first, the
        ' matching outside pad already exists here and receives copies of the inside pad's option
        ' data, so both sides carry the same options.
        If Location = PanelLocations.Inside Then
            If boolCatalogView Then
                RunCatalog = True
                GetCatalogReader(Index, cTile(Index).PartNumber, "36", False, False, False)
                RunCatalog = False
            Else
                IncompleteOptions_tile(Index, False)
            End If

            ' 100 means no pad was found on the other side, and the option copy is skipped.
            FoundIndex = FindPad_OppositeSide_Idx(Index)
            If FoundIndex <> 100 Then
                cTile(FoundIndex).TileON_Counter = cTile(Index).TileON_Counter
                cTile(FoundIndex).TileON_Level = cTile(Index).TileON_Level
                cTile(FoundIndex).TileOptionDescriptions = cTile(Index).TileOptionDescriptions
                cTile(FoundIndex).Complete = cTile(Index).Complete
                cTile(FoundIndex).TileOptions = cTile(Index).TileOptions
                cTile(FoundIndex).GTable_Counter = cTile(Index).GTable_Counter
                cTile(FoundIndex).sifData = cTile(Index).sifData
            End If
        End If

        ' For open pads, any tile already on the opposite side is cleared before the glazed back
        ' is placed for this slot.
        If cTile(Index).Type = HWPAD.TileTypes.Open_PT Then
            'Find the opposite side index if any
            GlazedBackIndex = FindPad_OppositeSide_Idx(Index)
            If GlazedBackIndex <> 100 Then
                'clear the pad
                ClearPad(GlazedBackIndex)
            End If
            PlaceGlazeOpenBack(Index)
        End If
        ' Marks the type as changed and redraws all tile images after placement.
        typeChanged = True

        AssignAllTileImage()

    End Sub
    ''' <summary>
    ''' Scans slots 0 to Idx_Tile14, skipping the tile itself, unplaced tiles and tiles on the same
    ''' side. It returns the first remaining tile that matches this tile vertically, and 100 if none
    ''' does. When several tiles match, the lowest slot number wins.
    ''' </summary>
    Function FindPad_OppositeSide_Idx(Index As Integer) As Integer
        Dim i As Integer
        For i = 0 To Idx_Tile14
            If Not i = Index Then
                Dim top As Single
                Dim Btm As Single
                Dim TopToCheck As Single
                Dim BtmToCheck As Single

                With cTile(i)
                    If .Placed Then
                        If Not .PanelLocation = cTile(Index).PanelLocation Then
                            ' Four tests, in order: the tops lie within 8 of each other
                            ' (strictly); the bottoms lie within 8 of each other; the other tile
                            ' lies within this one; or this tile lies strictly within the other.
                            ' Example: tops of 100 and 105 match on the first test, while tops of
                            ' 100 and 108 fail it and depend on the later tests.
                            top = cTile(i).Top
                            Btm = cTile(i).Bottom
                            TopToCheck = cTile(Index).Top
                            BtmToCheck = cTile(Index).Bottom

                            ' Logic from the lower panel.
                            '          seems really strange that the "±8" is there.
                            If (top > TopToCheck - 8) And (top < TopToCheck + 8) Then
                                Return i
                            ElseIf (Btm > BtmToCheck - 8) And (Btm < BtmToCheck + 8) Then
                                Return i
                            ElseIf top >= TopToCheck And Btm <= BtmToCheck Then
                                'the one to check is completely within, return ture
                                Return i
                            ElseIf TopToCheck > top And BtmToCheck < Btm Then
                                'the one need to be moved completely within the other one
                                Return i
                            End If

                        End If
                    End If
                End With

            End If
        Next

        ' Callers compare the result with 100 to detect that no opposite pad exists.
        Return 100

    End Function
    ''' <summary>
    ''' Starts a drag for tile slot Index. With TileEvent False, the slot is set up as a new tile
    ''' from TP and TH. With TileEvent True, an existing tile is only brought to the front. It
    ''' resets PadOriginalOppositeIndex and GlazedBackIndex to 100 so that values from an earlier
    ''' drag do not carry over.
    ''' </summary>
    Private Sub TileMouseDown(ByVal Index As Short, TP As HWPAD.TileTypes,
                            TH As HWPAD.TileHeights, e As MouseEventArgs, Optional TileEvent As Boolean = False)

        'TileEvent = True Mean the pad is one of the tile on the panel.
        'TileEvent = False mean that a new pad needs to be grab to drag.
        PadOriginalOppositeIndex = 100
        If Index = 100 Then
            MsgBox("Run out of Tiles.")
            Dragging = False
            Exit Sub
        End If

        'Find the opposite side index if any
        GlazedBackIndex = 100
        ' For open and glazed types, the tile on the other side is found before the drag starts,
        ' so GlazedBackIndex refers to its back piece.
        If cTile(Index).Type = HWPAD.TileTypes.Open_PT Or
            cTile(Index).Type = HWPAD.TileTypes.Glazed_DblClear Or
            cTile(Index).Type = HWPAD.TileTypes.Glazed_SnglClear Then
            GlazedBackIndex = FindPad_OppositeSide_Idx(Index)
        End If

        Dragging = True
        ' Stores the negated pointer offset within the tile, taken from the mouse-down event, for
        ' use while the tile is moved.
        mouseX = -e.X
        mouseY = -e.Y

        With cTile(Index)
            If Not TileEvent Then
                'define that button
                .Type = TP
                .Index = Index
                .TileHeight = TH
                .Visible = True
                .BringToFront()
                ' ToString on Tag throws if the tile's Tag is Nothing. Fabric tiles take their
                ' color from the status bar color swatch.
                If cTile(Index).Tag.ToString = "Fabric" Then
                    cTile(Index).ButtonColor = picStatusBarColor.BackColor
                End If
            Else
                .BringToFront()
                ' Only when kit part numbers are shown, the current PanelInKit of this tile and of
                ' its opposite pad is saved into PanelOnceInkit. This keeps their kit state from
                ' before the drag.
                If bool_ShowKitPartNumbers Then
                    PadOriginalOppositeIndex = FindPad_OppositeSide_Idx(Index)
                    If PadOriginalOppositeIndex <> 100 Then
                        cTile(PadOriginalOppositeIndex).PanelOnceInkit =
                        cTile(PadOriginalOppositeIndex).PanelInKit
                        .PanelOnceInkit = .PanelInKit
                    End If
                End If
                'TileEvent =true, the button has already exist
            End If
        End With


    End Sub

End Class
