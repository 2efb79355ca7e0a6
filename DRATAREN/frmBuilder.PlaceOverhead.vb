' Lets the user drag an overhead storage unit from a palette of pictures onto a stanchion kit on
' the room panel, and edits base-unit options from context-menu combos. A picture's MouseDown
' claims a free overhead slot, and OverheadMouseMove re-checks the placement on every move,
' storing the verdict in Ok_Place. OverheadMouseUp then either commits the unit with PlaceOverhead
' or discards it with ClearOverhead. The drag state (m_Drag, currentOverheadIndex, m_mouseX/Y,
' Ok_Place) is form-level and shared by these three handlers, so they rely on running in
' down-move-up order. The width and unit combos keep each other consistent and bring the matching
' option group to the front.
Option Strict Off
Option Explicit On
Imports PBComm

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region "VARIABLES"

#End Region

#Region "CONTROLS MOUSE METHODS"

    ''' <summary>
    ''' Keeps the unit list valid for the chosen width. Example: with unit "Single Sided Sliding
    ''' Door" and width "24", the list becomes only the two single-sided non-sliding items and
    ''' "Single Sided Open" is selected. Widths 48 to 72 only add the dual options and never remove
    ''' items.
    ''' </summary>
    Private Sub cboOverheadWidth_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOverheadWidth.TextChanged
        ' A Static initializer runs only on the first call, so am keeps the width text from the
        ' first event and is not updated later; an emptied box always reverts to that first value.
        Static am As String = cboOverheadWidth.Text 'to keep the previous value
        ' Assigning Text here raises TextChanged again, so the handler re-enters with the restored
        ' non-empty value.
        If cboOverheadWidth.Text = "" Then cboOverheadWidth.Text = am
        With cboOverheadUnit
            If .Text = "" Then
                ' On the first fill the list comes from OverheadUnits for the trimmed width.
                ' Selecting index 0 changes cboOverheadUnit's text, which raises its TextChanged
                ' and brings the matching group forward.
                .Items.AddRange(OverheadUnits(cboOverheadWidth.Text.Trim))
                .SelectedIndex = 0
            Else
                Select Case .Text
                    Case "Single Sided Sliding Door"
                        Select Case cboOverheadWidth.Text
                            Case "24"
                                .Items.Clear()
                                ' The text is cleared before the list is rebuilt and then set by
                                ' SelectedItem, so the unit handler sees the new value.
                                .Text = ""
                                .Items.AddRange(New Object() {"Single Sided Open", "Single Sided Hinged Door"})
                                .SelectedItem = "Single Sided Open"
                            Case "48", "54", "60", "66", "72"
                                If Not .Items.Contains("Dual Sided Open") Then
                                    .Items.Add("Dual Sided Open")
                                End If
                                If Not .Items.Contains("Dual Sided Sliding Door") Then
                                    .Items.Add("Dual Sided Sliding Door")
                                End If
                            ' Other widths, such as 30, 36 or 42, get the three single-sided
                            ' items. The current text is left as it is, so the sliding selection
                            ' survives.
                            Case Else
                                .Items.Clear()
                                .Items.AddRange(New Object() {"Single Sided Open", "Single Sided Hinged Door", "Single Sided Sliding Door"})
                        End Select
                    ' Only widths 24 and 30 to 42 reset a dual selection; for 48 to 72 there is no
                    ' case, and the list and selection stay unchanged.
                    Case "Dual Sided Open", "Dual Sided Sliding Door"
                        Select Case cboOverheadWidth.Text
                            Case "24"
                                .Items.Clear()
                                .Text = ""
                                .Items.AddRange(New Object() {"Single Sided Open", "Single Sided Hinged Door"})
                                .SelectedItem = "Single Sided Open"
                            Case "30", "36", "42"
                                .Items.Clear()
                                .Text = ""
                                .Items.AddRange(New Object() {"Single Sided Open", "Single Sided Hinged Door", "Single Sided Sliding Door"})
                                .SelectedItem = "Single Sided Open"
                        End Select
                    Case "Single Sided Open", "Single Sided Hinged Door"
                        Select Case cboOverheadWidth.Text
                            ' The list is rebuilt without touching Text, so the current open or
                            ' hinged selection stays, and it is one of the three new items.
                            Case "30", "36", "42"
                                .Items.Clear()
                                .Items.AddRange(New Object() {"Single Sided Open", "Single Sided Hinged Door", "Single Sided Sliding Door"})
                            Case "48", "54", "60", "66", "72"
                                If Not .Items.Contains("Dual Sided Open") Then
                                    .Items.Add("Dual Sided Open")
                                End If
                                If Not .Items.Contains("Dual Sided Sliding Door") Then
                                    .Items.Add("Dual Sided Sliding Door")
                                End If
                                If Not .Items.Contains("Single Sided Sliding Door") Then
                                    .Items.Add("Single Sided Sliding Door")
                                End If
                            ' Any other width, including "24", drops the sliding and dual options.
                            Case Else
                                .Items.Clear()
                                .Items.AddRange(New Object() {"Single Sided Open", "Single Sided Hinged Door"})
                        End Select
                End Select
            End If
        End With
    End Sub

    Private Sub cboOverheadUnit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOverheadUnit.TextChanged
        ' As with the width combo, an is fixed at the first event's text and restores an emptied
        ' box to that value.
        Static an As String = cboOverheadUnit.Text
        If cboOverheadUnit.Text = "" Then cboOverheadUnit.Text = an
        ' Each unit name brings its option group to the front of the stacked groups. A text that
        ' matches no case leaves the visible group unchanged.
        Select Case cboOverheadUnit.Text
            Case "Single Sided Open"
                grpSingleSidedOpen.BringToFront()
            Case "Single Sided Hinged Door"
                grpSinglesidedHingedDoor.BringToFront()
            Case "Single Sided Sliding Door"
                grpSingleSidedSlidingDoor.BringToFront()
            Case "Dual Sided Open"
                grpDualSidedOpen.BringToFront()
            Case "Dual Sided Sliding Door"
                grpDualSidedSlidingDoor.BringToFront()
            Case "Single Sided Sliding Door"
                grpSingleSidedSlidingDoor.BringToFront()
        End Select
    End Sub

    Private Sub PlaceOverhead(ByVal I As Integer)
        With cOverhead(I)
            .Parent = pnlRoom
            .Left = cStanchionKit(.StanchionKitIndex).Left
            .OverHeadWidth = cStanchionKit(.StanchionKitIndex).kitWidth
            ' Index is set before the kit and base links below copy it.
            .Index = I
            .Placed = True
            ' Top is the kit's top minus the unit's own height, so the unit rests directly on the
            ' kit.
            .Top = (cStanchionKit(.StanchionKitIndex).Top) - .Height
            OverheadCount += 1
            .IsLastCase = cStanchionKit(.StanchionKitIndex).IsLastCase
            .BeforeShort = False
            .BeforeTall = False
            cStanchionKit(.StanchionKitIndex).hasOverhead = True
            cStanchionKit(.StanchionKitIndex).overheadIndex = .Index
            cBase(.FirstBaseIndex).hasOverhead = True
            cBase(.FirstBaseIndex).OverheadIndex = .Index
            ' CInt("16") is the integer 16. This is the same height the 66 limit in
            ' CheckifOkPlaceOverhead is measured against.
            cBase(.FirstBaseIndex).TotalHeight += CInt("16")
            .FacingFront = cBase(.FirstBaseIndex).FacingFront
            .Placeable = cStorage.PlaceMent.Default_Place
            ' The part number is computed only after facing and placement are set on the unit.
            .Partnumber = OverheadPartnumber(I)
            .BringToFront()
            .Visible = True
            .Invalidate()
            .Refresh()
            ' The top view is only updated, and later redrawn, when it is being shown.
            If boolShowTopView Then
                cBaseTopView(.FirstBaseIndex).hasOverhead = True
                cBaseTopView(.FirstBaseIndex).Refresh()
            End If
            ShowPropertyWindow(overheadPropertyText, -1, -1, currentOverheadIndex, False)
            SetOverheadPartnumberLocation(I, True)
            typeChanged = True
            setTotalHeightLabel(.FirstBaseIndex)
            If boolShowTopView Then ShowTopView()
            ClearStatusText()
            pnlRoom.Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Finds the first hidden overhead among slots 0 to 9. Visibility serves as the "free" marker,
    ''' and OverheadMouseDown shows the slot as soon as a drag starts.
    ''' </summary>
    Private Function AvailableOverhead() As Integer
        For I As Integer = 0 To 9
            If cOverhead(I).Visible = False Then
                Return I
            End If
        Next
        ' 100 is the sentinel for "all ten slots in use", and OverheadMouseDown tests for it.
        Return 100
    End Function

    Private Function CheckifOkPlaceOverhead(ByVal I As Integer) As Boolean
        With cOverhead(I)
            If .FirstBaseIndex >= 0 Then
                If cBase(.FirstBaseIndex).hasStanchionKit Then
                    If cBase(.FirstBaseIndex).hasOverhead Then
                        Status_Text_Icon("Already has an Overhead. ", My.Resources.Button_Red)
                        Return False
                    End If
                    If .StanchionKitIndex < 0 Then
                        Status_Text_Icon("Place Overhead on the top of Stanchion Kit", My.Resources.Button_Red)
                        Return False
                    End If
                    If cStanchionKit(.StanchionKitIndex).hasHutchShelf Then
                        Status_Text_Icon("Overhead does not require shelf", My.Resources.Button_Red)
                        Return False
                    End If
                    ' The overhead is in form coordinates while the kit is in room coordinates,
                    ' hence the DesignRoomTop and NewScrollValue terms. Each edge gets 8 units of
                    ' slack. Example: a kit with Left 100 and Right 300 and a scroll of 20 accepts
                    ' an overhead with Left of at least 72 and Right of at most 288.
                    If (.Top >= (cStanchionKit(.StanchionKitIndex).Top + DesignRoomTop - .Height - 8) And .Bottom <= (cStanchionKit(.StanchionKitIndex).Top + DesignRoomTop + 8)) And (.Left >= (cStanchionKit(.StanchionKitIndex).Left - 8 - NewScrollValue) And .Right <= (cStanchionKit(.StanchionKitIndex).Right + 8 - NewScrollValue)) Then
                        ' The unit's height divided by 5 is added to the base's current total.
                        ' Example: a total of 52 with a Height of 80 gives 52 + 16 = 68, which is
                        ' over 66 and rejected.
                        If cBase(.FirstBaseIndex).TotalHeight + (.Height / 5) > 66 Then
                            Status_Text_Icon("The overall heihgt of Beside Storage with Overhead Storage Unit must not exceed 66'' in height", My.Resources.Button_Red)
                            Return False
                        Else
                            ' A passing check clears any earlier error message.
                            Status_Text_Icon("", Nothing)
                            Return True
                        End If
                    Else
                        Status_Text_Icon("Place Overhead on the top of Stanchion Kit", My.Resources.Button_Red)
                        Return False
                    End If
                Else
                    Status_Text_Icon("Place Overhead on the top of Stanchion Kit", My.Resources.Button_Red)
                    Return False
                End If
            End If
        End With
    End Function

    ''' <summary>
    ''' Starts a drag for unit type U. OL and DL default to Left, which is why the left-hand picture
    ''' handlers omit them. Dragging needs at least one stanchion kit, the left button, and catalog
    ''' mode off.
    ''' </summary>
    Private Sub OverheadMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs, ByVal U As Overhead.OverheadStorageUnits, Optional ByVal OL As cStorage.OpenBoxLocation = cStorage.OpenBoxLocation.Left, Optional ByVal DL As cStorage.SlidingDoorProud = cStorage.SlidingDoorProud.Left)
        If Not (stanchionKitCount > 0 And e.Button = MouseButtons.Left And RunCatalog = False) Then Exit Sub
        currentOverheadIndex = AvailableOverhead()
        If currentOverheadIndex <> 100 Then
            CType(sender, Control).Cursor = cCursors.DragDown
            ' The grab point is stored negated so OverheadMouseMove can offset the cursor position
            ' by it and keep the same spot under the pointer.
            m_mouseX = -e.X
            m_mouseY = -e.Y
            m_Drag = True
            With cOverhead(currentOverheadIndex)
                .Visible = True
                .BringToFront()
                .Unit = U
                .OpenLocation = OL
                .Sliding = DL
                ' This is a provisional width from the width combo. OverheadMouseMove replaces it
                ' with the kit's width whenever the unit is over a kit.
                .OverHeadWidth = ConvertStorageWidth_Str_BW(cboOverheadWidth.Text)
            End With
        Else
            MsgBox("out of Overhead", MsgBoxStyle.Information, sTITLE)
        End If
    End Sub

    ''' <summary>
    ''' During a drag, it moves the current overhead with the cursor and re-evaluates the drop each
    ''' time. When not dragging, it only updates the hover cursor and help text.
    ''' </summary>
    Private Sub OverheadMouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        If m_Drag Then
            CType(sender, Control).Cursor = cCursors.DragDown
            MPosition = Me.PointToClient(MousePosition)
            ' Units wider than 210 are shifted a further 95 to the left, so the cursor sits
            ' further into the wide unit.
            If cOverhead(currentOverheadIndex).Width <= 210 Then
                MPosition.Offset(m_mouseX - 10, m_mouseY + 10)
            Else
                MPosition.Offset(m_mouseX - 105, m_mouseY + 10)
            End If
            With cOverhead(currentOverheadIndex)
                ' The hit tests use .Left before Location is updated below, so they reflect the
                ' position from the previous move. The Y value is derived from the screen cursor
                ' minus the form's top and the room offset.
                .FirstBaseIndex = Getbasecaseindex(.Left + NewScrollValue - DesignRoomLeft, Cursor.Position.Y - Me.Top - DesignRoomTop)
                .StanchionKitIndex = GetStanchionKitindex(.Left + NewScrollValue - DesignRoomLeft, Cursor.Position.Y - Me.Top - DesignRoomTop, False)
                If .StanchionKitIndex >= 0 Then .OverHeadWidth = cStanchionKit(.StanchionKitIndex).kitWidth

                ' Indexes are shown 1-based, so an index of -1 (not over a base or kit) is shown
                ' as 0.
                StatusBaseIndex.Text = "On Base Unit " & (.FirstBaseIndex + 1).ToString
                StatusStanchion.Text = "On Stanchion Kit " & (.StanchionKitIndex + 1).ToString
                ' Ok_Place is kept at form level because OverheadMouseUp decides commit or discard
                ' from the last move's result.
                Ok_Place = CheckifOkPlaceOverhead(currentOverheadIndex)
                If Ok_Place = False Then
                    .Placeable = cStorage.PlaceMent.NotOk_Place
                Else
                    Status_Text_Icon("", My.Resources.Button_Green)
                    .Placeable = cStorage.PlaceMent.Ok_Place
                End If
                .Location = MPosition
                ' Called after the move so the control is pulled back if the new location went
                ' outside the form.
                KeepControlInsideForm(cOverhead(currentOverheadIndex))
            End With
        Else
            If stanchionKitCount > 0 Then
                If RunCatalog Then
                    Me.Cursor = Cursors.Default
                Else
                    CType(sender, Control).Cursor = cCursors.dragUp
                    StatusHelptext.Text = "Click and hold the mouse to drag."
                End If
            Else
                CType(sender, Control).Cursor = cCursors.noDragUp
                StatusHelptext.Text = "Select Stanchion Kit First."
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the overhead option dialog modally and reports False if the form-level Cancel flag was
    ''' set. The flag is reset to False so the next prompt starts clean.
    ''' </summary>
    Private Function ShowoverheadOption() As Boolean
        Dim overheadOptionForm As frmOverheadOption = New frmOverheadOption
        overheadOptionForm.ShowDialog()
        If Cancel Then
            Cancel = False
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Ends a drag. The unit is committed only if the last move passed the checks and the option
    ''' dialog was not cancelled; in both other cases the slot is cleared. The guard on m_Drag
    ''' ignores a button release that had no drag.
    ''' </summary>
    Private Sub OverheadMouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
        If m_Drag Then
            m_Drag = False
            With cOverhead(currentOverheadIndex)
                If Ok_Place = True Then
                    If ShowoverheadOption() = False Then
                        ClearOverhead(currentOverheadIndex)
                    Else
                        PlaceOverhead(currentOverheadIndex)
                        If boolCatalogView Then
                            ' The catalog is read only in catalog view, using the part number that
                            ' PlaceOverhead has just set.
                            CatalogReader(currentOverheadIndex, .Partnumber, False, False, False, False, True, False, False, False, False)
                        End If
                        SetPicOptionImage(-1, -1, -1, -1, currentOverheadIndex, -1, -1)
                    End If
                Else
                    ClearOverhead(currentOverheadIndex)
                End If
            End With
            CType(sender, Control).Cursor = cCursors.dragUp
            StatusHelptext.Text = ""
            StatusHelptext.Image = My.Resources.Button_Default
        End If
    End Sub

    ''' <summary>
    ''' Clears the hover help text that OverheadMouseMove writes when the pointer leaves a palette
    ''' picture.
    ''' </summary>
    Private Sub PicSingleSidedHingedDoor_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles PicSingleSidedHingedDoor_Full.MouseLeave, PicSingleSidedHingedDoor_OpenLeft.MouseLeave, PicSingleSidedHingedDoor_OpenRight.MouseLeave, picSingleSidedDoubleDoor_SlidingRight.MouseLeave, picSingleSidedDoubleDoor_SlidingLeft.MouseLeave, picSingleSidedSlidingDoor_SlidingRight.MouseLeave, picSingleSidedOpen.MouseLeave, picDualSideSlidingDoor_SlidingLeftRight.MouseLeave, picDualSideSlidingDoor_SlidingLeft.MouseLeave, picDualSideOpen_Left.MouseLeave, picDualSideOpen_Right.MouseLeave
        StatusHelptext.Text = ""
    End Sub

    ''' <summary>
    ''' All palette pictures share one move handler and one up handler, because only MouseDown
    ''' differs by unit type.
    ''' </summary>
    Private Sub PicSingleSidedHingedDoor_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PicSingleSidedHingedDoor_Full.MouseMove, PicSingleSidedHingedDoor_OpenLeft.MouseMove, PicSingleSidedHingedDoor_OpenRight.MouseMove, picSingleSidedDoubleDoor_SlidingRight.MouseMove, picSingleSidedDoubleDoor_SlidingLeft.MouseMove, picSingleSidedSlidingDoor_SlidingRight.MouseMove, picSingleSidedSlidingDoor_SlidingLeft.MouseMove, picSingleSidedOpen.MouseMove, picDualSideSlidingDoor_SlidingLeftRight.MouseMove, picDualSideSlidingDoor_SlidingLeft.MouseMove, picDualSideOpen_Left.MouseMove, picDualSideOpen_Right.MouseMove
        OverheadMouseMove(sender, e)
    End Sub

    Private Sub PicSingleSidedHingedDoor_OpenRight_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PicSingleSidedHingedDoor_Full.MouseUp, PicSingleSidedHingedDoor_OpenLeft.MouseUp, PicSingleSidedHingedDoor_OpenRight.MouseUp, picSingleSidedDoubleDoor_SlidingRight.MouseUp, picSingleSidedDoubleDoor_SlidingLeft.MouseUp, picSingleSidedSlidingDoor_SlidingRight.MouseUp, picSingleSidedSlidingDoor_SlidingLeft.MouseUp, picSingleSidedOpen.MouseUp, picDualSideSlidingDoor_SlidingLeftRight.MouseUp, picDualSideSlidingDoor_SlidingLeft.MouseUp, picDualSideOpen_Left.MouseUp, picDualSideOpen_Right.MouseUp
        OverheadMouseUp(sender, e)
    End Sub

    ''' <summary>
    ''' Each MouseDown handler passes the unit type and orientation its picture stands for.
    ''' OpenBoxLocation.NA is used for the sliding and full-door units.
    ''' </summary>
    Private Sub PicSingleSidedHingedDoor_OpenRight_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PicSingleSidedHingedDoor_OpenRight.MouseDown
        OverheadMouseDown(sender, e, Overhead.OverheadStorageUnits.SingleSidedHingedDoor, OL:=cStorage.OpenBoxLocation.Right)
    End Sub

    Private Sub PicSingleSidedHingedDoor_OpenLeft_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PicSingleSidedHingedDoor_OpenLeft.MouseDown
        OverheadMouseDown(sender, e, Overhead.OverheadStorageUnits.SingleSidedHingedDoor, OL:=cStorage.OpenBoxLocation.Left)
    End Sub

    Private Sub PicSingleSidedHingedDoor_Full_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PicSingleSidedHingedDoor_Full.MouseDown
        OverheadMouseDown(sender, e, Overhead.OverheadStorageUnits.SingleSidedHingedDoor_FullHingedDoor, OL:=cStorage.OpenBoxLocation.NA)
    End Sub

    Private Sub picSingleSidedSlidingDoor_SlidingLeft_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles picSingleSidedSlidingDoor_SlidingLeft.MouseDown
        OverheadMouseDown(sender, e, Overhead.OverheadStorageUnits.SingleSidedSlidingDoor, OL:=cStorage.OpenBoxLocation.NA)
    End Sub

    Private Sub picSingleSidedSlidingDoor_SlidingRight_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles picSingleSidedSlidingDoor_SlidingRight.MouseDown
        OverheadMouseDown(sender, e, Overhead.OverheadStorageUnits.SingleSidedSlidingDoor, OL:=cStorage.OpenBoxLocation.NA, DL:=cStorage.SlidingDoorProud.Right)
    End Sub

    Private Sub picSingleSidedDoubleDoor_SlidingLeft_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles picSingleSidedDoubleDoor_SlidingLeft.MouseDown
        OverheadMouseDown(sender, e, Overhead.OverheadStorageUnits.SingleSidedSlidingDoor_DoubleSlidingDoor, OL:=cStorage.OpenBoxLocation.NA)
    End Sub

    Private Sub picSingleSidedDoubleDoor_SlidingRight_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles picSingleSidedDoubleDoor_SlidingRight.MouseDown
        OverheadMouseDown(sender, e, Overhead.OverheadStorageUnits.SingleSidedSlidingDoor_DoubleSlidingDoor, OL:=cStorage.OpenBoxLocation.NA, DL:=cStorage.SlidingDoorProud.Right)
    End Sub

    Private Sub picDualSideSlidingDoor_SlidingLeft_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles picDualSideSlidingDoor_SlidingLeft.MouseDown
        OverheadMouseDown(sender, e, Overhead.OverheadStorageUnits.DualSidedSlidingDoors, OL:=cStorage.OpenBoxLocation.NA)
    End Sub

    Private Sub picDualSideSlidingDoor_SlidingRight_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles picDualSideSlidingDoor_SlidingLeftRight.MouseDown
        OverheadMouseDown(sender, e, Overhead.OverheadStorageUnits.DualSidedSlidingDoors, OL:=cStorage.OpenBoxLocation.NA, DL:=cStorage.SlidingDoorProud.Right)
    End Sub

    Private Sub picSingleSidedOpen_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles picSingleSidedOpen.MouseDown
        OverheadMouseDown(sender, e, Overhead.OverheadStorageUnits.SingleSidedOpen)
    End Sub

    Private Sub picDualSideOpen_Right_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles picDualSideOpen_Right.MouseDown
        OverheadMouseDown(sender, e, Overhead.OverheadStorageUnits.DualSidedOpen, OL:=cStorage.OpenBoxLocation.Right)
    End Sub

    Private Sub picDualSideOpen_Left_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles picDualSideOpen_Left.MouseDown
        OverheadMouseDown(sender, e, Overhead.OverheadStorageUnits.DualSidedOpen, OL:=cStorage.OpenBoxLocation.Left)
    End Sub

    ''' <summary>
    ''' Delegates the new storage-top text to StorageTopChanged, then refreshes the grid so it shows
    ''' the result.
    ''' </summary>
    Private Sub mnuCboChangeStorageTop_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCboChangeStorageTop.TextChanged
        StorageTopChanged(mnuCboChangeStorageTop.Text.Trim)
        PropertyGrid.Refresh()
    End Sub

    ''' <summary>
    ''' Maps the chosen back material onto the current base. "No Back" also hides the base's back
    ''' part-number label and option picture. The part-number label is rebuilt and moved only when a
    ''' back remains, and any text outside the four cases only refreshes.
    ''' </summary>
    Private Sub mnuCboChangeBack_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCboChangeBack.TextChanged
        If currentBaseIndex < 0 Then Exit Sub
        With cBase(currentBaseIndex)
            Select Case mnuCboChangeBack.Text
                Case "Wood"
                    .FinishedBack = cStorage.MaterialOption.Wood
                    .HasFinishedBack = True
                Case "Laminate"
                    .FinishedBack = cStorage.MaterialOption.Laminate
                    .HasFinishedBack = True
                Case "Steel"
                    .FinishedBack = cStorage.MaterialOption.Steel
                    .HasFinishedBack = True
                Case "No Back"
                    .HasFinishedBack = False
                    lblBackPartnumber(currentBaseIndex).Visible = False
                    picOptionBaseBack(currentBaseIndex).Visible = False
            End Select
            If .HasFinishedBack Then
                SetBackPartnumberLbl(currentBaseIndex)
                SetBackPartnumberLblLocation(currentBaseIndex)
            End If
            .Refresh()
        End With
        PropertyGrid.Refresh()
        Status_Text_Icon("Back has been changed.", Nothing)
    End Sub

    Private Sub mnuCboChangeBack_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles mnuCboChangeBack.KeyPress
        ' Swallowing every key makes the combo selection-only, so only listed values reach the
        ' TextChanged handler.
        e.Handled = True
    End Sub

    Private Sub mnuBaseCboChangeBaseType_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBaseCboChangeBaseType.TextChanged
        ' The old type is captured before conversion so the accessory-shelf reset below runs only
        ' when the type really changes.
        Dim oldtype As cStorage.BaseUnitConfiguration = cBase(currentBaseIndex).BaseUnitConfigurationType
        With cBase(currentBaseIndex)
            .BaseUnitConfigurationType = ConvertBaseUnitType_str_TP(mnuBaseCboChangeBaseType.Text.Trim, currentBaseIndex)
            ' The triple sliding-door type forces the sliding position to Center.
            If mnuBaseCboChangeBaseType.Text = Sliding_Door_Triple Then
                .Sliding = cStorage.SlidingDoorProud.Center
            End If
            .Partnumber = BaseUnitPartNumber(currentBaseIndex)
            lblBasePartNumber(currentBaseIndex).Text = .Partnumber
            ' After a type change, both accessory shelves are cleared and their labels hidden.
            If oldtype <> cBase(currentBaseIndex).BaseUnitConfigurationType Then
                .AccessoryShelf1 = 0
                .AccessoryShelf2 = 0
                .AccessoryShelfPartNumber1 = ""
                .AccessoryShelfPartNumber2 = ""
                lblAccessoryShelf2Partnumber(currentBaseIndex).Visible = False
                lblAccessoryShelf1Partnumber(currentBaseIndex).Visible = False
            End If
            .Refresh()
        End With
        ' Runs after the base refresh so the attachment check sees the new configuration.
        CheckBaseUnitAttachment(False)
        PropertyGrid.Refresh()
        Status_Text_Icon("The Base Unit's configuration type has been changed.", Nothing)
    End Sub

    ''' <summary>
    ''' Flips the current base's orientation. For single sliding doors it swaps Left and Right and
    ''' leaves any other value alone. For double sliding doors it keeps Center and otherwise
    ''' toggles, with any non-Left value becoming Left. For other configurations only double-width
    ''' units toggle their open location.
    ''' </summary>
    Private Sub mnuBaseUnitOrientation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuBaseUnitOrientation.Click
        With cBase(currentBaseIndex)
            If .BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Single_SlidingDoor Then
                If .Sliding = cStorage.SlidingDoorProud.Left Then
                    .Sliding = cStorage.SlidingDoorProud.Right
                ElseIf .Sliding = cStorage.SlidingDoorProud.Right Then
                    .Sliding = cStorage.SlidingDoorProud.Left
                End If
            ElseIf .BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Double_SlidingDoor Then
                If .Sliding <> cStorage.SlidingDoorProud.Center Then
                    If .Sliding = cStorage.SlidingDoorProud.Left Then
                        .Sliding = cStorage.SlidingDoorProud.Right
                    Else
                        .Sliding = cStorage.SlidingDoorProud.Left
                    End If
                End If
            Else
                If .WidthType = cStorage.StorageWidthType.SW_Double Then
                    If .OpenLocation = cStorage.OpenBoxLocation.Left Then
                        .OpenLocation = cStorage.OpenBoxLocation.Right
                    Else
                        .OpenLocation = cStorage.OpenBoxLocation.Left
                    End If
                End If
            End If
            ' The part number is recomputed after the change and copied into the label.
            .Partnumber = BaseUnitPartNumber(currentBaseIndex)
            lblBasePartNumber(currentBaseIndex).Text = .Partnumber
            .Refresh()
        End With
        PropertyGrid.Refresh()
        Status_Text_Icon("The Base Unit's orientation has been changed.", Nothing)
    End Sub

    ''' <summary>
    ''' Returns the entry of base Bs's StanchionKitsIndex at the position equal to its stanchion-kit
    ''' count.
    ''' </summary>
    Private Function TopStanchion(ByVal Bs As Integer) As Integer
        With cBase(Bs)
            Dim c As Integer = .baseStanchionKitsCount 'number of stanchion kits
            Dim s As Integer = .StanchionKitsIndex(c) 'get last index of stanchion kits
            Return s
        End With
    End Function

#End Region

End Class
