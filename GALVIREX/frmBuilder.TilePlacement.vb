' Decides where dragged tiles may be dropped on the panel builder form and what happens once they
' are, along with status-bar, tab, panel-option and type-name combo handlers on the same form.
' CheckIf_OK_ToPlaceTile runs its tests in order (both panels visible, no overlap with a placed
' tile, the matched-wood height rule, the glass/open side rule) and sends every outcome through
' PlaceResult. PlaceResult sets the tile's panel location and level and updates the status bar.
' SnapTileIntoPlace then uses that level to move the tile to fixed coordinates and record it as
' placed. Tiles sit in cTile at indexes 0 to 19, and 100 serves throughout as the "no tile"
' result.
Imports DragButton

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves tile Index to the fixed left edge of the chosen face and to the top set for its Level,
    ''' then records the placement. Level must already have been set, normally by PlaceResult. Level
    ''' 0 returns before anything is marked, so the tile stays unplaced. A Level above 10 matches no
    ''' case and keeps its current position, but is still recorded as placed.
    ''' </summary>
    Public Sub SnapTileIntoPlace(ByVal Index As Integer, ByVal TileLocation As PBDragButton.PanelLocations)
        With cTile(Index)
            If TileLocation = PBDragButton.PanelLocations.Inside Then
                '-- Inside Tile position.
                Select Case .Level '+ Inside tile horizontal position.
                    ' Level 0 is what PlaceResult and CanNotPlace store for a rejected drop, so
                    ' nothing is snapped or recorded.
                    Case 0
                        Exit Sub
                    Case 1 '+ Level 1 vertical position.
                        .Left = insidepanelleft
                        .Top = Tile_Level1
                    Case 2 '+ Level 2 vertical position.
                        .Left = insidepanelleft
                        .Top = Tile_Level2
                    Case 3 '+ Level 3 vertical position.
                        .Left = insidepanelleft
                        .Top = Tile_Level3
                    Case 4 '+ Level 4 vertical position.
                        .Left = insidepanelleft
                        .Top = Tile_Level4
                    Case 5 '+ Level 5 vertical position.
                        .Left = insidepanelleft
                        .Top = Tile_Level5
                    Case 6 '+ Level 6 vertical position.
                        .Left = insidepanelleft
                        .Top = Tile_Level6
                    Case 7 '+ Level 7 vertical position.
                        .Left = insidepanelleft
                        .Top = Tile_Level7
                    Case 8 '+ Level 8 vertical position.
                        .Left = insidepanelleft
                        .Top = Tile_Level8
                    Case 9 '+ Level 9 vertical position.
                        .Left = insidepanelleft
                        .Top = Tile_Level9
                    Case 10 '+ Level 10 vertical position.
                        .Left = insidepanelleft
                        .Top = Tile_Level10
                End Select
            ElseIf TileLocation = PBDragButton.PanelLocations.Outside Then
                '-- Horizontal for Outside Tile.
                Select Case .Level '+ Outside tile horizontal position.
                    ' Same Level 0 exit as on the inside face: a rejected tile is neither moved
                    ' nor recorded.
                    Case 0
                        Exit Sub
                    Case 1 '+ Level 1 vertical position.
                        .Left = outsidepanelleft
                        .Top = Tile_Level1
                    Case 2 '+ Level 2 vertical position.
                        .Left = outsidepanelleft
                        .Top = Tile_Level2
                    Case 3 '+ Level 3 vertical position.
                        .Left = outsidepanelleft
                        .Top = Tile_Level3
                    Case 4 '+ Level 4 vertical position.
                        .Left = outsidepanelleft
                        .Top = Tile_Level4
                    Case 5 '+ Level 5 vertical position.
                        .Left = outsidepanelleft
                        .Top = Tile_Level5
                    Case 6 '+ Level 6 vertical position.
                        .Left = outsidepanelleft
                        .Top = Tile_Level6
                    Case 7 '+ Level 7 vertical position.
                        .Left = outsidepanelleft
                        .Top = Tile_Level7
                    Case 8 '+ Level 8 vertical position.
                        .Left = outsidepanelleft
                        .Top = Tile_Level8
                    Case 9 '+ Level 9 vertical position.
                        .Left = outsidepanelleft
                        .Top = Tile_Level9
                    Case 10 '+ Level 10 vertical position.
                        .Left = outsidepanelleft
                        .Top = Tile_Level10
                End Select
            End If
            '+ Set text properties.
            .Placeable = PBDragButton.PlacementConstants.Place_OK
            ' Placed is what CheckIfTileOverTile and FindTile_OppositeSide_Index test, so from
            ' here on this tile blocks others.
            .Placed = True
            .Place_Type = .Type
            '+ Set Placed properties.
            .PlacedLeft = .Left
            .PlacedTop = .Top
            .PlacedLevel = .Level
            .PlacedLocation = .PanelLocation
            ' The part number is built from the tile's height string with a fixed "XX" suffix.
            ' AssignTilePartnumber and AssignTileImage run after it, so they see the new value.
            .PartNumber = FindPartNumber_Tile(Index, ConvertTileHeight_TH_STR(.TileHeight), "XX")
            .BringToFront() '+ Bring tile forward and set any changes.
            AssignTilePartnumber(Index)
            AssignTileImage(Index)
        End With
        ' Side (item 1) and level (item 2) readouts are cleared once the drop is finished.
        With Me.StatusBar
            .Items.Item(1).Text = ""
            .Items.Item(2).Text = ""
        End With
    End Sub
    ''' <summary>
    ''' Marks a drop as refused and returns the tile to no face and level 0. The red icon is loaded
    ''' only when it isn't already shown, and the green flag is cleared so the next accepted drop
    ''' reloads green.
    ''' </summary>
    Private Sub CanNotPlace(ByVal Index As Integer)
        cTile(Index).Placeable = PBDragButton.PlacementConstants.Place_NotOK
        cTile(Index).PanelLocation = PBDragButton.PanelLocations.None_TL
        cTile(Index).Level = 0
        With Me.StatusBar
            .Items.Item(2).Text = "" '+ Clear Level info.
            .Items.Item(1).Text = ""
            If Not Me.IconRed Then
                .Items(0).Image = My.Resources.Resources.Button_Red
                Me.IconRed = True
                Me.IconGreen = False
            End If
        End With
    End Sub
    ''' <summary>
    ''' Returns True when tile Index overlaps any other placed tile, checking slots 0 to 19. The
    ''' vertical test allows 3 pixels of tolerance on the near edges. Example: a placed tile with
    ''' Top 100 and Height 64 gives T1 = 100 and T2 = 164. A dragged top at 161 counts as over it,
    ''' while 162 does not.
    ''' </summary>
    Private Function CheckIfTileOverTile(ByVal Index As Integer) As Boolean
        Dim Tile_Loop As Integer
        For Tile_Loop = 0 To 19
            If Tile_Loop <> Index Then
                If cTile(Tile_Loop).Placed Then
                    Dim L1 As Integer = cTile(Tile_Loop).Left
                    Dim L2 As Integer = cTile(Tile_Loop).Left + cTile(Tile_Loop).Width
                    Dim T1 As Integer = cTile(Tile_Loop).Top
                    Dim T2 As Integer = cTile(Tile_Loop).Top + cTile(Tile_Loop).Height

                    Dim tL1 As Integer = cTile(Index).Left
                    Dim tL2 As Integer = cTile(Index).Left + cTile(Index).Width
                    Dim tT1 As Integer = cTile(Index).Top
                    Dim tT2 As Integer = cTile(Index).Top + cTile(Index).Height

                    ' Case 1: the dragged tile's top edge lies inside the placed tile's span,
                    ' shortened by 3 at the bottom. It then counts only if either vertical edge of
                    ' the dragged tile falls within L1..L2.
                    If tT1 >= T1 And tT1 <= T2 - 3 Then '+ Top corner is over tile.
                        If tL1 >= L1 And tL1 <= L2 Then
                            Return True
                        ElseIf tL2 <= L2 And tL2 >= L1 Then
                            Return True
                        End If
                    ElseIf tT2 >= T1 + 3 And tT2 <= T2 Then '+ Bottom corner is over tile.
                        If tL1 >= L1 And tL1 <= L2 Then
                            Return True
                        ElseIf tL2 <= L2 And tL2 >= L1 Then
                            Return True
                        End If
                    ElseIf tT1 <= T1 And tT2 >= T2 Then
                        If tL1 >= L1 And tL1 <= L2 Then
                            Return True
                        ElseIf tL2 <= L2 And tL2 >= L1 Then
                            Return True
                        End If
                    End If
                End If
            End If
        Next Tile_Loop
        Return False
    End Function
    ''' <summary>
    ''' Applies the height rule for matched wood sets and returns True for every other tile type.
    ''' Where the face being checked has raceway cover "N", the allowed bottom moves down 24 and the
    ''' tile's own height counts as 24 less. Example: a tile of Height 120 on such a face is
    ''' compared as 96.
    ''' </summary>
    Private Function CheckMatchedWoodTilePlacement(ByVal Index As Integer, ByVal match As Boolean, ByVal TileHeight As Integer,
                               ByVal BasePanelHeight As Integer, Byval OverAllHeight As Integer, Byval SubTotalHeight As Integer, ByVal TileBottom As Integer,
                               ByVal PanelBottom As Integer,
                               ByVal tileLocation As PBDragButton.PanelLocations) As Boolean
        If tileLocation = PBDragButton.PanelLocations.Outside Then
            If cPanel(0).pRacewayCover_Outside = "N" Then
                PanelBottom = PanelBottom + 24
                ' This replaces the TileHeight passed in, so the caller's value is used only on
                ' faces whose cover flag isn't "N".
                TileHeight = cTile(Index).Height - 24
                ' At a pHeight of 192 or more, match is cleared, so the Select below accepts any
                ' matched wood set on this face.
                If cPanel(0).pHeight >= 192 Then '+ Match height placement restriction is exempt by height of 16 feet.
                    match = False
                End If
            End If
        Else
            If cPanel(0).pRacewayCover_Inside = "N" Then
                PanelBottom = PanelBottom + 24
                TileHeight = cTile(Index).Height - 24
                If cPanel(0).pHeight >= 192 Then '+ Match height placement restriction is exempt by height of 16 feet.
                    match = False
                End If
            End If
        End If
        ' A matched set with match still True passes only if its height equals the base, overall
        ' or subtotal height and its bottom is no more than 12 above PanelBottom. Example: with
        ' PanelBottom 500, Bottom 488 passes and 487 fails.
        Select Case cTile(Index).Type
            Case HCPAD.TileTypes.MatchedWoodSet
                If match Then
                    If TileHeight = BasePanelHeight Or TileHeight = OverAllHeight Or TileHeight = SubTotalHeight Then
                        If TileBottom >= PanelBottom - 12.0 Then
                            Return True
                        Else
                            Return False
                        End If
                    Else
                        Return False
                    End If
                Else
                    Return True
                End If
            Case Else
                Return True
        End Select
    End Function
    ''' <summary>
    ''' Gathers the heights and the panel bottom that the matched-wood rule compares against, taken
    ''' from the panel 0 data and the form's panel controls.
    ''' </summary>
    Private Function CheckTilePlacement(ByVal Index As Integer, ByVal tileLocation As PBDragButton.PanelLocations) As Boolean
        Dim match As Boolean = True
        Dim BasePanelHeight As Integer
        Dim TileBottom As Integer = cTile(Index).Bottom
        Dim TileHeight As Integer = cTile(Index).Height
        Dim SubTotalHeight As Integer
        Dim OverAllHeight As Integer = cPanel(0).pHeightTotal
        Dim PanelBottom As Integer
        BasePanelHeight = cPanel(0).pHeight
        ' For the PH_34 height constant, the base height used for matching is one less than the
        ' stored height.
        If cPanel(0).pHeight = cHCPanel.PanelHeights.PH_34 Then
            BasePanelHeight = BasePanelHeight - 1
        End If
        ' SubTotalHeight is the overall height minus panel 2's height only when panel 2 is
        ' visible. Otherwise it stays 0.
        If cPanel(2).Visible Then
            SubTotalHeight = OverAllHeight - cPanel(2).pHeight
        End If
        ' The reference bottom sits 3 below the outside panel's bottom, shifted by panelTop into
        ' the coordinates the tiles use.
        PanelBottom = Outsidepanel(0).Bottom + 3 + panelTop
        ' Every branch passes the same arguments. Which face's raceway cover applies is settled
        ' inside CheckMatchedWoodTilePlacement from tileLocation.
        If cPanel(0).pRacewayCover_Inside = "N" Then
            '+ Raceway cover is on.
            CheckTilePlacement = CheckMatchedWoodTilePlacement(Index, match, TileHeight, BasePanelHeight, OverAllHeight, SubTotalHeight, TileBottom, PanelBottom, tileLocation)
        ElseIf cPanel(0).pRacewayCover_Outside = "N" Then
            CheckTilePlacement = CheckMatchedWoodTilePlacement(Index, match, TileHeight, BasePanelHeight, OverAllHeight, SubTotalHeight, TileBottom, PanelBottom, tileLocation)
        Else '+ No raceway covers used.
            CheckTilePlacement = CheckMatchedWoodTilePlacement(Index, match, TileHeight, BasePanelHeight, OverAllHeight, SubTotalHeight, TileBottom, PanelBottom, tileLocation)
        End If
    End Function
    ''' <summary>
    ''' Runs the placement tests in a fixed order and stops at the first failure. Every outcome goes
    ''' through PlaceResult, so the tile's location, level and status bar always match the answer
    ''' returned. The overlap check comes first, so the cheaper rejections happen before the
    ''' matched-wood and glass/open rules.
    ''' </summary>
    Private Function CheckIf_OK_ToPlaceTile(ByVal Index As Integer, ByVal Location As PBDragButton.PanelLocations) As Boolean
        If Not Outsidepanel(0).Visible Or Not Insidepanel(0).Visible Then
            Return PlaceResult(Index, False, Location)
        ElseIf CheckIfTileOverTile(Index) Then
            Return PlaceResult(Index, False, Location)
        ElseIf CheckTilePlacement(Index, Location) = False Then
            Return PlaceResult(Index, False, Location)
        Else
            ' CheckPlaceOpenGlazedTile returns True to refuse placement, so its result is inverted
            ' here.
            If CheckPlaceOpenGlazedTile(Index) Then
                Return PlaceResult(Index, False, Location)
            Else
                Return PlaceResult(Index, True, Location)
            End If
        End If
    End Function
    ''' <summary>
    ''' Returns the first placed tile (other than Index) whose vertical span overlaps tile Index, or
    ''' 100 when none does. Only Top and Height are compared, with the same 3-pixel tolerance as the
    ''' overlap check. Horizontal position is not checked, so a tile on either face can match.
    ''' </summary>
    Private Function FindTile_OppositeSide_Index(ByVal Index As Integer) As Integer
        Dim Tile_Loop As Integer
        For Tile_Loop = 0 To 19
            If Tile_Loop <> Index Then
                If cTile(Tile_Loop).Placed Then
                    Dim T1 As Integer = cTile(Index).Top
                    Dim T2 As Integer = cTile(Index).Top + cTile(Index).Height
                    Dim tT1 As Integer = cTile(Tile_Loop).Top
                    Dim tT2 As Integer = cTile(Tile_Loop).Top + cTile(Tile_Loop).Height

                    ' Covers three cases: tile Index overlaps the other's bottom edge, lies wholly
                    ' within it, or overlaps its top edge.
                    If T1 <= tT2 - 3 And T2 >= tT2 Then
                        Return Tile_Loop
                    ElseIf T1 >= tT1 And T2 <= tT2 Then
                        Return Tile_Loop
                    ElseIf T2 >= tT1 + 3 And T2 <= tT2 Then
                        Return Tile_Loop
                    End If
                End If
            End If
        Next Tile_Loop
        Return 100
    End Function
    ''' <summary>
    ''' True only when tile tIndex's top exactly equals the top of inside panel fIndex plus panelTop
    ''' plus 1. Any other offset, even by a pixel, gives False.
    ''' </summary>
    Private Function TileAtTopPositionOfPanelFrame(ByVal fIndex As Integer, ByVal tIndex As Integer) As Boolean
        Dim TopOfPanel As Integer = Insidepanel(fIndex).Top + panelTop + 1
        If (cTile(tIndex).Top = TopOfPanel) Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Returns True to refuse placement of a Glass or Open tile. That happens when its bottom is 12
    ''' or more below the outside panel's bottom, or when a vertically overlapping placed tile found
    ''' by FindTile_OppositeSide_Index is of another type. Other tile types always return False.
    ''' </summary>
    Private Function CheckPlaceOpenGlazedTile(ByVal Index As Integer) As Boolean
        Dim OppositeSide As Integer = FindTile_OppositeSide_Index(Index)

        Select Case cTile(Index).Type
            Case HCPAD.TileTypes.Glass, HCPAD.TileTypes.Open
                Dim BottomOfPanel As Integer = Outsidepanel(0).Bottom + panelTop
                ' Example: with an outside panel bottom plus panelTop of 500, a glass tile whose
                ' Bottom is 512 or more is refused.
                If cTile(Index).Bottom >= BottomOfPanel + 12.0 Then
                    Return True
                ElseIf OppositeSide <> 100 Then
                    If Not cTile(OppositeSide).Type = HCPAD.TileTypes.Glass And Not cTile(OppositeSide).Type = HCPAD.TileTypes.Open Then
                        ' Only this branch writes a message. The bottom-limit refusal above leaves
                        ' the status text as it was.
                        Status_Text_Icon("Glass / Open Tile cannot placed on the side of another Tile.", My.Resources.Resources.Button_Red)
                        Return True
                    End If
                End If
        End Select

        Return False
    End Function
    ''' <summary>
    ''' Applies a placement verdict to tile Index and returns Result unchanged, so callers can
    ''' return it directly. Refusal clears the face and the level. Acceptance stores the face,
    ''' writes the side text only when it differs, derives Level from the tile's Top through
    ''' CheckTileLevel and shows the green icon.
    ''' </summary>
    Private Function PlaceResult(ByVal Index As Integer, ByVal Result As Boolean, ByVal Location As PBDragButton.PanelLocations) As Boolean
        If Result = False Then
            cTile(Index).PanelLocation = PBDragButton.PanelLocations.None_TL
            cTile(Index).Level = 0
            Me.StatusBar.Items(1).Text = ""
            Me.StatusBar.Items(2).Text = ""
        Else
            '+ Set tile filed with Location information.
            cTile(Index).PanelLocation = Location
            If cTile(Index).PanelLocation = PBDragButton.PanelLocations.Inside And StatusBar.Items(1).Text <> "Inside" Then
                StatusBar.Items(1).Text = "Inside"
            ElseIf cTile(Index).PanelLocation = PBDragButton.PanelLocations.Outside And StatusBar.Items(1).Text <> "Outside" Then
                StatusBar.Items(1).Text = "Outside"
            End If
            ' This Level is what SnapTileIntoPlace later maps to a fixed Top, so the snap position
            ' depends on the drop height measured here.
            cTile(Index).Level = CheckTileLevel(cTile(Index).Top)
            With Me.StatusBar
                .Items.Item(2).Text = CInt(cTile(Index).Level)
                ' The green image is loaded only on a change of state. The red flag is cleared so
                ' CanNotPlace reloads red next time.
                If Not IconGreen Then
                    .Items(0).Image = My.Resources.Resources.Button_Green
                    Me.IconGreen = True
                    Me.IconRed = False
                End If
            End With
        End If
        Return Result
    End Function
    ''' <summary>
    ''' Same reset as the refusal branch of PlaceResult, for callers that need no return value.
    ''' </summary>
    Private Sub PlaceResultFalse(ByVal Index As Integer)
        cTile(Index).PanelLocation = PBDragButton.PanelLocations.None_TL
        cTile(Index).Level = 0
        With Me.StatusBar
            .Items.Item(1).Text = ""
            .Items.Item(2).Text = ""
        End With
    End Sub
    Private Sub cboTypes_ImeModeChanged(sender As Object, e As EventArgs) Handles cboTypes.ImeModeChanged
    End Sub
    ''' <summary>
    ''' The hint is shown only while the name is under 20 characters. At that length KeyDown shows
    ''' the limit message instead.
    ''' </summary>
    Private Sub cboTypes_MouseMove(sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboTypes.MouseMove
        If Me.cboTypes.Text.Length < 20 Then
            Status_Text_Icon("Click to change panel type name.")
        End If
    End Sub
    Private Sub cboTypes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTypes.Click
        ' Puts the caret at the end of the text, where TextChanged and TextUpdate also keep it.
        Me.cboTypes.SelectionStart = Me.cboTypes.Text.Length
    End Sub
    ''' <summary>
    ''' Rebuilds the list each time it opens: the current total-height label followed by each letter
    ''' A to Z, giving 26 entries. The list is left empty when the outside panel isn't visible. The
    ''' typed text is saved first and put back after, so clearing and refilling the items doesn't
    ''' change it.
    ''' </summary>
    Private Sub cboTypes_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTypes.DropDown
        Dim tmp As String = Me.cboTypes.Text
        Me.cboTypes.Items.Clear()
        If OutsidePanel_0.Visible Then
            Dim CharLoop As Integer
            For CharLoop = 65 To 90
                Me.cboTypes.Items.Add(Me.lblTotalHeight.Text & Chr(CharLoop))
            Next CharLoop
        End If
        Me.cboTypes.Text = tmp
    End Sub
    Private Sub cboTypes_KeyDown(sender As Object, e As KeyEventArgs) Handles cboTypes.KeyDown
        ' This only shows a message. It doesn't stop the key, so the length is not enforced here.
        If Me.cboTypes.Text.Length >= 20 Then
            Status_Text_Icon("Panel type name cannot be longer than 20 characters.")
        End If
    End Sub
    Private Sub cboTypes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboTypes.KeyPress
        ' The character is suppressed when the shared validation routine returns True.
        e.Handled = PBComm.cValidation.InvalidKeyChar(e)
    End Sub
    Private Sub cboTypes_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTypes.MouseLeave
        Status_Text_Icon("")
    End Sub
    Private Sub cboTypes_TextChanged(sender As Object, e As EventArgs) Handles cboTypes.TextChanged
        ' The name is kept in upper case. Reassigning Text moves the caret, so it is set back to
        ' the end before the name is copied to strPanelTypeName.
        Me.cboTypes.Text = UCase(Me.cboTypes.Text)
        Me.cboTypes.SelectionStart = Me.cboTypes.Text.Length
        strPanelTypeName = Me.cboTypes.Text
    End Sub
    Private Sub cboTypes_TextUpdate(sender As Object, e As EventArgs) Handles cboTypes.TextUpdate
        ' Sends an End key after each user edit to keep the caret at the end of the text.
        SendKeys.Send("{END}")
    End Sub
    ''' <summary>
    ''' Writes the message to status item 0. With no image given it shows the default button icon,
    ''' so a text-only call also resets a red or green icon.
    ''' </summary>
    Private Sub Status_Text_Icon(ByVal txt As String, Optional ByVal imgName As Image = Nothing)
        With Me.StatusBar.Items.Item(0)
            .Text = txt
            If imgName Is Nothing Then
                .Image = My.Resources.Resources.Button_Default
            Else
                .Image = imgName
            End If
        End With
    End Sub
    Private Sub TabG_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabG_13.CheckedChanged, TabG_11.CheckedChanged, TabG_2.CheckedChanged, TabG_9.CheckedChanged, TabG_1.CheckedChanged, TabG_6.CheckedChanged, TabG_7.CheckedChanged, TabG_5.CheckedChanged, TabG_4.CheckedChanged, TabG_0.CheckedChanged, TabG_10.CheckedChanged, TabG_12.CheckedChanged, TabG_8.CheckedChanged, TabG_3.CheckedChanged
        ' Wait suppresses the handler while the tab buttons are being set from code.
        If Wait Then Exit Sub
        Dim indx As Integer
        '+ Convert text back to integer data type.
        indx = cmm.ConvertStrToInt(CType(sender, System.Windows.Forms.RadioButton).Tag)

        '+ Check for button been released.
        With Me.Pages(indx)
            '+ Color Tab Button
            If .Checked Then
                .FlatStyle = FlatStyle.Flat
            Else
                .FlatStyle = FlatStyle.Standard
            End If
        End With

        '+ Bring "Tab" forward.
        Me.Tab_Page(indx).BringToFront()
    End Sub
    Private Sub TabG_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabG_11.MouseLeave, TabG_2.MouseLeave, TabG_9.MouseLeave, TabG_1.MouseLeave, TabG_6.MouseLeave, TabG_7.MouseLeave, TabG_5.MouseLeave, TabG_4.MouseLeave, TabG_0.MouseLeave, TabG_10.MouseLeave, TabG_13.MouseLeave, TabG_12.MouseLeave, TabG_8.MouseLeave, TabG_3.MouseLeave
        CType(sender, System.Windows.Forms.Control).Cursor = Cursors.Default
    End Sub
    Private Sub TabG_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabG_13.MouseMove, TabG_11.MouseMove, TabG_2.MouseMove, TabG_9.MouseMove, TabG_1.MouseMove, TabG_6.MouseMove, TabG_7.MouseMove, TabG_5.MouseMove, TabG_4.MouseMove, TabG_0.MouseMove, TabG_10.MouseMove, TabG_12.MouseMove, TabG_8.MouseMove, TabG_3.MouseMove
        CType(sender, System.Windows.Forms.Control).Cursor = Cursors.Hand
    End Sub
    ''' <summary>
    ''' Shows the panel options dialog modally and disposes it when it closes. Nothing more happens
    ''' if the form-level Cancel flag is set or the call is for a new panel. Otherwise the part
    ''' number of each visible panel (0, 1, 2) is rebuilt and listed, the option label is refreshed,
    ''' and the catalog view labels are redrawn.
    ''' </summary>
    Private Sub ShowPanelOption(Optional ByVal newPanel As Boolean = False, Optional ByVal TopcapOpt As Boolean = False)
        Dim tmpForm As New GALVIREX.frmOptions_Panel
        With tmpForm
            .SetupFormLayout(TopcapOpt)
            .ShowDialog()
            .Dispose()
        End With
        If Cancel Then
            Exit Sub
        ElseIf newPanel Then
            Exit Sub
        End If

        '+ Get the new panel part number.
        If Outsidepanel(0).Visible = True Then
            ' Rebuilt from the panel's type and height string with an "xx" suffix, then written to
            ' the list so the two match.
            cPanel(0).PartNumber = FindPartNumber_Panel(cPanel(0).Type, ConvertPanelHeight_PH_STR(cPanel(0).pHeight), "xx")
            '+ Assign part number to list.
            SetListPanelPartnumber(0, cPanel(0).PartNumber)
        End If
        If Outsidepanel(1).Visible Then
            cPanel(1).PartNumber = FindPartNumber_Panel(cPanel(1).Type, ConvertPanelHeight_PH_STR(cPanel(1).pHeight), "xx")
            '+ Assign part number to list.
            SetListPanelPartnumber(1, cPanel(1).PartNumber)
        End If
        If Outsidepanel(2).Visible = True Then
            cPanel(2).PartNumber = FindPartNumber_Panel(cPanel(2).Type, ConvertPanelHeight_PH_STR(cPanel(2).pHeight), "xx")
            '+ Assign part number to list.
            SetListPanelPartnumber(2, cPanel(2).PartNumber)
        End If

        '+ If any changes were made to panel the apply.
        SetPanelOptionLabel()

        ' From the top cap path, labels are redrawn only when a top cap is chosen. The normal path
        ' redraws with both values of the last argument.
        If TopcapOpt Then
            If cPanel(0).TopCap <> "N" Then
                CatalogView_Panel(0, boolCatalogView, False, True)
            End If
        Else
            '+ Apply the panel labels around the visible panel(s).
            CatalogView_Panel(0, boolCatalogView, False, True)
            CatalogView_Panel(0, boolCatalogView, False, False)
        End If
    End Sub
    Private Sub PanelOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelOptions1.Click, PanelOptions2.Click, PanelOptions5.Click, PanelOptions6.Click
        ShowPanelOption(False, False)
        ' Cancel is cleared after use so the next dialog doesn't start out cancelled.
        If Cancel Then Cancel = False
    End Sub
    Private Sub PanelOptions_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelOptions1.MouseLeave, PanelOptions2.MouseLeave, PanelOptions5.MouseLeave, PanelOptions6.MouseLeave
        ' Restores the small page-corner image at height 16 and left 265. MouseMove swaps in the
        ' larger image at height 31 and left 190.
        CType(sender, System.Windows.Forms.Control).Cursor = Cursors.Default
        CType(sender, PictureBox).Image = My.Resources.Resources.Page_Corner1
        CType(sender, PictureBox).Height = 16
        CType(sender, PictureBox).Left = 265
        Status_Text_Icon("")
    End Sub
    Private Sub PanelOptions_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelOptions1.MouseMove, PanelOptions2.MouseMove, PanelOptions5.MouseMove, PanelOptions6.MouseMove
        CType(sender, PictureBox).Image = My.Resources.Resources.Page_Corner2
        CType(sender, PictureBox).Height = 31
        CType(sender, PictureBox).Left = 190
        Status_Text_Icon("Click to select panel options")
        CType(sender, System.Windows.Forms.Control).Cursor = Cursors.Hand
    End Sub
    ''' <summary>
    ''' Starts dragging tile Index. Index 100 means no free tile, so dragging stays off. The grab
    ''' point is stored as negative offsets in mouseX and mouseY. When TileEvent is False, a fresh
    ''' tile is being taken from the palette: it gets its type and height, is made visible, and for
    ''' Fabric or preconfigured sets gets its colors. When TileEvent is True, an existing tile is
    ''' being picked up.
    ''' </summary>
    Private Sub TileMouseDown(ByVal Index As Short, ByVal TP As HCPAD.TileTypes, ByVal TH As HCPAD.TileHeights, ByVal e As System.Windows.Forms.MouseEventArgs, ByVal TileEvent As Boolean)
        Dim ButtonColor_1 As System.Drawing.Color
        Dim indx As Integer
        If Index = 100 Then
            '+ Out of available tiles.
            MsgBox("Run out of Tiles.")
            Dragging = False
            Exit Sub
        Else
            Dragging = True
            mouseX = -e.X
            mouseY = -e.Y
        End If
        With cTile(Index)
            If Not TileEvent Then
                .Type = TP
                ' Only matched wood sets are marked preconfigured here, so only they reach the
                ' set-colour step below.
                If .Type = HCPAD.TileTypes.MatchedWoodSet Then
                    .Preconfigured = True
                End If
                .Index = Index
                .TileHeight = TH
                .Visible = True
            End If
            .BringToFront()
        End With
        With Me
            If Not TileEvent Then
                '+ Give the paint button the dragbutton color.
                If TP = HCPAD.TileTypes.Fabric Then
                    '+ Grab color of tile from variable on top.
                    cTile(Index).ButtonColor = .picStatusBarColor.BackColor
                    '+ Find the ACAD color of the tile
                    cTile(Index).ACADColor = cColor.FindACAD_Color(cTile(Index).ButtonColor)
                End If
                If cTile(Index).Preconfigured Then
                    Select Case cTile(Index).Type
                        Case HCPAD.TileTypes.MatchedWoodSet
                            ' Taller sets fill more colour bands. Heights 64 and 56 use the tile
                            ' colour for all four, 48 and 40 for three, and 32 and 24 for two. The
                            ' remaining bands get ButtonColor_1, which holds the default Color
                            ' value here.
                            Select Case cTile(Index).TileHeight
                                Case HCPAD.TileHeights.TH_64, HCPAD.TileHeights.TH_56
                                    .PreconfiguredTileSetColor(Index, cTile(Index).ButtonColor, cTile(Index).ButtonColor, cTile(Index).ButtonColor, cTile(Index).ButtonColor)
                                Case HCPAD.TileHeights.TH_48, HCPAD.TileHeights.TH_40
                                    .PreconfiguredTileSetColor(Index, cTile(Index).ButtonColor, cTile(Index).ButtonColor, cTile(Index).ButtonColor, ButtonColor_1)
                                Case HCPAD.TileHeights.TH_32, HCPAD.TileHeights.TH_24
                                    .PreconfiguredTileSetColor(Index, cTile(Index).ButtonColor, cTile(Index).ButtonColor, ButtonColor_1, ButtonColor_1)
                            End Select
                    End Select
                End If
            Else
                '+ User tile removal.
                indx = FindPad_OppositeSide_Idx(Index)
                If indx <> 100 Then
                    If cTile(Index).Type = HCPAD.TileTypes.Glass Then
                        If cTile(indx).Type = HCPAD.TileTypes.Glass Then
                            ClearTile(indx)
                        End If
                    ElseIf cTile(Index).Type = HCPAD.TileTypes.Open Then
                        If cTile(indx).Type = HCPAD.TileTypes.Open Then
                            ClearTile(indx)
                        End If
                    End If
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Stores the four band colours on tile Index and looks up a drawing colour for each one
    ''' through cColor.FindACAD_Color, keeping each pair in step.
    ''' </summary>
    Private Sub PreconfiguredTileSetColor(ByVal Index As Integer, ByVal color_1 As System.Drawing.Color, ByVal color_2 As System.Drawing.Color, ByVal color_3 As System.Drawing.Color, ByVal color_4 As System.Drawing.Color)
        '+ Set button color.
        cTile(Index).Set1Color = color_1
        cTile(Index).Set2Color = color_2
        cTile(Index).Set3Color = color_3
        cTile(Index).Set4Color = color_4
        '+ Set ACAD color.
        cTile(Index).Set1ACADColor = cColor.FindACAD_Color(cTile(Index).Set1Color)
        cTile(Index).Set2ACADColor = cColor.FindACAD_Color(cTile(Index).Set2Color)
        cTile(Index).Set3ACADColor = cColor.FindACAD_Color(cTile(Index).Set3Color)
        cTile(Index).Set4ACADColor = cColor.FindACAD_Color(cTile(Index).Set4Color)
    End Sub
End Class
