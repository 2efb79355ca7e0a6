' Handles mouse and keyboard input on the builder form's ten file cases and their group labels.
' This covers inline group-name editing, hover tooltips with part numbers, case selection and
' context menus, and Ctrl-click pasting of a stored drawer or shelf. The handlers pass nothing to
' each other directly; they share form state instead: CurrentCaseIndex names the case under the
' pointer, storedIndex (-1 when nothing is stored) names the copied item, and Ctrl_Down and
' Ctrl_OK_Place together gate a paste. A paste needs this order: FileCase_MouseMove finds a backer
' zone, reserves a free drawer or shelf slot and sets Ctrl_OK_Place; FileCase_KeyDown sets
' Ctrl_Down; then a left click in FileCase_MouseDown calls PasteDrawer or PasteShelf. Any key
' release or mouse release clears both flags again.
Option Explicit On

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region "Group"
    ''' <summary>
    ''' Clicking any of the ten group labels opens the inline editor over that case's group label.
    ''' The label index comes from the label name after its first ten characters, so a label named
    ''' lblGroupID7 gives 7. The loop only checks that some visible case has that group label index;
    ''' when one does, CurrentCaseIndex becomes the label index. When none does, CurrentCaseIndex
    ''' keeps whatever the last hover or click left in it, and that case is selected and edited
    ''' instead.
    ''' </summary>
    Private Sub lblGroupID_Click(sender As Object, e As EventArgs) Handles lblGroupID0.Click, lblGroupID1.Click, _
       lblGroupID2.Click, lblGroupID3.Click, lblGroupID4.Click, lblGroupID5.Click, lblGroupID6.Click, lblGroupID8.Click, _
       lblGroupID9.Click, lblGroupID7.Click
        Dim lblCount As Integer
        Dim casecount As Integer
        Call HideConfigurationDialog()
        lblCount = CInt(DirectCast(sender, Label).Name.Substring(10))
        For casecount = 0 To 9
            If _FileCase(casecount).Visible Then
                If _FileCase(casecount).GroupLabelIndex = lblCount Then
                    CurrentCaseIndex = lblCount
                    Exit For
                End If
            End If
        Next casecount
        Call SelectCaseToModify(_FileCase(CurrentCaseIndex))

        ' The textbox is moved onto the GroupId label of the chosen case and focused, so
        ' txtGroupID_KeyUp then decides whether the typed name is kept or dropped.
        With txtGroupID
            .Location = GroupId(CurrentCaseIndex).Location
            .Visible = True
            .BringToFront()
            .Focus()
        End With

    End Sub
    Private Sub txtGroupID_KeyDown(sender As Object, e As KeyEventArgs) Handles txtGroupID.KeyDown

        'If Either Esc or Enter key is pressed then hides the tooltip

        If e.KeyCode = Keys.Return Or e.KeyCode = Keys.Escape Then
            ' The ToolTip object is shared by the whole form, so besides switching it off, its
            ' title and icon are cleared so the next tooltip shown elsewhere does not carry the
            ' "Type the Group ID" heading.
            With ToolTip
                .Active = False
                .ToolTipTitle = ""
                .ToolTipIcon = ToolTipIcon.None
            End With
        End If

    End Sub
    Private Sub txtGroupID_MouseMove(sender As Object, e As MouseEventArgs) Handles txtGroupID.MouseMove

        ' Each mouse move over the editor reactivates the shared ToolTip and restores the Info
        ' title and icon that txtGroupID_KeyDown cleared.
        With ToolTip
            .Active = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Type the Group ID"
            .SetToolTip(DirectCast(sender, Control), "Press Enter key to accept;" & Chr(13) & "Press Esc key to cancel.")
        End With

    End Sub
    Private Sub txtGroupID_KeyUp(sender As Object, e As KeyEventArgs) Handles txtGroupID.KeyUp

        'If key up is Esc key then hides the textbox, other hand if enter key changes the name of the label.

        If e.KeyCode = Keys.Return Then
            ' An empty entry is ignored: the label and the case's GroupName keep the old name, but
            ' the editor still closes. A non-empty entry updates both the label and the case, and
            ' is reported through ConfigurationChanged.
            If txtGroupID.Text <> "" Then
                GroupId(CurrentCaseIndex).Text = txtGroupID.Text
                _FileCase(CurrentCaseIndex).GroupName = txtGroupID.Text
                ConfigurationChanged()
            End If
            txtGroupID.Visible = False

        ElseIf e.KeyCode = Keys.Escape Then
            txtGroupID.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Paints all ten group labels black, then the one at SelectedIndex blue. The default of -1
    ''' leaves none highlighted, which is how SelectCaseToModify clears the highlight.
    ''' </summary>
    Private Sub SetGroupLabelForeColor(Optional SelectedIndex As Integer = -1)
        Dim Count As Integer
        For Count = 0 To 9
            GroupId(Count).ForeColor = Color.Black
        Next Count
        If SelectedIndex >= 0 Then GroupId(SelectedIndex).ForeColor = Color.Blue
    End Sub
    ''' <summary>
    ''' Same scheme as SetGroupLabelForeColor, applied to the ten size labels.
    ''' </summary>
    Private Sub SetSizeLabelForecolor(Optional SelectedIndex As Integer = -1)
        Dim Count As Integer
        For Count = 0 To 9
            SizeLabel(Count).ForeColor = Color.Black
        Next Count
        If SelectedIndex >= 0 Then SizeLabel(SelectedIndex).ForeColor = Color.Blue
    End Sub

#End Region

    ''' <summary>
    ''' Sets sender's tooltip to a part number chosen by flag priority: VT first (with VT_L choosing
    ''' between the two vertical lookups), then HR, then BK. With no flag set, or when
    ''' ViewPartnumber is off, the tooltip is emptied. The lookups take CurrentCaseIndex, not
    ''' sender, so callers must set CurrentCaseIndex first, as FileCase_MouseMove does. For example,
    ''' the call (case, False, True, False, True) shows FindPartnumber_Vertical(CurrentCaseIndex,
    ''' True), and any HR or BK value is ignored.
    ''' </summary>
    Private Sub ViewItemPartNumber(ByVal sender As Object, Optional HR As Boolean = False, Optional VT As Boolean = False,
                                  Optional BK As Boolean = False, Optional VT_L As Boolean = False)

        If ViewPartnumber Then
            If VT Then
                If VT_L Then
                    ToolTip.SetToolTip(DirectCast(sender, Control), FindPartnumber_Vertical(CurrentCaseIndex, True))
                Else
                    ToolTip.SetToolTip(DirectCast(sender, Control), FindPartnumber_Vertical(CurrentCaseIndex, False))
                End If
            Else
                If HR Then
                    ToolTip.SetToolTip(DirectCast(sender, Control), FindPartnumber_HorizontalType(CurrentCaseIndex))
                Else
                    If BK Then
                        ToolTip.SetToolTip(DirectCast(sender, Control), FindPartnumber_Backer(CurrentCaseIndex))
                    Else
                        ToolTip.SetToolTip(DirectCast(sender, Control), "")
                    End If
                End If
            End If
        Else
            ToolTip.SetToolTip(DirectCast(sender, Control), "")
        End If

    End Sub
    ''' <summary>
    ''' Ctrl_Down is true only while the last key pressed on a case was Ctrl itself. Pressing any
    ''' other key, even with Ctrl still held, clears it and blocks a paste in FileCase_MouseDown.
    ''' These events reach only the focused case, which is why FileCase_MouseMove focuses the case
    ''' when a paste is being prepared.
    ''' </summary>
    Private Sub FileCase_KeyDown(ByVal sender As System.Object, e As System.Windows.Forms.KeyEventArgs) _
        Handles FileCase0.KeyDown, FileCase1.KeyDown, FileCase2.KeyDown, FileCase3.KeyDown, FileCase4.KeyDown, _
                FileCase5.KeyDown, FileCase6.KeyDown, FileCase7.KeyDown, FileCase8.KeyDown, FileCase9.KeyDown

        If e.KeyCode = Keys.ControlKey Then
            Ctrl_Down = True
        Else
            Ctrl_Down = False
        End If

    End Sub
    ''' <summary>
    ''' Releasing any key ends paste mode by clearing both flags. Escape also sets storedIndex to
    ''' -1, which every paste check reads as nothing stored, so the copied drawer or shelf is
    ''' forgotten.
    ''' </summary>
    Private Sub FileCase_KeyUp(ByVal sender As System.Object, e As System.Windows.Forms.KeyEventArgs) _
        Handles FileCase0.KeyUp, FileCase1.KeyUp, FileCase2.KeyUp, FileCase3.KeyUp, FileCase4.KeyUp, FileCase5.KeyUp, _
                FileCase6.KeyUp, FileCase7.KeyUp, FileCase8.KeyUp, FileCase9.KeyUp

        Ctrl_Down = False
        Ctrl_OK_Place = False
        If e.KeyCode = Keys.Escape Then storedIndex = -1

    End Sub
    Private Sub FileCase_MouseLeave(ByVal sender As System.Object, e As System.EventArgs) _
        Handles FileCase0.MouseLeave, FileCase1.MouseLeave, FileCase2.MouseLeave, FileCase3.MouseLeave, _
                FileCase4.MouseLeave, FileCase5.MouseLeave, FileCase6.MouseLeave, FileCase7.MouseLeave, FileCase8.MouseLeave, _
                FileCase9.MouseLeave

        ' The case the mouse left gets its cursor back.
        CType(sender, ctlFileCase).Cursor = Cursors.Default
        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Runs on every pointer move over a case. It hit-tests the pointer against zones of the case
    ''' to pick which part number the tooltip shows and to set the mouseOnTopSurface, mouseOnLeftLeg
    ''' and mouseOnRightLeg flags. It then decides whether a stored drawer or shelf could be pasted
    ''' here, and sets the cursor and status text to match. It also reserves the free drawer or
    ''' shelf slot that FileCase_MouseDown pastes into, so a click pastes only what the last move
    ''' prepared.
    ''' </summary>
    Private Sub FileCase_MouseMove(ByVal sender As System.Object, e As System.Windows.Forms.MouseEventArgs) _
       Handles FileCase0.MouseMove, FileCase1.MouseMove, FileCase2.MouseMove, FileCase3.MouseMove, FileCase4.MouseMove, _
                FileCase5.MouseMove, FileCase6.MouseMove, FileCase7.MouseMove, FileCase8.MouseMove, FileCase9.MouseMove

        Dim cabinetDepth As Integer
        Dim cabinetHeight As Integer
        Dim casewidth As Integer
        Dim caseheight As Integer
        Dim ShelfPaste As Boolean
        ' All three hover flags are cleared first; each zone below sets at most one of them, so
        ' zones that set none leave all three false.
        Me.Ok_Insert_Case = False
        Me.mouseOnTopSurface = False
        Me.mouseOnLeftLeg = False
        Me.mouseOnRightLeg = False
        ' The case index comes from the control name after its first eight characters, so
        ' FileCase3 gives 3. ViewItemPartNumber and a following click both use this index.
        CurrentCaseIndex = CInt(DirectCast(sender, ctlFileCase).Name.Substring(8))
        ' Both the top band height and the leg width depend on depth: DP_22 uses the _22
        ' constants, and every other depth uses the _42 ones.
        If NewDepth = clsPatterns.Depth.DP_22 Then
            cabinetHeight = CASE_TOP_22
            cabinetDepth = CASE_DEPTH_22
        Else
            cabinetHeight = CASE_TOP_42
            cabinetDepth = CASE_DEPTH_42
        End If
        caseheight = _FileCase(CurrentCaseIndex).Height
        casewidth = _FileCase(CurrentCaseIndex).Width
        ' Zones exist only on pattern side 1. On any other side the final else just clears the
        ' tooltip and leaves ShelfPaste false, so no paste can be prepared there.
        If PatternSide = 1 Then
            If _FileCase(CurrentCaseIndex).Type = ctlFileCase.CaseTypes.FullCase Then
                If _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Shell Then
                    ' Middle band: x from cabinetDepth + 7 to casewidth - cabinetDepth - 6. Within
                    ' it, the top cabinetHeight + 6 pixels are the top surface. Below that, down
                    ' to 32 pixels above caseheight - cabinetHeight, is the backer, where a stored
                    ' item makes ShelfPaste true. The rest shows no part number. For example, with
                    ' caseheight 300 the backer spans y from cabinetHeight + 7 to just under 268 -
                    ' cabinetHeight.
                    If e.X > cabinetDepth + 6 And e.X <= (casewidth - cabinetDepth - 6) Then
                        'mouse pointer located on the looking top
                        If e.Y > 0 And e.Y <= cabinetHeight + 6 Then
                            Call ViewItemPartNumber(_FileCase(CurrentCaseIndex), True)
                            Me.mouseOnTopSurface = True
                        ElseIf e.Y > cabinetHeight + 6 And e.Y < (caseheight - cabinetHeight - 32.0) Then
                            Call ViewItemPartNumber(_FileCase(CurrentCaseIndex), BK:=True)
                            If storedIndex >= 0 Then ShelfPaste = True
                        Else
                            Call ViewItemPartNumber(_FileCase(CurrentCaseIndex))
                        End If
                    ElseIf e.X > 0 And e.X < cabinetDepth + 6 Then
                        'mouse pointer located on left side leg
                        If e.Y > 0 And e.Y <= caseheight - cabinetHeight Then
                            ' For a Shell case the leg bands count as top surface: from y 1 to
                            ' caseheight - cabinetHeight they show the horizontal part number and
                            ' set mouseOnTopSurface.
                            Call ViewItemPartNumber(_FileCase(CurrentCaseIndex), True)
                            Me.mouseOnTopSurface = True
                        Else
                            Call ViewItemPartNumber(_FileCase(CurrentCaseIndex))
                        End If
                    ElseIf e.X >= casewidth - 6 - cabinetDepth And e.X <= casewidth Then
                        'mouse pointer locate on right side leg
                        If e.Y > 0 And e.Y <= caseheight - cabinetHeight Then
                            Call ViewItemPartNumber(_FileCase(CurrentCaseIndex), True)
                            Me.mouseOnTopSurface = True
                        Else
                            Call ViewItemPartNumber(_FileCase(CurrentCaseIndex))
                        End If
                    Else
                        ' A pointer at exactly x = cabinetDepth + 6 fits neither the left nor the
                        ' middle band, so unless the right band reaches that far it ends here with
                        ' an empty tooltip.
                        Call ViewItemPartNumber(_FileCase(CurrentCaseIndex))
                    End If
                ElseIf _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Horizontal Then
                    ' Horizontal cases use the same middle band as Shell cases, but each leg band
                    ' shows a vertical part number instead of the top surface one.
                    If e.X > cabinetDepth + 6 And e.X <= (casewidth - cabinetDepth - 6) Then
                        'mouse pointer located on the looking top
                        If e.Y > 0 And e.Y <= cabinetHeight + 6 Then
                            'mouse is hovered on looking top then show partnumber horizontal
                            Call ViewItemPartNumber(_FileCase(CurrentCaseIndex), True)
                            ' and then set the flag as true
                            Me.mouseOnTopSurface = True
                        ElseIf e.Y > cabinetHeight + 6 And e.Y < (caseheight - cabinetHeight - 32.0) Then
                            'mouse pointer is located top of the file drawer well then
                            'Show partnumber of the backer
                            Call ViewItemPartNumber(_FileCase(CurrentCaseIndex), BK:=True)
                            If storedIndex >= 0 Then ShelfPaste = True
                        Else
                            Call ViewItemPartNumber(_FileCase(CurrentCaseIndex))
                        End If
                    ElseIf e.X > 0 And e.X < cabinetDepth + 6 Then
                        'mouse pointer located on left side leg
                        If e.Y < caseheight - cabinetHeight And e.Y > 0 Then
                            'mouse pointer is located on the left side leg then shows the partnumber
                            Call ViewItemPartNumber(_FileCase(CurrentCaseIndex), False, True, False, True)
                            'and then set the flag as true
                            Me.mouseOnLeftLeg = True
                        Else
                            Call ViewItemPartNumber(_FileCase(CurrentCaseIndex))
                        End If
                    ElseIf e.X >= (casewidth - 6 - cabinetDepth) And e.X <= casewidth Then
                        'mouse pointer located on right side leg then shows the partnumber
                        If e.Y > 0 And e.Y <= caseheight - cabinetHeight Then
                            ' The right band shows the vertical part number with VT_L False, but
                            ' the flag follows the case's VerticalType: a VT_Left case marks the
                            ' left leg even though the pointer is on the right band.
                            Call ViewItemPartNumber(_FileCase(CurrentCaseIndex), False, True)
                            'and then set the flag as true
                            If _FileCase(CurrentCaseIndex).VerticalType = clsPatterns.VerticalTypes.VT_Left Then
                                Me.mouseOnLeftLeg = True
                            Else
                                Me.mouseOnRightLeg = True
                            End If
                        Else
                            Call ViewItemPartNumber(_FileCase(CurrentCaseIndex))
                        End If
                    Else
                        Call ViewItemPartNumber(_FileCase(CurrentCaseIndex))
                    End If
                ElseIf _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.ReferenceReturn_L Then
                    'mouse pointer located on the looking top
                    If e.X > cabinetDepth + 6 And e.X <= (casewidth - cabinetDepth - 6) Then
                        ' ReferenceReturn_L full cases have no backer zone, so below the top band
                        ' the middle shows no part number and no shelf paste can start.
                        If e.Y > 0 And e.Y <= cabinetHeight + 6 Then
                            Call ViewItemPartNumber(_FileCase(CurrentCaseIndex), True)
                            Me.mouseOnTopSurface = True
                        Else
                            Call ViewItemPartNumber(_FileCase(CurrentCaseIndex))
                        End If
                        'mouse pointer located on left side leg
                    ElseIf e.X > 0 And e.X < cabinetDepth + 6 Then
                        ' The left band counts as top surface almost to the bottom, down to
                        ' caseheight - 6 rather than caseheight - cabinetHeight. Outside that
                        ' range the tooltip is not touched, so it keeps the text from the previous
                        ' move.
                        If e.Y > 0 And e.Y <= caseheight - 6 Then
                            Call ViewItemPartNumber(_FileCase(CurrentCaseIndex), True)
                            Me.mouseOnTopSurface = True
                        End If
                        'mouse pointer located on right side leg
                    ElseIf e.X >= (casewidth - 6 - cabinetDepth) And e.X <= casewidth Then
                        ' Same right-band rule as for Horizontal cases, again with no else, so a
                        ' pointer below the band keeps the previous tooltip.
                        If e.Y > 0 And e.Y <= caseheight - cabinetHeight Then
                            Call ViewItemPartNumber(_FileCase(CurrentCaseIndex), False, True)
                            If _FileCase(CurrentCaseIndex).VerticalType = clsPatterns.VerticalTypes.VT_Left Then
                                Me.mouseOnLeftLeg = True
                            Else
                                Me.mouseOnRightLeg = True
                            End If
                        End If
                    Else
                        Call ViewItemPartNumber(_FileCase(CurrentCaseIndex))
                    End If
                Else
                    ' Full cases with any other horizontal type have no zones and show no part
                    ' number.
                    Call ViewItemPartNumber(_FileCase(CurrentCaseIndex))
                End If
            ElseIf _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.ReferenceReturn_R Then
                'mouse pointer located on the looking top
                If e.X > 0 And e.X <= casewidth - cabinetDepth - 6 Then
                    ' A ReferenceReturn_R case that is not a FullCase has no left leg: its top
                    ' band runs from x 1 to casewidth - cabinetDepth - 6. Here y equal to
                    ' cabinetHeight + 6 is excluded, unlike in the other top bands.
                    If e.Y > 0 And e.Y < cabinetHeight + 6 Then
                        Call ViewItemPartNumber(_FileCase(CurrentCaseIndex), True)
                        Me.mouseOnTopSurface = True
                    Else
                        Call ViewItemPartNumber(_FileCase(CurrentCaseIndex))
                    End If
                    'mouse pointer located on right side leg
                ElseIf e.X > casewidth - cabinetDepth - 6 And e.X <= casewidth - 6 Then
                    ' The right band stops 6 pixels short of the edge and counts as top surface.
                    ' Past casewidth - 6 neither band matches, and the tooltip keeps its last
                    ' text.
                    If e.Y > 0 And e.Y < caseheight - cabinetHeight Then
                        Call ViewItemPartNumber(_FileCase(CurrentCaseIndex), True)
                        Me.mouseOnTopSurface = True
                    Else
                        Call ViewItemPartNumber(_FileCase(CurrentCaseIndex))
                    End If
                End If
            ElseIf e.X > 0 And e.X <= casewidth - cabinetDepth - 6 Then
                'mouse pointer located on the looking top
                If e.Y > 0 And e.Y <= cabinetHeight + 6 Then
                    ' Any other non-full case: the area left of the right band holds top and
                    ' backer zones like the middle band of a full case, with no left leg band.
                    Call ViewItemPartNumber(_FileCase(CurrentCaseIndex), True)
                    Me.mouseOnTopSurface = True
                ElseIf e.Y > cabinetHeight + 6 And e.Y < (caseheight - cabinetHeight - 32.0) Then
                    'mouse pointer is located top of the file drawer well then
                    'Show partnumber of the backer
                    Call ViewItemPartNumber(_FileCase(CurrentCaseIndex), BK:=True)
                    If storedIndex >= 0 Then ShelfPaste = True
                Else
                    Call ViewItemPartNumber(_FileCase(CurrentCaseIndex))
                End If
            ElseIf e.X >= casewidth - 6 - cabinetDepth And e.X <= casewidth Then
                'mouse pointer is located on the right leg of the file END
                If e.Y >= 0 And e.Y <= (caseheight - cabinetHeight - 32.0) Then
                    ' The right leg of such a case starts at y 0 and reaches down to 32 pixels
                    ' above caseheight - cabinetHeight, the same lower limit as the backer.
                    Call ViewItemPartNumber(_FileCase(CurrentCaseIndex), False, True)
                    'and then set the flag as true
                    If _FileCase(CurrentCaseIndex).VerticalType = clsPatterns.VerticalTypes.VT_Left Then
                        Me.mouseOnLeftLeg = True
                    Else
                        Me.mouseOnRightLeg = True
                    End If
                Else
                    Call ViewItemPartNumber(_FileCase(CurrentCaseIndex))
                End If
            Else
                Call ViewItemPartNumber(_FileCase(CurrentCaseIndex))
            End If
        Else
            Call ViewItemPartNumber(_FileCase(CurrentCaseIndex))
        End If
        ' Only a backer-zone hover with something stored gets here. Focusing the case lets its
        ' KeyDown handler see the Ctrl key that FileCase_MouseDown requires.
        If ShelfPaste And storedIndex >= 0 Then
            'It is cheked if anything is stored for copy/paste
            _FileCase(CurrentCaseIndex).Focus()
            ' FileEnclosure patterns paste drawers, and every other pattern type pastes shelves.
            ' AvailableDrawer and AvailableShelf return 100 when no free object exists, which
            ' rules out the paste.
            If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                'IF drawer is stored then
                CurrentDrawerIndex = AvailableDrawer()
                'Check whether any drawer object is available
                If CurrentDrawerIndex = 100 Then
                    Ctrl_OK_Place = False
                Else
                    ' The free drawer is bound to this case before CheckOkPlace tests it.
                    ' CurrentDrawerIndex stays set, so PasteDrawer uses the same drawer on click.
                    _Drawer(CurrentDrawerIndex).BaseCaseIndex = CurrentCaseIndex
                    Ctrl_OK_Place = CheckOkPlace(CurrentDrawerIndex, True)
                End If
            Else
                'Shelf is already stored for copy
                CurrentShelfIndex = AvailableShelf()
                'Check whether any shelf object is available and if not available then
                If CurrentShelfIndex = 100 Then
                    Ctrl_OK_Place = False
                Else
                    ' The free shelf takes the stored shelf's type and height and this case as its
                    ' base, so the placement checks test the shape that would be pasted;
                    ' PasteShelf copies the remaining properties later.
                    With _Shelf(CurrentShelfIndex)
                        .ShelfType = _Shelf(storedIndex).ShelfType
                        .ShelfHeight = _Shelf(storedIndex).ShelfHeight
                        .BaseCaseIndex = CurrentCaseIndex
                    End With
                    'If it is Workwall then check 
                    If CopyAllSuspendeShelves Then
                        ' When all suspended shelves are copied together, the target must have no
                        ' suspended rows yet on the current side; a case with
                        ' SuspendedShelfRows_Side1 = 2 on side 1 refuses the paste. Otherwise
                        ' CheckIfOkPlaceShelf gets the pointer's y in the case's parent
                        ' coordinates, e.Y plus the case Top: for example, pointer y 40 over a
                        ' case at Top 100 gives 140.
                        If PatternSide = 1 Then
                            If _FileCase(CurrentCaseIndex).SuspendedShelfRows_Side1 <= 0 Then
                                Ctrl_OK_Place = True
                            Else
                                Ctrl_OK_Place = False
                            End If
                        Else
                            If _FileCase(CurrentCaseIndex).SuspendedShelfRows_Side2 <= 0 Then
                                Ctrl_OK_Place = True
                            Else
                                Ctrl_OK_Place = False
                            End If
                        End If
                    Else
                        'IF it is not over lapled then place the Ok Place flag as 'True' or the Ok_Place flag as 'False'.
                        'Call CheckIfOverLapled and switch the cpy/pst flag as true or false.
                        Ctrl_OK_Place = CheckIfOkPlaceShelf(CurrentShelfIndex, e.Y + _FileCase(CurrentCaseIndex).Top)
                    End If
                End If
            End If
        Else
            Ctrl_OK_Place = False
        End If
        ' When no paste is possible, holding Ctrl shows customCursors(5) with a red status button.
        ' When a paste is possible, Ctrl shows customCursors(7) with a green one. Without Ctrl the
        ' default cursor and button show either way.
        If Ctrl_OK_Place = False Then
            If Ctrl_Down Then
                _FileCase(CurrentCaseIndex).Cursor = cCursors.customCursors(5)
                StatusHelptext.Image = My.Resources.Button_Red
                StatusHelptext.Text = ""
            Else
                _FileCase(CurrentCaseIndex).Cursor = Cursors.Default
                StatusHelptext.Image = My.Resources.Button_Default
                StatusHelptext.Text = "Right click for options."
            End If
        Else
            ' Whenever a paste is possible, the status line and tooltip say so even before Ctrl is
            ' pressed, replacing the part-number tooltip set above.
            StatusHelptext.Text = "Press and Hold Ctrol Key, Click to Paste."
            ToolTip.SetToolTip(DirectCast(sender, Control), "Click to Paste Lateral Files.")
            If Ctrl_Down Then
                _FileCase(CurrentCaseIndex).Cursor = cCursors.customCursors(7)
                StatusHelptext.Image = My.Resources.Button_Green
            Else
                _FileCase(CurrentCaseIndex).Cursor = Cursors.Default
                StatusHelptext.Image = My.Resources.Button_Default
            End If
        End If

    End Sub
    ''' <summary>
    ''' A left click pastes only when the last mouse move found a valid spot and Ctrl is down;
    ''' otherwise it selects the case. Any other button attaches the case context menu and resets
    ''' the resize handles and the width box.
    ''' </summary>
    Private Sub FileCase_MouseDown(ByVal sender As System.Object, e As System.Windows.Forms.MouseEventArgs) _
        Handles FileCase1.MouseDown, FileCase0.MouseDown, FileCase2.MouseDown, FileCase3.MouseDown, FileCase4.MouseDown,
                FileCase5.MouseDown, FileCase6.MouseDown, FileCase7.MouseDown, FileCase8.MouseDown, FileCase9.MouseDown

        Call HideConfigurationDialog()
        ' The index is read again from the sender, so selection and pasting target the clicked
        ' case even if something changed CurrentCaseIndex after the last move.
        CurrentCaseIndex = CInt(DirectCast(sender, ctlFileCase).Name.Substring(8))
        If e.Button = MouseButtons.Left Then
            If Ctrl_OK_Place And Ctrl_Down Then
                If PatternType = clsPatterns.PatternTypes.Workwall Then
                    ' Copying all suspended shelves, or copying an SH_8 shelf, duplicates every
                    ' placed shelf that shares the stored shelf's base case, type and side. Each
                    ' copy goes into a fresh slot at the same Top, so three matching shelves on
                    ' the source case give three new shelves here. Otherwise only the stored shelf
                    ' is pasted, into the slot FileCase_MouseMove reserved.
                    If (CopyAllSuspendeShelves) Or (_Shelf(storedIndex).ShelfHeight = ctlShelves.ShelfHeights.SH_8) Then
                        Dim pasteIndex As Integer
                        For pasteIndex = 0 To 39
                            If _Shelf(pasteIndex).Placed = True AndAlso
                                (_Shelf(pasteIndex).BaseCaseIndex = _Shelf(storedIndex).BaseCaseIndex And
                                _Shelf(pasteIndex).ShelfType = _Shelf(storedIndex).ShelfType And
                                _Shelf(pasteIndex).Side = _Shelf(storedIndex).Side) Then
                                CurrentShelfIndex = AvailableShelf()
                                ' When the shelf pool is exhausted (100), that copy is skipped and
                                ' the loop goes on.
                                If CurrentShelfIndex <> 100 Then
                                    Call PasteShelf(CurrentShelfIndex, pasteIndex, PatternSide)
                                    ' Top is set after PasteShelf, so the copy ends at the source
                                    ' shelf's pixel position instead of the snapped one.
                                    _Shelf(CurrentShelfIndex).Top = _Shelf(pasteIndex).Top
                                End If
                            End If
                        Next pasteIndex
                    Else
                        Call PasteShelf(CurrentShelfIndex, storedIndex, PatternSide)
                    End If
                    ' ConfigurationChanged runs once per click, after all copies. Pattern types
                    ' other than Workwall and FileEnclosure paste nothing and report no change.
                    Call ConfigurationChanged()
                ElseIf PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                    Call PasteDrawer()
                    Call ConfigurationChanged()
                End If
            Else
                Call SelectCaseToModify(sender)
            End If
        Else
            ' Attaching the menu here lets the right-click that follows open it for this case.
            _FileCase(CurrentCaseIndex).ContextMenuStrip = ContextMenuCase
            Call HideResizeHandle()
            cboWidth.Text = "Select Width"
        End If

    End Sub
    Private Sub FileCase_MouseUp(ByVal sender As System.Object, e As System.Windows.Forms.MouseEventArgs) _
        Handles FileCase1.MouseUp, FileCase0.MouseUp, FileCase2.MouseUp, FileCase3.MouseUp, FileCase4.MouseUp,
                FileCase5.MouseUp, FileCase6.MouseUp, FileCase7.MouseUp, FileCase8.MouseUp, FileCase9.MouseUp

        ' Every mouse release ends paste mode. The next paste needs Ctrl_Down set again by
        ' FileCase_KeyDown and Ctrl_OK_Place recomputed by FileCase_MouseMove.
        Ctrl_OK_Place = False
        Ctrl_Down = False
    End Sub

    ''' <summary>
    ''' Clears the blue highlight on all size and group labels, shows resize handles on sender, and
    ''' opens the property window only when ShowPropertyWindow is set.
    ''' </summary>
    Private Sub SelectCaseToModify(ByVal sender As Object)

        SetSizeLabelForecolor()
        SetGroupLabelForeColor()
        ShowResizeHandles(sender)
        If ShowPropertyWindow Then ShowCasePropertyWindow()
    End Sub
    ''' <summary>
    ''' Turns the drawer reserved by FileCase_MouseMove (CurrentDrawerIndex) into a copy of the
    ''' stored drawer on the current case. Its size comes from the case, its pull and front from the
    ''' stored drawer, and the backer from the stored drawer's own case. It relies on storedIndex
    ''' pointing at a drawer and on CurrentDrawerIndex being a free slot.
    ''' </summary>
    Private Sub PasteDrawer()
        With _Drawer(CurrentDrawerIndex)
            .BaseCaseIndex = CurrentCaseIndex
            .Parent = pnlRoom
            .BringToFront()
            .Visible = True
            Call SnapDrawerIntoLocation(_Drawer(CurrentDrawerIndex), .BaseCaseIndex)
            .DrawerWidth = _FileCase(.BaseCaseIndex).CaseWidth
            .DrawerHeight = _FileCase(.BaseCaseIndex).CaseHeight
            .DrawerDepth = _FileCase(.BaseCaseIndex).CaseDepth
            .Placed = True
            .Placeable = clsPatterns.PlaceMent.Default_Place
            .Pull = _Drawer(storedIndex).Pull
            .Front = _Drawer(storedIndex).Front
            _FileCase(.BaseCaseIndex).FEBacker = _FileCase(_Drawer(storedIndex).BaseCaseIndex).FEBacker
            ' The case records the pasted drawer as DrawerIndex1; InsertDrawerIntoBack records the
            ' back drawer as DrawerIndex2.
            _FileCase(.BaseCaseIndex).DrawerPlaced = True
            _FileCase(.BaseCaseIndex).DrawerIndex1 = CurrentDrawerIndex

            DrawerCount += 1
            ' On a 22-depth pattern viewed from side 2, the drawer is flipped and stored as side
            ' 1. Every other combination takes the current side; for example, side 2 at DP_42
            ' gives side 2.
            If PatternSide = 2 And NewDepth = clsPatterns.Depth.DP_22 Then
                .Fliped = True
                .Side = 1
            Else
                .Side = PatternSide
            End If
            ' The part number is looked up only after the size, style and side have been set on
            ' the drawer.
            .Partnumber = FindPartNumber_Drawer(CurrentDrawerIndex)

            ' A 42-depth case gets a second drawer facing the other side.
            If NewDepth = clsPatterns.Depth.DP_42 Then Call InsertDrawerIntoBack(CurrentDrawerIndex)

            CheckHorizontalType()

        End With
    End Sub
    ''' <summary>
    ''' Adds the back drawer of a 42-depth case. A free drawer takes the same base case and size as
    ''' copyIndex and faces the opposite side: side 1 becomes 2, anything else becomes 1. Pull and
    ''' front come from NewPull and NewFront, not from the front drawer. When AvailableDrawer
    ''' returns 100, nothing is added, DrawerCount does not rise, and DrawerIndex2 keeps its old
    ''' value.
    ''' </summary>
    Private Sub InsertDrawerIntoBack(ByVal copyIndex As Integer)

        Dim firstCase As Integer
        Dim backIndex As Integer

        firstCase = _Drawer(copyIndex).BaseCaseIndex
        If NewDepth = clsPatterns.Depth.DP_42 Then
            backIndex = AvailableDrawer()
            If backIndex <> 100 Then
                With _Drawer(backIndex)
                    .BaseCaseIndex = firstCase
                    .Parent = pnlRoom
                    DrawerCount += 1
                    Call SnapDrawerIntoLocation(_Drawer(backIndex), firstCase)
                    If PatternSide = 1 Then .Side = 2 Else .Side = 1
                    .DrawerWidth = _Drawer(copyIndex).DrawerWidth
                    .DrawerHeight = _Drawer(copyIndex).DrawerHeight
                    .DrawerDepth = _Drawer(copyIndex).DrawerDepth
                    .Placed = True
                    .Placeable = clsPatterns.PlaceMent.Default_Place
                    .Pull = NewPull
                    .Front = NewFront
                    .Partnumber = FindPartNumber_Drawer(backIndex)
                    .Visible = True
                    ' SendToBack keeps this back drawer beneath the front drawer, which
                    ' PasteDrawer brought to front.
                    .SendToBack()
                    _FileCase(firstCase).DrawerIndex2 = backIndex
                End With
            End If
        End If

    End Sub
    ''' <summary>
    ''' Fills shelfIndex with a copy of the stored shelf on CurrentCaseIndex and side ptnSide, then
    ''' updates the case's shelf counters. The width comes from the case, not from the stored shelf.
    ''' Level is 0 for floor-supported and credenza-top shelves, and the new row count for suspended
    ''' shelves.
    ''' </summary>
    Private Sub PasteShelf(ByVal shelfIndex As Integer, ByVal storedShelfIndex As Integer, ByVal ptnSide As Integer)

        With _Shelf(shelfIndex)
            .ShelfType = _Shelf(storedShelfIndex).ShelfType
            .ShelfHeight = _Shelf(storedShelfIndex).ShelfHeight
            .BaseCaseIndex = CurrentCaseIndex
            .ShelfOption = _Shelf(storedShelfIndex).ShelfOption
            .WorkSurfaceHeight = _Shelf(storedShelfIndex).WorkSurfaceHeight
            .ShelfWidth = _FileCase(CurrentCaseIndex).CaseWidth
            'Only Workwall
            If CopyAllSuspendeShelves Then
                ' With CopyAllSuspendeShelves the copy keeps the stored shelf's top location;
                ' otherwise FindShelfTopLocation picks one for this case.
                .TopLocation = _Shelf(storedShelfIndex).TopLocation
            Else
                .TopLocation = FindShelfTopLocation(.BaseCaseIndex)
            End If
            ' The pixel position is derived from TopLocation, so TopLocation must already be set
            ' when this runs.
            .Location = SnapShelfIntolocation(shelfIndex, .BaseCaseIndex,
                                              FindShelfTopInPixel(shelfIndex, .BaseCaseIndex, .TopLocation))
            .Side = CShort(ptnSide)
            .BackColor = _Shelf(storedShelfIndex).BackColor
            .ShelfBacker = _Shelf(storedShelfIndex).ShelfBacker
            .ShelfDoor = _Shelf(storedShelfIndex).ShelfDoor
            .DoorSets = _Shelf(storedShelfIndex).DoorSets
            .DoorLock = _Shelf(storedShelfIndex).DoorLock
            .Placed = True
            .Placeable = clsPatterns.PlaceMent.Default_Place
            .Fliped = False
            .Invalidate()
            .BringToFront()
            .Visible = True
            .Parent = pnlRoom
            _FileCase(CurrentCaseIndex).ShelfPlaced = True
            ' ShelfCounts grows by one for every pasted shelf, whatever its type.
            _FileCase(CurrentCaseIndex).ShelfCounts += 1
            _FileCase(CurrentCaseIndex).TopShelf = _FileCase(.BaseCaseIndex).TopShelf
            If .ShelfType = ctlShelves.ShelfTypes.Floor_Supported Or .ShelfType = ctlShelves.ShelfTypes.Credenza_Top Then
                .Partnumber = FindPartNumber_Shelf_FC(shelfIndex)
                .Level = 0
                ' A new credenza top brings the suspended shelves already on this case and side
                ' back in front of it, so they are not hidden beneath it.
                If .ShelfType = ctlShelves.ShelfTypes.Credenza_Top Then
                    Dim shelfIndex_CT As Integer
                    For shelfIndex_CT = 0 To 39
                        If _Shelf(shelfIndex_CT).Placed = True And
                            _Shelf(shelfIndex_CT).BaseCaseIndex = CurrentCaseIndex And
                            _Shelf(shelfIndex_CT).ShelfType = ctlShelves.ShelfTypes.suspended_shelf And
                            _Shelf(shelfIndex_CT).Side = ptnSide Then
                            _Shelf(shelfIndex_CT).BringToFront()
                        End If
                    Next shelfIndex_CT
                End If
            ElseIf .ShelfType = ctlShelves.ShelfTypes.suspended_shelf Then
                ' The side's row count rises by one and becomes the new shelf's Level, so the
                ' first suspended shelf gets Level 1. Its numeric height is added to the side's
                ' height total. On a 22-depth pattern, side 2 rows count under Side2, but their
                ' height goes into SuspendedShelfHeightSide1.
                If ptnSide = 1 Then
                    _FileCase(CurrentCaseIndex).SuspendedShelfRows_Side1 += 1
                    .Level = _FileCase(CurrentCaseIndex).SuspendedShelfRows_Side1
                    _FileCase(CurrentCaseIndex).SuspendedShelfHeightSide1 += CInt(Workwall.ConverteShelfHeightToString(_Shelf(shelfIndex).ShelfHeight))
                Else
                    _FileCase(CurrentCaseIndex).SuspendedShelfRows_Side2 += 1
                    .Level = _FileCase(CurrentCaseIndex).SuspendedShelfRows_Side2
                    If NewDepth = clsPatterns.Depth.DP_22 Then
                        _FileCase(CurrentCaseIndex).SuspendedShelfHeightSide1 += CInt(Workwall.ConverteShelfHeightToString(_Shelf(shelfIndex).ShelfHeight))
                    Else
                        _FileCase(CurrentCaseIndex).SuspendedShelfHeightSide2 += CInt(Workwall.ConverteShelfHeightToString(_Shelf(shelfIndex).ShelfHeight))
                    End If
                End If
                ' The style string gets one "_"-prefixed height text per pasted suspended shelf,
                ' in paste order.
                If .Side = 1 Then
                    _FileCase(CurrentCaseIndex).SuspendedShelfStyle_side1 &= "_" & Workwall.ConverteShelfHeightToString(.ShelfHeight)
                Else
                    _FileCase(CurrentCaseIndex).SuspendedShelfStyle_side2 &= "_" & Workwall.ConverteShelfHeightToString(.ShelfHeight)
                End If
                ' Only the first row sets TopShelf: SH_8 gives D, SH_16 gives G and SH_24 gives J.
                ' Any other height leaves it unchanged.
                If .Level = 1 Then
                    If .ShelfHeight = ctlShelves.ShelfHeights.SH_8 Then
                        _FileCase(CurrentCaseIndex).TopShelf = "D"
                    ElseIf .ShelfHeight = ctlShelves.ShelfHeights.SH_16 Then
                        _FileCase(CurrentCaseIndex).TopShelf = "G"
                    ElseIf .ShelfHeight = ctlShelves.ShelfHeights.SH_24 Then
                        _FileCase(CurrentCaseIndex).TopShelf = "J"
                    End If
                End If
            End If
        End With
        ' CheckHorizontalType runs after every shelf paste, as it does at the end of PasteDrawer.
        Call CheckHorizontalType()
    End Sub

End Class
