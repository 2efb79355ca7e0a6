' While a tile is being dragged, this code marks whether its current spot lies over a visible
' outside or inside panel slot where it may be placed, then moves it toward the cursor while
' keeping it inside the group panel and above the status bar. Each move tests the tile's rectangle
' against eight outside slots and then eight inside slots, in order. The first slot that matches
' hands the decision to CheckIf_OK_ToPlaceTile, and every rejection goes through CanNotPlace,
' which resets the tile's placement fields and turns the status icon red. The helper functions
' compare the tile against other placed tiles using a 3-unit overlap tolerance, and several of
' them write to the status bar as a side effect of checking. All of them share the form-level
' cTile, Outsidepanel, Insidepanel and cPanel arrays and the panelLeft/panelTop offsets.
Option Strict Off
Option Explicit On

Imports LORRARIO.mDeclare
Imports DragButton.PBDragButton
Imports LORRARIO.mSubs
Imports LORRARIO.mSubComponent


Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does nothing unless Dragging is set, and ignores index 100. The placement test reads the
    ''' tile's current Left/Top, which is where the previous move left it, so its verdict lags the
    ''' cursor by one move. The move itself comes after the test.
    ''' </summary>
    Private Sub TileMouseMove(ByVal Index As Short)
        If Dragging Then
            If Index <> 100 Then
                Dim OppositeSideRight As Integer
                Dim outTop As Integer
                Dim inRight As Integer
                Dim inBottom As Integer
                Dim coord As Point
                Dim TileRight As Integer
                Dim TileBottom As Integer

                ' coord is the cursor in form client coordinates, shifted by mouseX+2 and
                ' mouseY+2, and it becomes the tile's new top-left unless an edge clamp applies.
                ' For example, a cursor at (200,150) with mouseX=-10 and mouseY=-5 gives
                ' (192,147).
                coord = New Point()               'This section of code is for controlling the relationship of the tile to the tile panel - any part of the tile of the tile panel is OK for placement
                coord = PointToClient(MousePosition)
                coord.Offset(mouseX + 2, mouseY + 2)

                ' These are the tile's current right and bottom edges, not the edges it would have
                ' at coord.
                TileRight = cTile(Index).Left + cTile(Index).Width
                TileBottom = cTile(Index).Top + cTile(Index).Height



                ' Slot bounds are panel-local, so panelLeft and panelTop turn them into form
                ' coordinates. The right limit comes from slot 0 of each side. inBottom reuses
                ' outTop, so inside slots share the outside bottom limit.
                OppositeSideRight = Outsidepanel(0).Left + Outsidepanel(0).Width + panelLeft
                outTop = Outsidepanel(0).Top + Outsidepanel(0).Height + panelTop
                inRight = Insidepanel(0).Left + Insidepanel(0).Width + panelLeft
                inBottom = outTop

                ' A slot matches when the tile's right and bottom edges fall within slot 0's right
                ' and bottom plus 3, and its left and top edges are more than 3 units past the
                ' slot's own left and top. Example: Left=10, Width=100 and panelLeft=50 give a
                ' limit of 160, so a tile with Left=58 and Width=100 has right 158 < 163 and left
                ' 58 > 57, and it matches. Branches are tried in order and the first visible match
                ' wins.
                If TileRight < OppositeSideRight + 3 And TileBottom < outTop + 3 And cTile(Index).Left > (Outsidepanel(0).Left - 3) + panelLeft And cTile(Index).Top > (Outsidepanel(0).Top - 3) + panelTop And Outsidepanel(0).Visible Then
                    ' On a door panel, outside slot 0 is rejected outright, whatever the other
                    ' checks would say.
                    If cPanel(0).Type = cHWPanel.PanelTypes.PT_Door Then
                        CanNotPlace(Index)
                    Else
                        If CheckIf_OK_ToPlaceTile(Index, PanelLocations.Outside) Then
                            cTile(Index).Placeable = PlacementConstants.Place_OK
                        Else
                            CanNotPlace(Index)
                        End If
                    End If
                ElseIf TileRight < OppositeSideRight + 3 And TileBottom < outTop + 3 And cTile(Index).Left > (Outsidepanel(1).Left - 3) + panelLeft And cTile(Index).Top > (Outsidepanel(1).Top - 3) + panelTop And Outsidepanel(1).Visible Then
                    ' Slots 1 to 7 repeat the slot 0 test. Only the slot's own Left, Top and
                    ' Visible change, and the door rule is not applied to them.
                    If CheckIf_OK_ToPlaceTile(Index, PanelLocations.Outside) Then
                        cTile(Index).Placeable = PlacementConstants.Place_OK
                    Else
                        CanNotPlace(Index)
                    End If
                ElseIf TileRight < OppositeSideRight + 3 And TileBottom < outTop + 3 And cTile(Index).Left > (Outsidepanel(2).Left - 3) + panelLeft And cTile(Index).Top > (Outsidepanel(2).Top - 3) + panelTop And Outsidepanel(2).Visible Then
                    If CheckIf_OK_ToPlaceTile(Index, PanelLocations.Outside) Then
                        cTile(Index).Placeable = PlacementConstants.Place_OK
                    Else
                        CanNotPlace(Index)
                    End If
                ElseIf TileRight < OppositeSideRight + 3 And TileBottom < outTop + 3 And cTile(Index).Left > (Outsidepanel(3).Left - 3) + panelLeft And cTile(Index).Top > (Outsidepanel(3).Top - 3) + panelTop And Outsidepanel(3).Visible Then
                    If CheckIf_OK_ToPlaceTile(Index, PanelLocations.Outside) Then
                        cTile(Index).Placeable = PlacementConstants.Place_OK
                    Else
                        CanNotPlace(Index)
                    End If
                ElseIf TileRight < OppositeSideRight + 3 And TileBottom < outTop + 3 And cTile(Index).Left > (Outsidepanel(4).Left - 3) + panelLeft And cTile(Index).Top > (Outsidepanel(4).Top - 3) + panelTop And Outsidepanel(4).Visible Then
                    If CheckIf_OK_ToPlaceTile(Index, PanelLocations.Outside) Then
                        cTile(Index).Placeable = PlacementConstants.Place_OK
                    Else
                        CanNotPlace(Index)
                    End If
                ElseIf TileRight < OppositeSideRight + 3 And TileBottom < outTop + 3 And cTile(Index).Left > (Outsidepanel(5).Left - 3) + panelLeft And cTile(Index).Top > (Outsidepanel(5).Top - 3) + panelTop And Outsidepanel(5).Visible Then
                    If CheckIf_OK_ToPlaceTile(Index, PanelLocations.Outside) Then
                        cTile(Index).Placeable = PlacementConstants.Place_OK
                    Else
                        CanNotPlace(Index)
                    End If
                ElseIf TileRight < OppositeSideRight + 3 And TileBottom < outTop + 3 And cTile(Index).Left > (Outsidepanel(6).Left - 3) + panelLeft And cTile(Index).Top > (Outsidepanel(6).Top - 3) + panelTop And Outsidepanel(6).Visible Then
                    If CheckIf_OK_ToPlaceTile(Index, PanelLocations.Outside) Then
                        cTile(Index).Placeable = PlacementConstants.Place_OK
                    Else
                        CanNotPlace(Index)
                    End If
                ElseIf TileRight < OppositeSideRight + 3 And TileBottom < outTop + 3 And cTile(Index).Left > (Outsidepanel(7).Left - 3) + panelLeft And cTile(Index).Top > (Outsidepanel(7).Top - 3) + panelTop And Outsidepanel(7).Visible Then
                    If CheckIf_OK_ToPlaceTile(Index, PanelLocations.Outside) Then
                        cTile(Index).Placeable = PlacementConstants.Place_OK
                    Else
                        CanNotPlace(Index)
                    End If
                ElseIf TileRight < inRight + 3 And TileBottom < inBottom + 3 And cTile(Index).Left > (Insidepanel(0).Left - 3) + panelLeft And cTile(Index).Top > (Insidepanel(0).Top - 3) + panelTop And Insidepanel(0).Visible Then
                    ' Inside slot 0 on a door panel is rejected in the same way as outside slot 0.
                    If cPanel(0).Type = cHWPanel.PanelTypes.PT_Door Then
                        CanNotPlace(Index)
                    Else
                        If CheckIf_OK_ToPlaceTile(Index, PanelLocations.Inside) Then
                            cTile(Index).Placeable = PlacementConstants.Place_OK
                        Else
                            CanNotPlace(Index)
                        End If
                    End If
                ElseIf TileRight < inRight + 3 And TileBottom < inBottom + 3 And cTile(Index).Left > (Insidepanel(1).Left - 3) + panelLeft And cTile(Index).Top > (Insidepanel(1).Top - 3) + panelTop And Insidepanel(1).Visible Then
                    If CheckIf_OK_ToPlaceTile(Index, PanelLocations.Inside) Then
                        cTile(Index).Placeable = PlacementConstants.Place_OK
                    Else
                        CanNotPlace(Index)
                    End If
                ElseIf TileRight < inRight + 3 And TileBottom < inBottom + 3 And cTile(Index).Left > (Insidepanel(2).Left - 3) + panelLeft And cTile(Index).Top > (Insidepanel(2).Top - 3) + panelTop And Insidepanel(2).Visible Then
                    If CheckIf_OK_ToPlaceTile(Index, PanelLocations.Inside) Then
                        cTile(Index).Placeable = PlacementConstants.Place_OK
                    Else
                        CanNotPlace(Index)
                    End If
                ElseIf TileRight < inRight + 3 And TileBottom < inBottom + 3 And cTile(Index).Left > (Insidepanel(3).Left - 3) + panelLeft And cTile(Index).Top > (Insidepanel(3).Top - 3) + panelTop And Insidepanel(3).Visible Then
                    If CheckIf_OK_ToPlaceTile(Index, PanelLocations.Inside) Then
                        cTile(Index).Placeable = PlacementConstants.Place_OK
                    Else
                        CanNotPlace(Index)
                    End If
                ElseIf TileRight < inRight + 3 And TileBottom < inBottom + 3 And cTile(Index).Left > (Insidepanel(4).Left - 3) + panelLeft And cTile(Index).Top > (Insidepanel(4).Top - 3) + panelTop And Insidepanel(4).Visible Then
                    If CheckIf_OK_ToPlaceTile(Index, PanelLocations.Inside) Then
                        cTile(Index).Placeable = PlacementConstants.Place_OK
                    Else
                        CanNotPlace(Index)
                    End If
                ElseIf TileRight < inRight + 3 And TileBottom < inBottom + 3 And cTile(Index).Left > (Insidepanel(5).Left - 3) + panelLeft And cTile(Index).Top > (Insidepanel(5).Top - 3) + panelTop And Insidepanel(5).Visible Then
                    If CheckIf_OK_ToPlaceTile(Index, PanelLocations.Inside) Then
                        cTile(Index).Placeable = PlacementConstants.Place_OK
                    Else
                        CanNotPlace(Index)
                    End If
                ElseIf TileRight < inRight + 3 And TileBottom < inBottom + 3 And cTile(Index).Left > (Insidepanel(6).Left - 3) + panelLeft And cTile(Index).Top > (Insidepanel(6).Top - 3) + panelTop And Insidepanel(6).Visible Then
                    If CheckIf_OK_ToPlaceTile(Index, PanelLocations.Inside) Then
                        cTile(Index).Placeable = PlacementConstants.Place_OK
                    Else
                        CanNotPlace(Index)
                    End If
                ElseIf TileRight < inRight + 3 And TileBottom < inBottom + 3 And cTile(Index).Left > (Insidepanel(7).Left - 3) + panelLeft And cTile(Index).Top > (Insidepanel(7).Top - 3) + panelTop And Insidepanel(7).Visible Then
                    If CheckIf_OK_ToPlaceTile(Index, PanelLocations.Inside) Then
                        cTile(Index).Placeable = PlacementConstants.Place_OK
                    Else
                        CanNotPlace(Index)
                    End If
                Else
                    ' No visible slot contains the tile, so it is marked unplaceable, which also
                    ' clears its side and level.
                    CanNotPlace(Index)
                End If

                'END new placement setup
                If coord.X < pnlGroup.Left Or cTile(Index).Left < pnlGroup.Left Then 'moving out of window left
                    ' Each edge test checks both the target coord and the tile's current position,
                    ' so a tile already past an edge is pulled back even when the cursor is
                    ' inside. The bottom limit is StatusBar.Top minus the tile height, and the
                    ' right limit is pnlGroup.Left + Width minus the tile width. For example, a
                    ' panel with Left 0 and Width 800 and a tile 100 wide give a maximum X of 700.
                    If coord.Y < pnlGroup.Top Or cTile(Index).Top < pnlGroup.Top Then 'moving out of window left and top
                        ' Past both the left and top edges: pin the tile to the group panel's
                        ' top-left corner.
                        cTile(Index).TileMove(pnlGroup.Left, pnlGroup.Top)
                    ElseIf coord.Y > StatusBar.Top - cTile(Index).Height Or cTile(Index).Top > StatusBar.Top - cTile(Index).Height Then 'moving out of window left and bottom
                        'this needed to be changed so that the tile stays a few units away from the control panel based on the height of the tile
                        cTile(Index).TileMove(pnlGroup.Left, StatusBar.Top - cTile(Index).Height)
                    Else
                        ' Only the left edge is exceeded, so X is pinned and Y follows the cursor.
                        cTile(Index).TileMove(pnlGroup.Left, coord.Y)
                    End If
                ElseIf coord.Y < pnlGroup.Top Or cTile(Index).Top < pnlGroup.Top Then ' moving out of window top
                    If coord.X < pnlGroup.Left Or cTile(Index).Left < pnlGroup.Left Then 'moving out of window top and left
                        cTile(Index).TileMove(pnlGroup.Left, pnlGroup.Top)
                    ElseIf coord.X > pnlGroup.Width + pnlGroup.Left - cTile(Index).Width Or cTile(Index).Left > pnlGroup.Width + pnlGroup.Left - cTile(Index).Width Then 'moving out of window top and right
                        ' Past the top and right edges: pin the tile to the top-right corner, one
                        ' tile width in from the panel's right side.
                        cTile(Index).TileMove(pnlGroup.Width + pnlGroup.Left - cTile(Index).Width, pnlGroup.Top)
                    Else
                        cTile(Index).TileMove(coord.X, pnlGroup.Top)
                    End If
                ElseIf coord.Y > StatusBar.Top - cTile(Index).Height Or cTile(Index).Top > StatusBar.Top - cTile(Index).Height Then 'moving out of window bottom
                    If coord.X > pnlGroup.Width + pnlGroup.Left - cTile(Index).Width Or cTile(Index).Left > pnlGroup.Width + pnlGroup.Left - cTile(Index).Width Then  'moving out of window bottom and right
                        ' Past the bottom and right edges: the bottom-right corner keeps the whole
                        ' tile above the status bar and inside the panel.
                        cTile(Index).TileMove(pnlGroup.Width + pnlGroup.Left - cTile(Index).Width, StatusBar.Top - cTile(Index).Height)
                    Else
                        cTile(Index).TileMove(coord.X, StatusBar.Top - cTile(Index).Height)
                    End If
                ElseIf coord.X > pnlGroup.Width + pnlGroup.Left - cTile(Index).Width Or cTile(Index).Left > pnlGroup.Width + pnlGroup.Left - cTile(Index).Width Then  'moving out of window right
                    ' Only the right edge is exceeded, so X is pinned and Y follows the cursor.
                    cTile(Index).TileMove(pnlGroup.Width + pnlGroup.Left - cTile(Index).Width, coord.Y)
                Else                                          ' everything is good, move tile
                    ' Only this unclamped case sets Location directly; every clamped case goes
                    ' through TileMove.
                    cTile(Index).Location = coord
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Marks the tile unplaceable, detaches it from any side and resets its level to 0, then blanks
    ''' status items 1 and 2. The IconRed/IconGreen flags mean the red image is assigned only when
    ''' the icon is not already red, instead of on every mouse move.
    ''' </summary>
    Private Sub CanNotPlace(ByVal Index As Integer)

        cTile(Index).Placeable = PlacementConstants.Place_NotOK
        cTile(Index).PanelLocation = PanelLocations.None_TL
        cTile(Index).Level = 0
        With Me.StatusBar
            .Items(2).Text = ""
            .Items(1).Text = ""
            If Not Me.IconRed Then
                .Items(0).Image = My.Resources.Button_Red
                IconRed = True
                IconGreen = False
            End If
        End With

    End Sub
    ''' <summary>
    ''' Returns True as soon as the tile overlaps any other placed tile among 0 to Idx_Tile14, and
    ''' False otherwise. An overlap needs the vertical ranges to overlap by more than 2 units and
    ''' the horizontal ranges to touch or overlap. Example: another tile spans 100 to 150, and this
    ''' one has Top 148 and height 50. Then 148 &lt;= 147 fails, 198 &lt;= 150 fails, and 148 &lt;=
    ''' 100 fails, so no overlap is found.
    ''' </summary>
    Private Function CheckIfPadOverPad(ByVal Index As Integer) As Boolean
        Dim Bottom As Integer
        Dim Left As Integer
        Dim i As Integer
        Dim Right As Integer
        Dim Top As Integer
        ' The tile itself and any unplaced tiles are skipped, so an empty board always gives
        ' False.
        For i = 0 To Idx_Tile14
            If i = Index Then
                GoTo jump1
            ElseIf Not cTile(i).Placed Then
                GoTo jump1 ' if tile has not been placed don't check
            End If
            Dim TileTop As Integer
            Dim TileBottom As Integer
            Dim TileLeft As Integer
            Dim TileRight As Integer

            TileLeft = cTile(i).Left
            TileRight = cTile(i).Left + cTile(i).Width
            TileTop = cTile(i).Top
            TileBottom = cTile(i).Top + cTile(i).Height

            Left = cTile(Index).Left
            Right = cTile(Index).Left + cTile(Index).Width
            Top = cTile(Index).Top
            Bottom = cTile(Index).Top + cTile(Index).Height

            ' First case: this tile's top lies inside the other tile, at least 3 units above the
            ' other's bottom.
            If Top >= TileTop And Top <= TileBottom - 3 Then
                'Top of tile is below the top of existing tile and 3 or more from the bottom
                ' check to the left
                If (Left >= TileLeft And Left <= TileRight) Or (Left <= TileLeft And Right >= TileRight) Then
                    'left of tile is to the right of left existing tile and left of right existing tile
                    CheckIfPadOverPad = True
                    GoTo FunctionExit
                End If
                If Right <= TileRight And Right >= TileLeft Then
                    'Right of tile is to the right of left existing tile and left of right existing tile
                    CheckIfPadOverPad = True
                    GoTo FunctionExit
                End If
            ElseIf Bottom >= TileTop + 3 And Bottom <= TileBottom Then
                'Bottom of tile is 3 or more below the top of existing tile and not below its bottom
                ' check to the left
                If (Left >= TileLeft And Left <= TileRight) Or (Left <= TileLeft And Right >= TileRight) Then
                    'left of tile is to the right of left existing tile and left of right existing tile
                    CheckIfPadOverPad = True
                    GoTo FunctionExit
                End If
                If Right <= TileRight And Right >= TileLeft Then
                    'Right of tile is to the right of left existing tile and left of right existing tile
                    CheckIfPadOverPad = True
                    GoTo FunctionExit
                End If
            ElseIf Top <= TileTop And Bottom >= TileBottom Then
                'Tile on both sides of new tile
                ' check to the left
                If (Left >= TileLeft And Left <= TileRight) Or (Left <= TileLeft And Right >= TileRight) Then
                    'left of tile is to the right of left existing tile and left of right existing tile
                    CheckIfPadOverPad = True
                    GoTo FunctionExit
                End If
                If Right <= TileRight And Right >= TileLeft Then
                    'Right of tile is to the right of left existing tile and left of right existing tile
                    CheckIfPadOverPad = True
                    GoTo FunctionExit
                End If
            End If
' jump1 acts as a continue for the loop.
jump1:
        Next i

        ' Reached only when no overlap was found; the GoTo FunctionExit jumps skip it so that a
        ' True result stands.
        CheckIfPadOverPad = False

FunctionExit:
    End Function
    ''' <summary>
    ''' Applies only to open and single- or double-glazed front pads; every other type returns
    ''' False. The result is True when the tile's right edge is more than 3 units past the right
    ''' edge of outside slot 0, converted to form coordinates. Otherwise the first other placed tile
    ''' that overlaps vertically decides through MatchedOppositeTile, and if none overlaps the
    ''' result stays at the default False.
    ''' </summary>
    Private Function CheckIfPadOnOppositeSide(ByVal Index As Integer) As Boolean
        Dim i As Integer
        Dim bottomT As Integer
        Dim bottom As Integer
        Dim topT As Integer
        Dim top As Integer
        Select Case cTile(Index).Type
            Case HWPAD.TileTypes.Open_PT, HWPAD.TileTypes.Glazed_SnglClear, HWPAD.TileTypes.Glazed_DblClear
                If cTile(Index).Right > Outsidepanel(0).Right + 3 + panelLeft Then
                    CheckIfPadOnOppositeSide = True
                Else
                    For i = 0 To Idx_Tile14
                        If cTile(i).Placed Then
                            If Not Index = i Then
                                ' Unlike CheckIfPadOverPad, this reads the Bottom property rather
                                ' than Top + Height.
                                top = cTile(Index).Top
                                bottom = cTile(Index).Bottom
                                topT = cTile(i).Top
                                bottomT = cTile(i).Bottom
                                ' This case straddles the other tile's bottom edge, or covers it
                                ' entirely, with at least 3 units of overlap. The loop stops at
                                ' the first vertical overlap, whichever side that tile is on.
                                If top <= bottomT - 3 And bottom >= bottomT Then
                                    'Top of tile is above the bottom of existing tile by 3 or more
                                    CheckIfPadOnOppositeSide = MatchedOppositeTile(Index, i)
                                    Exit For
                                ElseIf top >= topT And bottom <= bottomT Then
                                    'Tile between the sides of existing tile
                                    CheckIfPadOnOppositeSide = MatchedOppositeTile(Index, i)
                                    Exit For
                                ElseIf bottom >= topT + 3 And bottom <= bottomT Then
                                    'bottom of tile is below the top of existing tile and 3 or more from the top
                                    CheckIfPadOnOppositeSide = MatchedOppositeTile(Index, i)
                                    Exit For
                                End If
                            End If

                        End If
                    Next i
                End If
            Case Else
                ' Types outside the open and glazed front group never count as conflicting here.
                CheckIfPadOnOppositeSide = False
        End Select
    End Function
    ''' <summary>
    ''' Returns True only when the Index tile is an open or glazed front pad and the other tile is
    ''' not one of the matching back types. A matching back type falls into the empty Then branch,
    ''' and a non-front Index tile skips both tests, so both give the default False.
    ''' </summary>
    Private Function MatchedOppositeTile(ByVal Index As Integer, ByVal myCounter As Integer) As Boolean
        If cTile(Index).Type = HWPAD.TileTypes.Open_PT Or cTile(Index).Type = HWPAD.TileTypes.Glazed_SnglClear Or cTile(Index).Type = HWPAD.TileTypes.Glazed_DblClear Then
            If cTile(myCounter).Type = HWPAD.TileTypes.Open_PT_Back Or cTile(myCounter).Type = HWPAD.TileTypes.Glazed_Back_SnglClr Or cTile(myCounter).Type = HWPAD.TileTypes.Glazed_Back_DblClr Then
            Else
                MatchedOppositeTile = True
            End If
        End If
    End Function
    ''' <summary>
    ''' For door, monolithic and glass panel types, the result is True when the tile's top is at or
    ''' below inside slot 0's top in form coordinates. Other panel types always give False. Example:
    ''' Insidepanel(0).Top 20 and panelTop 40 mean a tile top of 60 gives True and 59 gives False.
    ''' </summary>
    Private Function CheckPlacingOnInvalidFrame(ByVal Index As Integer) As Boolean
        Dim InTop As Integer
        Dim InBottom As Integer
        Dim InCenter As Integer
        Dim InLower As Integer
        Dim TileTop As Integer
        Dim TileBottom As Integer
        TileTop = cTile(Index).Top
        TileBottom = cTile(Index).Top + cTile(Index).Height
        InTop = Insidepanel(0).Top
        InBottom = Insidepanel(0).Top + Insidepanel(0).Height
        InCenter = Insidepanel(1).Top
        InLower = Insidepanel(1).Top + Insidepanel(1).Height
        Dim InLowest As Integer = Insidepanel(2).Top
        Dim InLowestBottom As Integer = Insidepanel(2).Top + Insidepanel(2).Height
        If cPanel(0).Type = cHWPanel.PanelTypes.PT_Door Or cPanel(0).Type = cHWPanel.PanelTypes.PT_Monolithic Or cPanel(0).Type = cHWPanel.PanelTypes.PT_GlassPanel Then
            If TileTop >= InTop + panelTop Then
                CheckPlacingOnInvalidFrame = True
            Else
                CheckPlacingOnInvalidFrame = False
            End If
        Else
            CheckPlacingOnInvalidFrame = False
        End If
    End Function
    ''' <summary>
    ''' Pads 32in high and Special pads are exempt, which resets the status to green and returns
    ''' False. Otherwise the result is True when any other placed tile overlaps vertically and
    ''' exactly one of the pair is Perforated, Translucent or Scrim, or both are different types
    ''' from among those three. Only vertical position is compared, not which side either tile is
    ''' on.
    ''' </summary>
    Private Function CheckSpecialPadPlacement(ByVal Index As Integer) As Boolean
        Dim Counter As Integer
        Dim bottomT As Integer
        Dim bottom As Integer
        Dim topT As Integer
        Dim top As Integer
        Dim Msgtext As String
        If cTile(Index).TileHeight = HWPAD.TileHeights.height_32in OrElse cTile(Index).Type = HWPAD.TileTypes.Special Then
            Status_Text_Icon("", My.Resources.Button_Green)
            CheckSpecialPadPlacement = False
            Exit Function
        End If
        For Counter = 0 To Idx_Tile14
            If cTile(Counter).Placed Then
                If Index <> Counter Then
                    top = cTile(Index).Top
                    bottom = cTile(Index).Top + cTile(Index).Height
                    topT = cTile(Counter).Top
                    bottomT = cTile(Counter).Top + cTile(Counter).Height
                    ' The other tile's type is tested before this tile's, so when both are special
                    ' but different, the message names the other tile's type. For example, a
                    ' Perforated tile next to a placed Scrim tile shows the Scrim message.
                    If cTile(Counter).Type = HWPAD.TileTypes.Perforated And cTile(Counter).Type <> cTile(Index).Type Then
                        Msgtext = "Cannot place with Perforated Pad on other side."
                        ' The red message is written before the overlap test. If this pair does
                        ' not overlap, the loop moves on, and the green reset at the end
                        ' overwrites the message.
                        Status_Text_Icon(Msgtext, My.Resources.Button_Red)

                        ' These are the same three vertical overlap cases, with the same 3-unit
                        ' tolerance, as in CheckIfPadOnOppositeSide.
                        If top <= bottomT - 3 And bottom >= bottomT Then
                            CheckSpecialPadPlacement = True
                            Exit Function
                        ElseIf top >= topT And bottom <= bottomT Then
                            CheckSpecialPadPlacement = True
                            Exit Function
                        ElseIf bottom >= topT + 3 And bottom <= bottomT Then
                            CheckSpecialPadPlacement = True
                            Exit Function
                        End If
                    ElseIf cTile(Counter).Type = HWPAD.TileTypes.Translucent And cTile(Counter).Type <> cTile(Index).Type Then
                        Msgtext = "Cannot place with Translucent Pad on other side."
                        Status_Text_Icon(Msgtext, My.Resources.Button_Red)

                        If top <= bottomT - 3 And bottom >= bottomT Then
                            CheckSpecialPadPlacement = True
                            Exit Function
                        ElseIf top >= topT And bottom <= bottomT Then
                            CheckSpecialPadPlacement = True
                            Exit Function
                        ElseIf bottom >= topT + 3 And bottom <= bottomT Then
                            CheckSpecialPadPlacement = True
                            Exit Function
                        End If
                    ElseIf cTile(Counter).Type = HWPAD.TileTypes.Scrim And cTile(Counter).Type <> cTile(Index).Type Then
                        Msgtext = "Cannot place with Scrim Pad on other side."
                        Status_Text_Icon(Msgtext, My.Resources.Button_Red)

                        If top <= bottomT - 3 And bottom >= bottomT Then
                            CheckSpecialPadPlacement = True
                            Exit Function
                        ElseIf top >= topT And bottom <= bottomT Then
                            CheckSpecialPadPlacement = True
                            Exit Function
                        ElseIf bottom >= topT + 3 And bottom <= bottomT Then
                            CheckSpecialPadPlacement = True
                            Exit Function
                        End If
                    ElseIf cTile(Counter).Type <> HWPAD.TileTypes.Perforated And cTile(Index).Type = HWPAD.TileTypes.Perforated Then
                        Msgtext = "Cannot place with Perforated Pad on other side."
                        Status_Text_Icon(Msgtext, My.Resources.Button_Red)

                        If top <= bottomT - 3 And bottom >= bottomT Then
                            CheckSpecialPadPlacement = True
                            Exit Function
                        ElseIf top >= topT And bottom <= bottomT Then
                            CheckSpecialPadPlacement = True
                            Exit Function
                        ElseIf bottom >= topT + 3 And bottom <= bottomT Then
                            CheckSpecialPadPlacement = True
                            Exit Function
                        End If
                    ElseIf cTile(Counter).Type <> HWPAD.TileTypes.Translucent And cTile(Index).Type = HWPAD.TileTypes.Translucent Then
                        Msgtext = "Cannot place with Translucent Pad on other side."
                        Status_Text_Icon(Msgtext, My.Resources.Button_Red)

                        If top <= bottomT - 3 And bottom >= bottomT Then
                            CheckSpecialPadPlacement = True
                            Exit Function
                        ElseIf top >= topT And bottom <= bottomT Then
                            CheckSpecialPadPlacement = True
                            Exit Function
                        ElseIf bottom >= topT + 3 And bottom <= bottomT Then
                            CheckSpecialPadPlacement = True
                            Exit Function
                        End If
                    ElseIf cTile(Counter).Type <> HWPAD.TileTypes.Scrim And cTile(Index).Type = HWPAD.TileTypes.Scrim Then
                        Msgtext = "Cannot place with Scrim Pad on other side."
                        Status_Text_Icon(Msgtext, My.Resources.Button_Red)

                        If top <= bottomT - 3 And bottom >= bottomT Then
                            CheckSpecialPadPlacement = True
                            Exit Function
                        ElseIf top >= topT And bottom <= bottomT Then
                            CheckSpecialPadPlacement = True
                            Exit Function
                        ElseIf bottom >= topT + 3 And bottom <= bottomT Then
                            CheckSpecialPadPlacement = True
                            Exit Function
                        End If
                    End If

                End If
            End If
        Next Counter
        ' No conflicting overlap was found, so the status is reset to green with blank text.
        Status_Text_Icon("", My.Resources.Button_Green)
        CheckSpecialPadPlacement = False
    End Function
    ''' <summary>
    ''' Off-modular pads are allowed only when panel 0's top cap is grooved or none. Any other top
    ''' cap gives True and a red message, while an allowed cap clears the status text and image.
    ''' Non-off-modular types leave the status alone and return the default False.
    ''' </summary>
    Private Function CheckOffModularPlacement(ByVal Index As Integer) As Boolean
        Select Case cTile(Index).Type
            Case HWPAD.TileTypes.Off_Mdl_Fabric, HWPAD.TileTypes.Off_Mdl_Acoustic, HWPAD.TileTypes.Off_Mdl_Painted, HWPAD.TileTypes.Off_Mdl_Wood, HWPAD.TileTypes.Off_Mdl_Translucent, HWPAD.TileTypes.Off_Mdl_Perforated
                If cPanel(0).TopCap <> mPanelInfo.GroovedTopCap And cPanel(0).TopCap <> mPanelInfo.NoneTopCap Then
                    CheckOffModularPlacement = True
                    Status_Text_Icon("Off Modular Pads must be placed on Grooved Topcap Panel", My.Resources.Button_Red)
                Else
                    Status_Text_Icon("", Nothing)
                End If
        End Select
    End Function
End Class
