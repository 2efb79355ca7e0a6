' Handles flipping the builder between its front and back views, changing case materials, shelf
' hover and click behaviour, and resizing a case when the top reference option is chosen. The flip
' buttons call Flip. Flip writes lblSide's text, and that label's TextChanged handler sets
' PatternSide. Flip then lays every case out again through FlipCase, moves leg materials and
' triangle brushes, and finally re-layers the drawers or shelves. ChangeMaterial writes the
' material into whichever part the mouse is on and copies the right leg into
' RightLegMaterialSaved, which Flip restores when going back to the front. Shared form fields
' carry all state: _FileCase (slots 0–9), _Shelf (0–39), _Drawer (0–19), PatternSide, NewDepth,
' CaseCount, CurrentCaseIndex and LastCaseRight.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When the top reference option becomes checked, shrinks the current case's width or height to
    ''' a fixed value if it is out of range for the pattern type, then calls FinishFixError.
    ''' Unchecking the option does nothing.
    ''' </summary>
    Private Sub optReferenceTop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles optReferenceTop.Click
        Dim height_i As Integer
        Dim width_i As Integer
        Dim CaseHeightString As String
        Dim CaseWidthString As String

        ' Fix case width before change to top reference
        If optReferenceTop.Checked = True Then
            ' For file enclosures, a case whose height is CH_30 or CH_42 only has its width
            ' checked. A case whose width is CW_48, CW_60 or CW_72 only has its height checked.
            ' Any other case is reset in both dimensions.
            If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                If _FileCase(CurrentCaseIndex).CaseHeight = clsPatterns.CaseHeights.CH_30 Or _FileCase(CurrentCaseIndex).CaseHeight = clsPatterns.CaseHeights.CH_42 Then
                    width_i = _FileCase(CurrentCaseIndex).CaseWidth
                    ' width_i holds the numeric value of the CaseWidth enum, so the limit is
                    ' tested against that value. For example, a CH_30 case whose width value is
                    ' 180 gets ChangeCaseWidth("72"), while a width value of 144 or less is left
                    ' alone.
                    If width_i > 144 Then
                        CaseWidthString = "72"
                        ChangeCaseWidth(CaseWidthString)
                    End If
                ElseIf _FileCase(CurrentCaseIndex).CaseWidth = clsPatterns.CaseWidths.CW_48 Or _FileCase(CurrentCaseIndex).CaseWidth = clsPatterns.CaseWidths.CW_60 Or _FileCase(CurrentCaseIndex).CaseWidth = clsPatterns.CaseWidths.CW_72 Then
                    ' Same test as the width check, applied to the numeric value of CaseHeight. A
                    ' value over 85 is replaced by passing the string "42.5" to ChangeCaseHeight.
                    height_i = _FileCase(CurrentCaseIndex).CaseHeight
                    If height_i > 85 Then
                        CaseHeightString = "42.5"
                        ChangeCaseHeight(CaseHeightString)
                    End If
                Else
                    ' Reached when neither the height nor the width is in the accepted lists. Both
                    ' dimensions are set whatever their current values are.
                    CaseHeightString = "42.5"
                    CaseWidthString = "72"
                    ChangeCaseHeight(CaseHeightString)
                    ChangeCaseWidth(CaseWidthString)
                End If
            ElseIf PatternType = clsPatterns.PatternTypes.Workwall Then
                If (_FileCase(CurrentCaseIndex).CaseHeight = clsPatterns.CaseHeights.CH_44) Then
                    width_i = _FileCase(CurrentCaseIndex).CaseWidth
                    If width_i > 144 Then
                        CaseWidthString = "72"
                        ChangeCaseWidth(CaseWidthString)
                    End If
                ElseIf (_FileCase(CurrentCaseIndex).CaseWidth = clsPatterns.CaseWidths.CW_48 Or _FileCase(CurrentCaseIndex).CaseWidth = clsPatterns.CaseWidths.CW_60 Or _FileCase(CurrentCaseIndex).CaseWidth = clsPatterns.CaseWidths.CW_72) Then
                    height_i = _FileCase(CurrentCaseIndex).CaseHeight
                    If height_i > 89 Then
                        CaseHeightString = "44.5"
                        ChangeCaseHeight(CaseHeightString)
                    End If
                Else
                    CaseHeightString = "44.5"
                    CaseWidthString = "72"
                    ChangeCaseHeight(CaseHeightString)
                    ChangeCaseWidth(CaseWidthString)
                End If
            End If
            ' FinishFixError runs whenever the option is checked, even when no size had to change
            ' or the pattern type matched neither branch.
            FinishFixError()

        End If

    End Sub

    ''' <summary>
    ''' Marking every key press as handled drops typed characters, so when this is wired to the
    ''' combo box its value can only be picked from the list.
    ''' </summary>
    Private Sub cobReferenceHeight_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.Handled = True
    End Sub

    Private Sub CtlShelves_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CtlShelves1.MouseDown, CtlShelves2.MouseDown, CtlShelves3.MouseDown, CtlShelves4.MouseDown, CtlShelves5.MouseDown, CtlShelves6.MouseDown, CtlShelves7.MouseDown, CtlShelves8.MouseDown, CtlShelves9.MouseDown, CtlShelves10.MouseDown, CtlShelves11.MouseDown, CtlShelves12.MouseDown, CtlShelves13.MouseDown, CtlShelves14.MouseDown, CtlShelves15.MouseDown, CtlShelves16.MouseDown, CtlShelves17.MouseDown, CtlShelves18.MouseDown, CtlShelves19.MouseDown, CtlShelves20.MouseDown, CtlShelves21.MouseDown, CtlShelves22.MouseDown, CtlShelves23.MouseDown, CtlShelves24.MouseDown, CtlShelves25.MouseDown, CtlShelves26.MouseDown, CtlShelves27.MouseDown, CtlShelves28.MouseDown, CtlShelves29.MouseDown, CtlShelves30.MouseDown, CtlShelves31.MouseDown, CtlShelves32.MouseDown, CtlShelves33.MouseDown, CtlShelves34.MouseDown, CtlShelves35.MouseDown, CtlShelves36.MouseDown, CtlShelves37.MouseDown, CtlShelves38.MouseDown, CtlShelves39.MouseDown, CtlShelves0.MouseDown

        ' The index comes from the control's name. Characters from position 10 on are the number
        ' after the "CtlShelves" prefix, so CtlShelves23 gives 23. A control named outside this
        ' pattern would make CInt fail.
        CurrentShelfIndex = CInt(CType(sender, ctlShelves).Name.Substring(10))
        ' BaseCaseIndex can be negative for a shelf not attached to a case. The left-click path
        ' below checks for that before indexing _FileCase.
        CurrentCaseIndex = _Shelf(CurrentShelfIndex).BaseCaseIndex

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' A right click attaches the shelf context menu. On the back side (PatternSide 2),
            ' copying a shelf is disabled at depth DP_22 and enabled otherwise. On side 1 the item
            ' keeps whatever Enabled state it last had.
            _Shelf(CurrentShelfIndex).ContextMenuStrip = ContextMenuShelves
            If PatternSide = 2 Then
                If NewDepth = clsPatterns.Depth.DP_22 Then
                    mnuPopupCopyShelf.Enabled = False
                Else
                    mnuPopupCopyShelf.Enabled = True
                End If
            End If
        Else
            If CurrentCaseIndex >= 0 Then
                ' Any other button selects the shelf's base case for editing.
                SelectCaseToModify(_FileCase(CurrentCaseIndex))
            End If
        End If

    End Sub

    Private Sub CtlShelves_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CtlShelves1.MouseLeave, CtlShelves2.MouseLeave, CtlShelves3.MouseLeave, CtlShelves4.MouseLeave, CtlShelves5.MouseLeave, CtlShelves6.MouseLeave, CtlShelves7.MouseLeave, CtlShelves8.MouseLeave, CtlShelves9.MouseLeave, CtlShelves10.MouseLeave, CtlShelves11.MouseLeave, CtlShelves12.MouseLeave, CtlShelves13.MouseLeave, CtlShelves14.MouseLeave, CtlShelves15.MouseLeave, CtlShelves16.MouseLeave, CtlShelves17.MouseLeave, CtlShelves18.MouseLeave, CtlShelves19.MouseLeave, CtlShelves20.MouseLeave, CtlShelves21.MouseLeave, CtlShelves22.MouseLeave, CtlShelves23.MouseLeave, CtlShelves24.MouseLeave, CtlShelves25.MouseLeave, CtlShelves26.MouseLeave, CtlShelves27.MouseLeave, CtlShelves28.MouseLeave, CtlShelves29.MouseLeave, CtlShelves30.MouseLeave, CtlShelves31.MouseLeave, CtlShelves32.MouseLeave, CtlShelves33.MouseLeave, CtlShelves34.MouseLeave, CtlShelves35.MouseLeave, CtlShelves36.MouseLeave, CtlShelves37.MouseLeave, CtlShelves38.MouseLeave, CtlShelves39.MouseLeave, CtlShelves0.MouseLeave
        ' Clears the hint that MouseMove puts in the status bar.
        StatusHelptext.Text = ""
    End Sub

    ''' <summary>
    ''' Builds the part-number tooltip for the hovered shelf and updates the status hint. The
    ''' tooltip is set on every move, even when empty, so a shelf that is not placed, or a disabled
    ''' ViewPartnumber, clears any earlier text.
    ''' </summary>
    Private Sub CtlShelves_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CtlShelves1.MouseMove, CtlShelves2.MouseMove, CtlShelves3.MouseMove, CtlShelves4.MouseMove, CtlShelves5.MouseMove, CtlShelves6.MouseMove, CtlShelves7.MouseMove, CtlShelves8.MouseMove, CtlShelves9.MouseMove, CtlShelves10.MouseMove, CtlShelves11.MouseMove, CtlShelves12.MouseMove, CtlShelves13.MouseMove, CtlShelves14.MouseMove, CtlShelves15.MouseMove, CtlShelves16.MouseMove, CtlShelves17.MouseMove, CtlShelves18.MouseMove, CtlShelves19.MouseMove, CtlShelves20.MouseMove, CtlShelves21.MouseMove, CtlShelves22.MouseMove, CtlShelves23.MouseMove, CtlShelves24.MouseMove, CtlShelves25.MouseMove, CtlShelves26.MouseMove, CtlShelves27.MouseMove, CtlShelves28.MouseMove, CtlShelves29.MouseMove, CtlShelves30.MouseMove, CtlShelves31.MouseMove, CtlShelves32.MouseMove, CtlShelves33.MouseMove, CtlShelves34.MouseMove, CtlShelves35.MouseMove, CtlShelves36.MouseMove, CtlShelves37.MouseMove, CtlShelves38.MouseMove, CtlShelves39.MouseMove, CtlShelves0.MouseMove
        Dim SCODE As String = ""

        If ViewPartnumber Then
            ' CurrentShelfIndex is only updated here when part numbers are shown. Otherwise it
            ' keeps the value from the last click.
            CurrentShelfIndex = CInt(CType(sender, ctlShelves).Name.Substring(10))
            With _Shelf(CurrentShelfIndex)
                'if the shelf is not place then do not show partnumber
                If (.Placed = True) And (.BaseCaseIndex >= 0) Then
                    ' A suspended shelf's number depends on the style string stored on its base
                    ' case for the shelf's side. Side 1 reads SuspendedShelfStyle_side1, and any
                    ' other side value reads side2.
                    If .ShelfType = ctlShelves.ShelfTypes.suspended_shelf Then
                        ' change partnumber to b or t
                        If .Side = 1 Then
                            ' Only the "_24_24_16" style tells shelves apart. A level-1 shelf of
                            ' height SH_24 passes atTop True, which makes
                            ' ShowPartnumber_suspendedShelves use the "J" code instead of "G".
                            If _FileCase(.BaseCaseIndex).SuspendedShelfStyle_side1 = "_24_24_16" Then
                                If .Level = 1 And .ShelfHeight = ctlShelves.ShelfHeights.SH_24 Then
                                    SCODE = ShowPartnumber_suspendedShelves(.BaseCaseIndex, CurrentShelfIndex,
                                                                            _FileCase(.BaseCaseIndex).SuspendedShelfStyle_side1, True)
                                Else
                                    SCODE = ShowPartnumber_suspendedShelves(.BaseCaseIndex, CurrentShelfIndex,
                                                                            _FileCase(.BaseCaseIndex).SuspendedShelfStyle_side1)
                                End If
                            Else
                                SCODE = ShowPartnumber_suspendedShelves(.BaseCaseIndex, CurrentShelfIndex,
                                                                        _FileCase(.BaseCaseIndex).SuspendedShelfStyle_side1)
                            End If

                        Else
                            ' Mirror of the side 1 branch, using the side 2 style string.
                            If _FileCase(.BaseCaseIndex).SuspendedShelfStyle_side2 = "_24_24_16" Then
                                If .Level = 1 And .ShelfHeight = ctlShelves.ShelfHeights.SH_24 Then
                                    SCODE = ShowPartnumber_suspendedShelves(.BaseCaseIndex, CurrentShelfIndex,
                                                                            _FileCase(.BaseCaseIndex).SuspendedShelfStyle_side2, True)
                                Else
                                    SCODE = ShowPartnumber_suspendedShelves(.BaseCaseIndex, CurrentShelfIndex,
                                                                            _FileCase(.BaseCaseIndex).SuspendedShelfStyle_side2)
                                End If
                            Else
                                SCODE = ShowPartnumber_suspendedShelves(.BaseCaseIndex, CurrentShelfIndex,
                                                                        _FileCase(.BaseCaseIndex).SuspendedShelfStyle_side2)
                            End If
                        End If
                    Else
                        ' Shelves that are not suspended get their number from
                        ' FindPartNumber_Shelf_FC, regardless of side.
                        SCODE = FindPartNumber_Shelf_FC((CurrentShelfIndex))
                    End If

                    ' Backer and sliding-door numbers are appended with ", " separators. A shelf
                    ' with both therefore shows three comma-separated codes, in the order shelf,
                    ' backer, door.
                    If .ShelfBacker <> ctlShelves.ShelfBackers.None Then
                        SCODE = SCODE & ", " & FindPartnumber_SuspendedBacker(CurrentShelfIndex) ' backer partnumber
                    End If

                    If .ShelfDoor <> ctlShelves.ShelfDoorOptions.None Then
                        SCODE = SCODE & ", " & FindPartnumber_SlidingDoors(CurrentShelfIndex)

                    End If
                End If
            End With
        Else
            SCODE = ""
        End If

        ToolTip.SetToolTip(sender, SCODE)
        ' Any mouse move over a shelf resets Ctrl_OK_Place. While Ctrl_Down is set, the status
        ' shows a red button with no text instead of the right-click hint.
        Ctrl_OK_Place = False
        If Ctrl_Down Then
            StatusHelptext.Text = ""
            StatusHelptext.Image = My.Resources.Button_Red
        Else
            StatusHelptext.Text = "Right click for shelf options."
            StatusHelptext.Image = My.Resources.Button_Default
        End If

    End Sub
    ''' <summary>
    ''' Maps a suspended-shelf style string to a count argument and a letter code for
    ''' FindParnumber_SuspendedShelves. For example, "_8_16_16" becomes ("3", "D") and "_24" becomes
    ''' ("1", "J"). atTop only matters for "_24_24_16". An unrecognised style returns an empty
    ''' string, so the tooltip shows nothing for that shelf.
    ''' </summary>
    Private Function ShowPartnumber_suspendedShelves(ByVal BaseI As Short, ByVal ShelfI As Short, ByVal Style As String, Optional ByVal atTop As Boolean = False) As String
        Dim S As String
        Select Case Style
            Case "_16"
                S = FindParnumber_SuspendedShelves(BaseI, ShelfI, "1", "G")
            Case "_24"
                S = FindParnumber_SuspendedShelves(BaseI, ShelfI, "1", "J")
            Case "_8_16"
                S = FindParnumber_SuspendedShelves(BaseI, ShelfI, "2", "D")
            Case "_16_16"
                S = FindParnumber_SuspendedShelves(BaseI, ShelfI, "2", "G")
            Case "_24_16"
                S = FindParnumber_SuspendedShelves(BaseI, ShelfI, "2", "J")
            Case "_8_16_16"
                S = FindParnumber_SuspendedShelves(BaseI, ShelfI, "3", "D")
            Case "_16_16_16"
                S = FindParnumber_SuspendedShelves(BaseI, ShelfI, "3", "G")
            Case "_24_16_16"
                S = FindParnumber_SuspendedShelves(BaseI, ShelfI, "3", "J")
            Case "_24_24"
                S = FindParnumber_SuspendedShelves(BaseI, ShelfI, "1", "J")
            Case "_24_24_16"
                ' "_24_24_16" is the one style whose code depends on the shelf's position. The top
                ' shelf gets "J" and the others get "G", both with count "1".
                If atTop Then
                    S = FindParnumber_SuspendedShelves(BaseI, ShelfI, "1", "J")
                Else
                    S = FindParnumber_SuspendedShelves(BaseI, ShelfI, "1", "G")
                End If
            Case "_24_24_24"
                S = FindParnumber_SuspendedShelves(BaseI, ShelfI, "1", "J")
            Case Else
                S = ""
        End Select
        Return S

    End Function

    ''' <summary>
    ''' Lays one case out again for the opposite view. With more than one case, it places the case
    ''' at LastCaseRight, swaps full and return case roles, and advances LastCaseRight to the case's
    ''' new right edge so the next call places the following case directly beside it. Its labels,
    ''' error display and power images are refreshed in every visible case.
    ''' </summary>
    Private Sub FlipCase(ByVal caseI As Integer)
        Dim legM As clsPatterns.Material
        legM = clsPatterns.Material.Veneer
        With _FileCase(caseI)
            ' Hidden (unused) case slots are skipped, so they neither move nor advance
            ' LastCaseRight.
            If Not (.Visible) Then
            Else
                If (CaseCount > 1) Then
                    .Left = LastCaseRight

                    legM = .LeftLegMaterial
                    ' A return case marked as last becomes a full case that is not last. A full
                    ' case becomes a return case marked last. A return case not marked last is
                    ' left as it is.
                    If .Type = ctlFileCase.CaseTypes.ReturnCase Then
                        If .IsLastCase Then
                            .Type = ctlFileCase.CaseTypes.FullCase
                            .IsLastCase = False
                        End If
                    Else
                        If .Type = ctlFileCase.CaseTypes.FullCase Then
                            .Type = ctlFileCase.CaseTypes.ReturnCase
                            .IsLastCase = True
                        End If
                    End If
                    LastCaseRight = .Right
                    .Invalidate()
                End If ' count>1
                ' The size and group labels are positioned from the case's new bounds, so they
                ' must be set after .Left has moved.
                SizeLabel(caseI).Location =
                    CaseSizeLocation(_FileCase(caseI), SizeLabel(caseI), PowerLabel(caseI), verticalLabel(caseI))

                GroupId(caseI).Location = GroupIDLocation(_FileCase(caseI), GroupId(caseI))

                DisplayError(caseI)
                ' Case 0 gets SetVerticalPowerImage with True before the False call that every
                ' case receives.
                If (caseI = 0) Then
                    SetVerticalPowerImage(caseI, True)
                End If
                SetVerticalPowerImage(caseI, False)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Only at depth DP_42 are the 20 drawer slots re-layered. Drawers on the displayed side come
    ''' to the front and flipped ones go behind. At other depths, z-order is left unchanged.
    ''' </summary>
    Private Sub BringDrawerToFront()
        Dim A As Integer
        If NewDepth = clsPatterns.Depth.DP_42 Then
            For A = 0 To 19
                If _Drawer(A).Placed Then
                    If Not _Drawer(A).Fliped Then
                        _Drawer(A).BringToFront()
                    Else
                        _Drawer(A).SendToBack()
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Snaps each placed drawer back onto its base case and marks it flipped when its side differs
    ''' from PatternSide. Cases are visited in index order 0–9 and drawers in slots 0–19.
    ''' </summary>
    Private Sub FlipDrawer()
        Dim A As Integer
        Dim I As Integer
        If DrawerCount > 0 Then
            For A = 0 To 9
                If _FileCase(A).Placed Then
                    For I = 0 To 19
                        ' Drawers whose BaseCaseIndex is not a placed case are never visited, so
                        ' they keep their position and flipped state.
                        If _Drawer(I).Placed AndAlso _Drawer(I).BaseCaseIndex = A Then
                            SnapDrawerIntoLocation(_Drawer(I), _Drawer(I).BaseCaseIndex)
                            If _Drawer(I).Side <> PatternSide Then
                                _Drawer(I).Fliped = True
                            Else
                                _Drawer(I).Fliped = False
                            End If
                        End If

                    Next
                End If
            Next
        End If
        ' Runs even when DrawerCount is 0. BringDrawerToFront only touches placed drawers, so in
        ' that case it changes nothing.
        BringDrawerToFront()
    End Sub
    ''' <summary>
    ''' Returns True on the first other placed shelf on the same base case that has the same Top and
    ''' ShelfHeight but the opposite Side. In other words, it finds a shelf mirrored on the other
    ''' face of the case. shIndex itself is excluded from the scan.
    ''' </summary>
    Private Function IsShelvesMatchOnBothside(ByVal shIndex As Integer, ByVal bsIndex As Integer) As Boolean
        Dim I As Integer
        For I = 0 To 39
            If I <> shIndex Then
                If _Shelf(I).Placed And _Shelf(I).BaseCaseIndex = bsIndex Then
                    If _Shelf(I).Top = _Shelf(shIndex).Top Then
                        If _Shelf(I).Side <> _Shelf(shIndex).Side Then
                            If _Shelf(I).ShelfHeight = _Shelf(shIndex).ShelfHeight Then
                                Return True
                            End If
                        End If
                    End If
                End If
            End If
        Next
        Return False

    End Function
    ''' <summary>
    ''' Puts every placed shelf back on its case's left edge and sets its z-order and flipped state
    ''' for the side now shown. The order depends on PatternSide, whether the shelf is suspended,
    ''' NewDepth and whether the case has a workwall backer.
    ''' </summary>
    Private Sub FlipSheves()
        Dim A As Integer
        Dim I As Integer
        If ShelfCount > 0 Then
            For A = 0 To 9
                If _FileCase(A).Placed Then
                    For I = 0 To 39
                        If _Shelf(I).BaseCaseIndex = A And _Shelf(I).Placed Then
                            If _FileCase(A).Type = ctlFileCase.CaseTypes.FullCase Then
                                ' Shelves on a full case are offset from the case's left edge by
                                ' NewDepth plus 7. Shelves on a return case sit exactly at the
                                ' case's left edge.
                                _Shelf(I).Left = _FileCase(A).Left + NewDepth + 6 + 1
                            Else
                                _Shelf(I).Left = _FileCase(A).Left
                            End If
                            ' On the back view, a suspended shelf at DP_22 goes behind the case
                            ' when there is a backer. Without a backer, a side 1 suspended shelf
                            ' at other depths goes behind only if a matching shelf exists on the
                            ' other side.
                            If PatternSide = 2 Then
                                If _Shelf(I).ShelfType = ctlShelves.ShelfTypes.suspended_shelf Then
                                    If NewDepth = clsPatterns.Depth.DP_22 Then
                                        If Not (_FileCase(A).WWBacker = clsWorkwall.WorkwallBackers.None) Then
                                            _Shelf(I).SendToBack()
                                        Else
                                            _Shelf(I).BringToFront()
                                        End If
                                    Else
                                        If Not (_FileCase(A).WWBacker = clsWorkwall.WorkwallBackers.None) Then
                                            If _Shelf(I).Side = PatternSide Then
                                                _Shelf(I).BringToFront()
                                            Else
                                                _Shelf(I).SendToBack()
                                            End If
                                        Else
                                            If _Shelf(I).Side = 1 Then
                                                If IsShelvesMatchOnBothside(I, _Shelf(I).BaseCaseIndex) Then
                                                    _Shelf(I).SendToBack()
                                                Else
                                                    _Shelf(I).BringToFront()
                                                End If
                                            Else
                                                _Shelf(I).BringToFront()
                                            End If
                                        End If
                                    End If
                                Else
                                    If _Shelf(I).Side <> PatternSide Then
                                        _Shelf(I).SendToBack()
                                    Else
                                        _Shelf(I).BringToFront()
                                    End If
                                End If
                            Else
                                ' On the front view with a backer, every shelf comes forward at
                                ' DP_22. At other depths, only shelves on the displayed side come
                                ' forward. Without a backer, side 2 shelves go back unless they
                                ' are suspended with no mirrored partner.
                                If Not (_FileCase(A).WWBacker = clsWorkwall.WorkwallBackers.None) Then
                                    If NewDepth = clsPatterns.Depth.DP_22 Then
                                        _Shelf(I).BringToFront()
                                    Else
                                        If _Shelf(I).Side = PatternSide Then
                                            _Shelf(I).BringToFront()
                                        Else
                                            _Shelf(I).SendToBack()
                                        End If
                                    End If
                                Else
                                    If _Shelf(I).Side = 2 Then
                                        If _Shelf(I).ShelfType = ctlShelves.ShelfTypes.suspended_shelf Then
                                            If IsShelvesMatchOnBothside(I, _Shelf(I).BaseCaseIndex) Then
                                                _Shelf(I).SendToBack()
                                            Else
                                                _Shelf(I).BringToFront()
                                            End If
                                        Else
                                            _Shelf(I).SendToBack()
                                        End If
                                    Else

                                        _Shelf(I).BringToFront()
                                    End If
                                End If
                            End If
                            ' This block runs last, so it overrides the z-order chosen above.
                            ' Shelves on the displayed side always end up in front, and at DP_42
                            ' all other shelves end up behind. The earlier branches only decide
                            ' the final order for off-side shelves at other depths.
                            If _Shelf(I).Side <> PatternSide Then
                                _Shelf(I).Fliped = True
                                If NewDepth = clsPatterns.Depth.DP_42 Then
                                    _Shelf(I).SendToBack()
                                End If
                            Else
                                _Shelf(I).Fliped = False
                                _Shelf(I).BringToFront()
                            End If
                            ' Refresh repaints at once, so the new Fliped state is drawn
                            ' immediately.
                            _Shelf(I).Refresh()

                        End If
                    Next
                End If

            Next
        End If
    End Sub
    ''' <summary>
    ''' Switches the builder to the other side. The order of steps matters: the label text is set
    ''' first, which updates PatternSide through lblSide_TextChanged. Then every case is laid out
    ''' again by FlipCase, then leg materials and triangle brushes are moved, and finally drawers or
    ''' shelves are re-layered against the new PatternSide.
    ''' </summary>
    Private Sub Flip()
        Dim A As Integer
        Dim lastCase As Integer
        Dim currentCase As Integer
        Dim intI As Integer
        lastCase = CaseCount - 1

        ' With no cases there is nothing to lay out. The label and PatternSide are left unchanged.
        If CaseCount <= 0 Then
            Return
        End If
        ' update the panel
        If CaseCount > 1 Then
            ' The layout starts at the left edge of the first visible full case. If none is found,
            ' LastCaseRight keeps its previous value.
            For A = 0 To lastCase
                If _FileCase(A).Visible Then
                    If _FileCase(A).Type = ctlFileCase.CaseTypes.FullCase Then
                        LastCaseRight = _FileCase(A).Left
                        Exit For
                    End If
                End If
            Next
            ' update the case itself
            If PatternSide = 1 Then
                ' Setting "BACK" fires lblSide_TextChanged, which changes PatternSide to 2 before
                ' FlipCase and FlipSheves run.
                lblSide.Text = "BACK"
                ' Cases are visited from 9 down to 0, so they are placed left to right in reverse
                ' index order, giving a mirrored row. The descending order also means that case
                ' currentCase-1 has not yet been changed when its brush and right leg are copied
                ' below.
                For currentCase = 9 To 0 Step -1
                    FlipCase(currentCase)
                    If currentCase > 0 Then
                        ' Each case takes the triangle brush and right leg material of the case
                        ' with the next lower index, as they were before the flip. A full case
                        ' also moves its own right leg material to its left leg.
                        _FileCase(currentCase).TriangleBrush = _FileCase(currentCase - 1).TriangleBrush
                        If _FileCase(currentCase).Type = ctlFileCase.CaseTypes.FullCase Then
                            _FileCase(currentCase).LeftLegMaterial = _FileCase(currentCase).RightLegMaterial
                        End If
                        _FileCase(currentCase).RightLegMaterial = _FileCase(currentCase - 1).RightLegMaterial
                        _FileCase(currentCase).Invalidate()
                    ElseIf currentCase = 0 Then
                        ' Case 0 has no lower neighbour, so its right leg takes its own left leg
                        ' material instead.
                        _FileCase(currentCase).RightLegMaterial = _FileCase(currentCase).LeftLegMaterial
                    End If

                Next

                ' In the back view, case i's triangle shows the top surface of case i-1: Laminate
                ' gives Gainsboro and anything else gives Sienna. This is the reverse of the
                ' front-view rule below.
                For intI = 0 To 9
                    With _FileCase(intI)
                        If .Placed Then
                            If CaseCount > 1 Then
                                If intI > 0 Then
                                    If _FileCase(intI - 1).TopSurfaceMaterial = clsPatterns.Material.Laminate Then
                                        .TriangleBrush = Brushes.Gainsboro
                                    Else
                                        .TriangleBrush = Brushes.Sienna
                                    End If
                                    .Invalidate()
                                End If
                            End If

                        End If
                    End With
                Next

            Else
                ' Setting "FRONT" changes PatternSide to 1 through lblSide_TextChanged. The cases
                ' are then laid out again in index order.
                lblSide.Text = "FRONT"
                For currentCase = 0 To 9
                    FlipCase(currentCase)
                Next
                For intI = 0 To 9
                    With _FileCase(intI)
                        If .Placed Then
                            If CaseCount > 1 Then
                                ' Right leg materials changed for the back view are restored from
                                ' RightLegMaterialSaved, which ChangeMaterial keeps in step with
                                ' each edit.
                                _FileCase(intI).RightLegMaterial = _FileCase(intI).RightLegMaterialSaved

                                If intI > 0 Then
                                    ' In the front view, case i's top surface decides the triangle
                                    ' brush of case i-1. This matches how ChangeMaterial colours
                                    ' the previous case when a top surface changes.
                                    If .TopSurfaceMaterial = clsPatterns.Material.Laminate Then
                                        _FileCase(intI - 1).TriangleBrush = Brushes.Gainsboro
                                    Else
                                        _FileCase(intI - 1).TriangleBrush = Brushes.Sienna
                                    End If
                                    _FileCase(intI - 1).Invalidate()
                                End If
                            End If
                        End If
                    End With
                Next
            End If

        Else
            ' With a single case, the case is hidden and shown again before FlipCase. FlipCase
            ' then skips repositioning and only refreshes labels, errors and power images.
            _FileCase(0).Visible = False
            _FileCase(0).Visible = True
            If PatternSide = 1 Then
                lblSide.Text = "BACK"
            Else
                lblSide.Text = "FRONT"
            End If
            FlipCase(0)
        End If


        ' PatternSide has already been switched at this point. Only the pattern type decides
        ' whether drawers (file enclosure) or shelves (any other type) are re-layered.
        If PatternSide = 1 Then
            If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                FlipDrawer()
            Else
                FlipSheves()
            End If

        Else
            If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                FlipDrawer()
            Else
                FlipSheves()
            End If

        End If


    End Sub

    ''' <summary>
    ''' The back button flips only when the front is currently shown (PatternSide 1), so clicking it
    ''' again while on the back does nothing but keep it checked. The resize handle is hidden before
    ''' the cases move.
    ''' </summary>
    Private Sub tbFlipBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tbFlipBack.Click
        If tbFlipBack.Checked = True Then
            tbFlipFront.Checked = False
            If PatternSide = 1 Then
                HideResizeHandle()
                Flip()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of tbFlipBack_Click. It flips only when the back (PatternSide 2) is currently shown.
    ''' </summary>
    Private Sub tbFlipFront_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tbFlipFront.Click
        If tbFlipFront.Checked = True Then
            tbFlipBack.Checked = False
            If PatternSide = 2 Then
                HideResizeHandle()
                Flip()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moving over the side label closes the configuration dialog. The dock panel, the room labels
    ''' and the light pictures below do the same.
    ''' </summary>
    Private Sub lblSide_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblSide.MouseMove
        HideConfigurationDialog()
    End Sub

    ''' <summary>
    ''' The label text is what sets PatternSide. "FRONT" in any letter case gives 1, and any other
    ''' text gives 2. TextChanged fires only when the text actually changes.
    ''' </summary>
    Private Sub lblSide_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lblSide.TextChanged
        If UCase(lblSide.Text) = "FRONT" Then
            PatternSide = 1
        Else
            PatternSide = 2
        End If
    End Sub

    Private Sub Light_Click(ByVal sender As Object, ByVal e As EventArgs) Handles picLight0.Click, picLight9.Click, picLight8.Click, picLight7.Click, picLight6.Click, picLight5.Click, picLight4.Click, picLight3.Click, picLight2.Click, picLight1.Click
        HideConfigurationDialog()
    End Sub

    Private Sub pnlDockWindow_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlDockWindow.MouseMove
        HideConfigurationDialog()
    End Sub

    Private Sub lblRoomTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblRoomTop.MouseMove
        HideConfigurationDialog()
    End Sub

    Private Sub lblRoomBottom_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblRoomBottom.MouseMove
        HideConfigurationDialog()
    End Sub

    Private Sub lblRoomLeft_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblRoomLeft.MouseMove
        HideConfigurationDialog()
    End Sub

    Private Sub lblRoomRight_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblRoomRight.MouseMove
        HideConfigurationDialog()
    End Sub

    ''' <summary>
    ''' Applies a material to whichever part of the current case the mouse is on: the top surface,
    ''' the right leg or the left leg, checked in that order. The material is copied to linked parts
    ''' according to HorizontalType. CurrentCaseIndex must be a valid case index.
    ''' </summary>
    Private Sub ChangeMaterial(ByVal material As clsPatterns.Material)
        Dim currentMaterial As Brush

        currentMaterial = Brushes.Sienna
        ' Veneer maps to a Sienna brush and any other material to Gainsboro, the same mapping Flip
        ' uses for triangle brushes.
        If material = clsPatterns.Material.Veneer Then
            currentMaterial = Brushes.Sienna
        Else
            currentMaterial = Brushes.Gainsboro
        End If

        If mouseOnTopSurface Then
            If CurrentCaseIndex > 0 Then
                ' The triangle brush of the previous case shows this case's top surface. Case 0
                ' has no previous case, so only its own material changes.
                _FileCase(CurrentCaseIndex - 1).TriangleBrush = currentMaterial
                _FileCase(CurrentCaseIndex - 1).Refresh()
            End If
            _FileCase(CurrentCaseIndex).TopSurfaceMaterial = material
            ' Reference returns tie the top to the leg on their named side. Portals tie the top to
            ' the right leg only for the last case, where CurrentCaseIndex equals CaseCount - 1.
            If _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.ReferenceReturn_L Then
                _FileCase(CurrentCaseIndex).LeftLegMaterial = material
            ElseIf _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.ReferenceReturn_R Then
                _FileCase(CurrentCaseIndex).RightLegMaterial = material
            ElseIf _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Portals Then

                If CurrentCaseIndex = CaseCount - 1 Then
                    _FileCase(CurrentCaseIndex).RightLegMaterial = material
                End If
            End If
            ' A lone shell case takes the material on both legs as well as the top.
            If CaseCount = 1 And _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Shell Then
                _FileCase(CurrentCaseIndex).RightLegMaterial = material
                _FileCase(CurrentCaseIndex).LeftLegMaterial = material
            End If
            _FileCase(CurrentCaseIndex).Refresh()
        ElseIf mouseOnRightLeg Then

            ' A return case keeps both legs the same. The reference-return and last-portal rules
            ' copy the leg material back to the top surface and to the previous case's triangle.
            _FileCase(CurrentCaseIndex).RightLegMaterial = material
            If _FileCase(CurrentCaseIndex).Type = ctlFileCase.CaseTypes.ReturnCase Then
                _FileCase(CurrentCaseIndex).LeftLegMaterial = material
            End If
            If _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.ReferenceReturn_L _
            Or _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.ReferenceReturn_R Then
                If CurrentCaseIndex > 0 Then
                    _FileCase(CurrentCaseIndex - 1).TriangleBrush = currentMaterial
                    _FileCase(CurrentCaseIndex - 1).Refresh()
                End If
                _FileCase(CurrentCaseIndex).TopSurfaceMaterial = material
            ElseIf _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Portals Then
                If CurrentCaseIndex = CaseCount - 1 Then
                    If CurrentCaseIndex > 0 Then
                        _FileCase(CurrentCaseIndex - 1).TriangleBrush = currentMaterial
                        _FileCase(CurrentCaseIndex - 1).Refresh()
                    End If
                    _FileCase(CurrentCaseIndex).TopSurfaceMaterial = material
                End If
            End If
            _FileCase(CurrentCaseIndex).Refresh()
            ' Shelves on the case are repainted so that they show the new right leg material.
            RefreshShelves()
        ElseIf mouseOnLeftLeg Then
            ' The left leg path updates the top surface under the same rules but never changes the
            ' previous case's triangle brush.
            _FileCase(CurrentCaseIndex).LeftLegMaterial = material
            If _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.ReferenceReturn_L Then
                _FileCase(CurrentCaseIndex).TopSurfaceMaterial = material
            ElseIf _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.ReferenceReturn_R Then
                _FileCase(CurrentCaseIndex).TopSurfaceMaterial = material
            ElseIf _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Portals Then

                If CurrentCaseIndex = CaseCount - 1 Then
                    _FileCase(CurrentCaseIndex).TopSurfaceMaterial = material
                End If
            End If
            _FileCase(CurrentCaseIndex).Refresh()
        End If
        ' Runs on every call, even when no mouse flag was set. This keeps the saved right leg
        ' equal to the current one, which is the value Flip restores when returning to the front.
        _FileCase(CurrentCaseIndex).RightLegMaterialSaved = _FileCase(CurrentCaseIndex).RightLegMaterial
        ConfigurationChanged()
    End Sub

    Private Sub mnuChangeMaterialVeneer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuChangeMaterialVeneer.Click
        ChangeMaterial(clsPatterns.Material.Veneer)
    End Sub

    Private Sub mnuChangeMaterialLaminate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuChangeMaterialLaminate.Click
        ChangeMaterial(clsPatterns.Material.Laminate)
    End Sub


    ''' <summary>
    ''' Repaints the placed shelves on the current case. This only happens for workwall patterns,
    ''' and only when that case reports ShelfPlaced.
    ''' </summary>
    Private Sub RefreshShelves()
        Dim I As Integer
        If PatternType = clsPatterns.PatternTypes.Workwall Then
            If _FileCase(CurrentCaseIndex).ShelfPlaced Then
                For I = 0 To 39
                    With _Shelf(I)
                        If ((.Placed) _
                        AndAlso (.BaseCaseIndex = CurrentCaseIndex)) Then
                            .Refresh()
                        End If
                    End With
                Next
            End If
        End If

    End Sub

End Class
