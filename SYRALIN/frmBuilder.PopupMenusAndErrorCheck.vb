' Handles the right-click menus for the cases, shelves and lateral-file drawers of the layout, and
' the error checks that run after edits. The handlers change the shared arrays together: _Shelf
' (slots 0–39), _Drawer (slots 0–19) and _FileCase (slots 0–9). They also keep ShelfCount,
' DrawerCount, each case's ShelfCounts and the per-side suspended-shelf rows, heights and styles
' in step. After a removal, most handlers call CheckHorizontalType, which normalizes each placed
' case's horizontal type and then runs SetVerticals and CheckConfigurationError. Dialog results
' come back through shared New* values that are read after ShowDialog returns. The copy items only
' record storedIndex and CopyAllSuspendeShelves.
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region

#Region "Add BackerTo WorkWall"
    ''' <summary>
    ''' Opens the backer dialog for the current case and copies the results back to it. It then
    ''' restacks that case's shelves so the side being viewed is drawn over the backer.
    ''' </summary>
    Private Sub AddBackerToWorkWall()
        ' The case's current backer goes into the shared field before the dialog opens, because
        ' the dialog and the lines below exchange the value only through NewWWBacker.
        NewWWBacker = _FileCase(CurrentCaseIndex).WWBacker

        Dim frm As New frmWorkwallBacker

        ' ShowDialog is modal, so the copy-back below runs only after the dialog closes. A form
        ' shown this way is not disposed on close, so Dispose releases it here. The values are
        ' copied back with no cancel test.
        frm.ShowDialog()
        frm.Dispose()
        Dim I As Integer
        With _FileCase(CurrentCaseIndex)
            .WWBacker = NewWWBacker
            .WWBackerWidth = NewWWBackerWidth
            ' CheckHorizontalType runs before Refresh, so the case repaints with its normalized
            ' horizontal type and verticals.
            CheckHorizontalType()
            .Refresh()
            'arrange display shelf
            If .ShelfPlaced Then
                ' Only placed shelves whose BaseCaseIndex is this case are restacked. On side 1,
                ' shelves of that side come to the front and the rest go behind.
                For I = 0 To 39
                    If _Shelf(I).Placed And _Shelf(I).BaseCaseIndex = CurrentCaseIndex Then
                        If PatternSide = 1 Then
                            If (_Shelf(I).Side = PatternSide) Then
                                _Shelf(I).BringToFront()
                            Else
                                _Shelf(I).SendToBack()
                            End If
                        Else
                            ' Off side 1, only the DP_42 depth brings the viewed side's shelves
                            ' forward. For any other depth, every shelf of the case is sent
                            ' behind. For example, PatternSide 2 at another depth sends all of
                            ' them back.
                            If NewDepth = clsPatterns.Depth.DP_42 Then
                                If (_Shelf(I).Side = PatternSide) Then
                                    _Shelf(I).BringToFront()
                                Else
                                    _Shelf(I).SendToBack()
                                End If
                            Else
                                _Shelf(I).SendToBack()
                            End If
                        End If
                        _Shelf(I).Refresh()
                    End If
                Next
            End If
        End With

    End Sub

    Private Sub mnuPopUpCaseWorkwallBacker_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPopUpCaseWorkwallBacker.Click
        AddBackerToWorkWall()
    End Sub
#End Region

#Region "Shelf Popup Menu"
    ''' <summary>
    ''' Sets which items are enabled from the shelf that was right-clicked, before the menu shows.
    ''' </summary>
    Private Sub ContextMenuShelves_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuShelves.Opening
        If _Shelf(CurrentShelfIndex).ShelfType = ctlShelves.ShelfTypes.suspended_shelf Then
            If PatternSide = 1 Then
                ' Copy All needs at least two suspended rows on the viewed side. With
                ' SuspendedShelfRows_Side1 = 1 it is disabled; with 2 it is enabled. In this
                ' branch, Copy Shelf keeps whatever state it already had.
                If _FileCase(CurrentCaseIndex).SuspendedShelfRows_Side1 > 1 Then
                    mnuPopupCopyAll.Enabled = True
                Else
                    mnuPopupCopyAll.Enabled = False
                End If
            Else
                If _FileCase(CurrentCaseIndex).SuspendedShelfRows_Side2 > 1 Then
                    mnuPopupCopyAll.Enabled = True
                Else
                    mnuPopupCopyAll.Enabled = False
                End If
            End If
            mnuPopupShelvesDeleteAll.Enabled = True
        Else
            ' Non-suspended shelves can be copied only one at a time, and Delete All is offered
            ' only for suspended shelves.
            mnuPopupCopyAll.Enabled = False
            mnuPopupCopyShelf.Enabled = True
            mnuPopupShelvesDeleteAll.Enabled = False
        End If
        ' Match is enabled only for the DP_42 depth, the same depth that AddBackerToWorkWall
        ' treats as showing a second side in front.
        If NewDepth = clsPatterns.Depth.DP_42 Then
            mnuPopupShelvesMatch.Enabled = True
        Else
            mnuPopupShelvesMatch.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds side 2 of the clicked shelf's case as a copy of side 1. The case index is captured
    ''' first because CurrentShelfIndex is reassigned to each new slot during pasting.
    ''' </summary>
    Private Sub mnuPopupShelvesMatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPopupShelvesMatch.Click
        Dim tempBaseCaseIndex As Integer
        Dim I As Integer


        'Remove all Side2 Suspend Shelves
        tempBaseCaseIndex = _Shelf(CurrentShelfIndex).BaseCaseIndex
        ' The first pass removes every placed side-2 shelf of the case, whatever its type. Each
        ' removal lowers both ShelfCount and the case's ShelfCounts, and each one resets the
        ' side-2 suspended totals to empty.
        For I = 0 To 39
            If _Shelf(I).Placed Then
                If _Shelf(I).BaseCaseIndex = tempBaseCaseIndex Then
                    If _Shelf(I).Side = 2 Then 'remove the data from Side2 values
                        ClearShelf(I)
                        ShelfCount = ShelfCount - 1
                        _FileCase(tempBaseCaseIndex).ShelfCounts -= 1
                        _FileCase(tempBaseCaseIndex).SuspendedShelfRows_Side2 = 0
                        _FileCase(tempBaseCaseIndex).SuspendedShelfStyle_side2 = ""
                        _FileCase(tempBaseCaseIndex).SuspendedShelfHeightSide2 = 0
                    End If
                End If
            End If
        Next
        ' The flag is raised before the paste loop, so every PasteShelf call below runs with
        ' CopyAllSuspendeShelves set to True.
        CopyAllSuspendeShelves = True

        'copy Side1 suspended shelf to Side2
        For I = 0 To 39
            If _Shelf(I).Placed Then
                ' Each placed side-1 shelf of the case is pasted into a free slot as side 2 with
                ' the same Top. The new slots have Side 2, so the scan skips them when it reaches
                ' them later.
                If _Shelf(I).BaseCaseIndex = tempBaseCaseIndex And _Shelf(I).Side = 1 Then
                    'paste suspendedshelf
                    CurrentShelfIndex = AvailableShelf()
                    ' A return of 100 from AvailableShelf is taken as no free slot, and that shelf
                    ' is skipped.
                    If CurrentShelfIndex <> 100 Then
                        PasteShelf(CurrentShelfIndex, I, 2)
                        _Shelf(CurrentShelfIndex).Top = _Shelf(I).Top
                    End If
                End If
            End If
        Next

        ' The configuration refresh and the restacking run once, after all pastes are done.
        ConfigurationChanged()
        BringShelvesToFront()
    End Sub

    ''' <summary>
    ''' Copying only records the source slot and the copy-all mode; nothing is duplicated here.
    ''' </summary>
    Private Sub mnuPopupCopyAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPopupCopyAll.Click
        storedIndex = CurrentShelfIndex
        CopyAllSuspendeShelves = True
    End Sub

    ''' <summary>
    ''' Same as Copy All, but with the flag cleared, so a later paste sees a single-shelf copy.
    ''' </summary>
    Private Sub mnuPopupCopyShelf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPopupCopyShelf.Click
        storedIndex = CurrentShelfIndex
        CopyAllSuspendeShelves = False
    End Sub

    ''' <summary>
    ''' Clears suspended shelves from every placed case in the run. The whole loop is skipped when
    ''' ShelfCount is 0, but CheckHorizontalType still runs.
    ''' </summary>
    Private Sub mnuPopupShelvesDeleteAllFromRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPopupShelvesDeleteAllFromRun.Click
        If ShelfCount > 0 Then
            Dim I As Integer
            Dim X As Integer
            ' Worked example: a case with three suspended shelves and one credenza top goes from
            ' ShelfCounts 4 to 1 and keeps ShelfPlaced. Its rows, heights and styles on both sides
            ' still go to zero and empty.
            For I = 0 To 9
                If _FileCase(I).Placed And _FileCase(I).ShelfPlaced Then
                    For X = 0 To 39
                        ' Only suspended shelves are cleared. The case's suspended shelf totals
                        ' are reset in full, and ShelfPlaced only once no shelf is left.
                        If (_Shelf(X).Placed And _Shelf(X).BaseCaseIndex = I And _Shelf(X).ShelfType = ctlShelves.ShelfTypes.suspended_shelf) Then
                            ClearShelf(X)
                            ShelfCount = ShelfCount - 1
                            _FileCase(I).ShelfCounts -= 1
                        End If
                    Next
                    If _FileCase(I).ShelfCounts = 0 Then _FileCase(I).ShelfPlaced = False
                    _FileCase(I).SuspendedShelfHeightSide1 = 0
                    _FileCase(I).SuspendedShelfHeightSide2 = 0
                    _FileCase(I).SuspendedShelfStyle_side1 = ""
                    _FileCase(I).SuspendedShelfStyle_side2 = ""
                    _FileCase(I).SuspendedShelfRows_Side1 = 0
                    _FileCase(I).SuspendedShelfRows_Side2 = 0
                End If
            Next
        End If
        ' The horizontal types and verticals are re-derived even when nothing was removed.
        CheckHorizontalType()
    End Sub

    ''' <summary>
    ''' Clears the credenza tops and floor-supported shelves, then every suspended shelf and each
    ''' case's shelf totals through the run-wide delete.
    ''' </summary>
    Private Sub mnuEditClearAllShelves_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditClearAllShelves.Click
        ' This pass lowers each owning case's ShelfCounts but not ShelfCount. That keeps
        ' ShelfCount above 0, so the guard of the run-wide delete called next still lets it run.
        For I As Integer = 0 To 39
            If _Shelf(I).Placed And _Shelf(I).ShelfType <> ctlShelves.ShelfTypes.suspended_shelf Then
                _FileCase(_Shelf(I).BaseCaseIndex).ShelfCounts -= 1
                ClearShelf(I)
            End If
        Next
        mnuPopupShelvesDeleteAllFromRun_Click(sender, e)
        ' Setting ShelfCount to zero afterwards accounts for the non-suspended shelves the first
        ' pass cleared without counting.
        ShelfCount = 0
    End Sub

    ''' <summary>
    ''' Removes one suspended shelf of case bsIndex: the one with the largest Top, or the
    ''' lowest-numbered slot on a tie. It takes it off its side's totals and returns its slot, or -1
    ''' when none is found. The shelf is chosen by position on either side, not by which shelf was
    ''' clicked.
    ''' </summary>
    Private Function RemoveSuspendedShelves(ByVal bsIndex As Short) As Short
        'remove the shelf that in the same run of the shelfindex
        Dim shelfIndex As Integer = -1
        Dim I As Integer
        Dim X As Integer
        Dim s As String = ""
        Dim maxtop As Integer
        maxtop = 0
        ' maxtop starts at 0, so a Top below zero never raises it. If every matching shelf had a
        ' negative Top, the second scan would match none and the function would return -1.
        For I = 0 To 39
            If _Shelf(I).Placed And _Shelf(I).BaseCaseIndex = bsIndex And _Shelf(I).ShelfType = ctlShelves.ShelfTypes.suspended_shelf Then
                If maxtop < _Shelf(I).Top Then maxtop = _Shelf(I).Top
            End If
        Next
        For I = 0 To 39
            If _Shelf(I).Placed And _Shelf(I).BaseCaseIndex = bsIndex And _Shelf(I).ShelfType = ctlShelves.ShelfTypes.suspended_shelf Then
                If maxtop = _Shelf(I).Top Then
                    shelfIndex = I
                    Exit For
                End If
            End If
        Next

        If shelfIndex >= 0 Then
            If _Shelf(shelfIndex).Side = 1 Then
                ' The shelf height is turned to text and then parsed back with CInt, so the
                ' converter's result must be numeric text. Parsed "16" takes 16 off the side's
                ' total.
                _FileCase(bsIndex).SuspendedShelfHeightSide1 -= CInt(Workwall.ConverteShelfHeightToString(_Shelf(shelfIndex).ShelfHeight))
                _FileCase(bsIndex).SuspendedShelfRows_Side1 -= 1
                ' Drops the last "_" segment of the style list. For "A_B_C", InStrRev gives 4 and
                ' Substring(0, 3) leaves "A_B". A list with no "_" is left as is.
                X = InStrRev(_FileCase(bsIndex).SuspendedShelfStyle_side1, "_")
                If X > 0 Then
                    _FileCase(bsIndex).SuspendedShelfStyle_side1 = _FileCase(bsIndex).SuspendedShelfStyle_side1.Substring(0, X - 1)
                End If

            Else
                _FileCase(bsIndex).SuspendedShelfHeightSide2 -= CInt(Workwall.ConverteShelfHeightToString(_Shelf(shelfIndex).ShelfHeight))
                _FileCase(bsIndex).SuspendedShelfRows_Side2 -= 1
                X = InStrRev(_FileCase(bsIndex).SuspendedShelfStyle_side2, "_")
                If X > 0 Then
                    _FileCase(bsIndex).SuspendedShelfStyle_side2 = _FileCase(bsIndex).SuspendedShelfStyle_side2.Substring(0, X - 1)
                End If
            End If

            ClearShelf(shelfIndex)

            ' When a side has no rows left, its height and style are reset outright rather than
            ' left to the subtraction and trimming above.
            If _FileCase(bsIndex).SuspendedShelfRows_Side1 = 0 Then
                _FileCase(bsIndex).SuspendedShelfHeightSide1 = 0
                _FileCase(bsIndex).SuspendedShelfStyle_side1 = ""
            End If
            If _FileCase(bsIndex).SuspendedShelfRows_Side2 = 0 Then
                _FileCase(bsIndex).SuspendedShelfHeightSide2 = 0
                _FileCase(bsIndex).SuspendedShelfStyle_side2 = ""
            End If
        End If
        ' The result is -1 or a slot from 0 to 39, so the conversion to Short cannot overflow.
        Return CShort(shelfIndex)
    End Function

    ''' <summary>
    ''' Deletes the clicked shelf and updates the run and case totals.
    ''' </summary>
    Private Sub mnuPopupShelvesDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPopupShelvesDelete.Click
        Dim tempBaseCaseIndex As Integer
        Dim message As String = ""
        tempBaseCaseIndex = _Shelf(CurrentShelfIndex).BaseCaseIndex

        If ShelfCount > 0 Then
            If _Shelf(CurrentShelfIndex).ShelfType = ctlShelves.ShelfTypes.suspended_shelf Then
                ' For a suspended shelf, the case's lowest suspended shelf is the one removed. A
                ' -1 result exits before any total is lowered.
                If RemoveSuspendedShelves(CShort(tempBaseCaseIndex)) = -1 Then
                    Exit Sub
                End If
            Else
                ClearShelf(CurrentShelfIndex)
            End If
            ' Both deletion paths reach here, so the counters are lowered once per removed shelf.
            ' ShelfPlaced clears when the case's count reaches zero.
            ShelfCount = ShelfCount - 1
            _FileCase(tempBaseCaseIndex).ShelfCounts -= 1
            If _FileCase(tempBaseCaseIndex).ShelfCounts = 0 Then
                _FileCase(tempBaseCaseIndex).ShelfPlaced = False
            End If
            CheckHorizontalType()
        End If
    End Sub


    ''' <summary>
    ''' Removes every suspended shelf of the clicked case on the side being viewed, then resets that
    ''' side's totals.
    ''' </summary>
    Private Sub mnuPopupShelvesDeleteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPopupShelvesDeleteAll.Click

        If ShelfCount > 0 Then
            Dim tempBaseCaseIndex As Integer
            Dim I As Integer

            tempBaseCaseIndex = _Shelf(CurrentShelfIndex).BaseCaseIndex

            For I = 0 To 39
                If _Shelf(I).Placed Then
                    ' The clicked slot is skipped in the loop and cleared on its own after it, so
                    ' it is removed even if its Side or type falls outside the filter.
                    If Not I = CurrentShelfIndex Then
                        If _Shelf(I).BaseCaseIndex = tempBaseCaseIndex And _Shelf(I).Side = PatternSide And _Shelf(I).ShelfType = ctlShelves.ShelfTypes.suspended_shelf Then
                            'remove all suspended shelf of the current casetype 
                            ClearShelf(I)
                            ShelfCount = ShelfCount - 1
                            _FileCase(tempBaseCaseIndex).ShelfCounts -= 1
                        End If
                    End If
                End If
            Next

            'remove the selected Suspended Shelf
            ClearShelf(CurrentShelfIndex)
            ' Worked example: three suspended shelves on side 1 and one of them clicked. The loop
            ' removes two and this step the third, lowering ShelfCount and the case's ShelfCounts
            ' by 3.
            ShelfCount = ShelfCount - 1
            _FileCase(tempBaseCaseIndex).ShelfCounts -= 1

            If _FileCase(tempBaseCaseIndex).ShelfCounts = 0 Then
                _FileCase(tempBaseCaseIndex).ShelfPlaced = False
            End If
            ' Only the viewed side's rows, height and style are reset; the other side's totals
            ' stay as they were.
            If PatternSide = 1 Then
                _FileCase(tempBaseCaseIndex).SuspendedShelfHeightSide1 = 0
                _FileCase(tempBaseCaseIndex).SuspendedShelfStyle_side1 = ""
                _FileCase(tempBaseCaseIndex).SuspendedShelfRows_Side1 = 0
            Else
                _FileCase(tempBaseCaseIndex).SuspendedShelfStyle_side2 = ""
                _FileCase(tempBaseCaseIndex).SuspendedShelfHeightSide2 = 0
                _FileCase(tempBaseCaseIndex).SuspendedShelfRows_Side2 = 0
            End If
            CheckHorizontalType()
        End If
    End Sub

    ''' <summary>
    ''' Sizes the shelf options dialog by shelf type and then shows it. A credenza top gets a
    ''' 270-high form with the surface-height group and no door group. A floor-supported shelf gets
    ''' 290, and other shelves get 330.
    ''' </summary>
    Private Sub frmShelfOptionsResize(ByVal shelfIndex As Integer, ByVal allowChangeHeight As Boolean, ByVal frm As frmShelfOptions)
        If _Shelf(shelfIndex).ShelfType = ctlShelves.ShelfTypes.Credenza_Top Then
            frm.Height = 270
            frm.grpDoor.Visible = False
            frm.grpCredenzaSurfaceHeight.Visible = True
            frm.pnlOK.Top = 110
        ElseIf _Shelf(shelfIndex).ShelfType = ctlShelves.ShelfTypes.Floor_Supported Then
            frm.Height = 290
            frm.grpDoor.Visible = True
            frm.grpCredenzaSurfaceHeight.Visible = False
            frm.pnlOK.Top = 120

        Else
            frm.Height = 330
            frm.grpDoor.Visible = True
            frm.grpCredenzaSurfaceHeight.Visible = False
            frm.pnlOK.Top = 170
        End If

        If allowChangeHeight Then
            frm.cobShelfHeight.Enabled = True
        Else
            frm.cobShelfHeight.Enabled = False
        End If

        ' This text overrides whatever the caller placed in cobShelfHeight: "2 inch" for a
        ' credenza top, "16 inch" otherwise.
        If _Shelf(shelfIndex).ShelfType = ctlShelves.ShelfTypes.Credenza_Top Then
            frm.lblHeight.Text = "Thicknese:"
            frm.cobShelfHeight.Text = "2 inch"
        ElseIf _Shelf(shelfIndex).ShelfType = ctlShelves.ShelfTypes.Floor_Supported Then
            frm.lblHeight.Text = "Height:"
            frm.cobShelfHeight.Text = "16 inch"
        Else
            frm.lblHeight.Text = "Height:"
            frm.cobShelfHeight.Text = "16 inch"
        End If
        frm.ShowDialog()
        ' The checkbox is enabled after the modal dialog has closed and just before the form is
        ' disposed.
        frm.chkShowDialog.Enabled = True
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Shows the options dialog for the clicked shelf. Unless CancelMe is set afterwards, it copies
    ''' the shared New* results onto the shelf and recomputes its part number.
    ''' </summary>
    Private Sub mnuPopupShelvesOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPopupShelvesOptions.Click
        Dim tempBaseCaseIndex As Integer
        tempBaseCaseIndex = _Shelf(CurrentShelfIndex).BaseCaseIndex

        Dim frm As New frmShelfOptions
        ' The current height is written into the combo first, but frmShelfOptionsResize replaces
        ' that text before the dialog opens.
        frm.cobShelfHeight.Text = Workwall.ConverteShelfHeightToString(_Shelf(CurrentShelfIndex).ShelfHeight) & " inch"
        frmShelfOptionsResize(CurrentShelfIndex, False, frm)

        If Not CancelMe Then
            With _Shelf(CurrentShelfIndex)
                If .ShelfType = ctlShelves.ShelfTypes.Credenza_Top Then
                    .WorkSurfaceHeight = NewWorksurfaceHeight
                    ' Places a credenza top from its surface height at two pixels an inch. With
                    ' Bottom 400 and height 29, the Top is 400 - 19 - 58 + 1 = 324. CInt rounds a
                    ' half value to the even integer.
                    .Top = CInt(_FileCase(tempBaseCaseIndex).Bottom - 19 - (.WorkSurfaceHeight / 0.5) + 1)
                End If
                .ShelfBacker = NewShelfBacker
                .ShelfDoor = NewDoor
                .DoorSets = NewDoorSets
                .DoorLock = NewDoorLock
                .ShelfOption = NewShelfOption
                .Partnumber = FindPartNumber_Shelf_FC(CurrentShelfIndex)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Records the drawer slot for a later paste; nothing is copied here.
    ''' </summary>
    Private Sub mnuPopUpCopyLateralFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPopUpCopyLateralFile.Click
        storedIndex = CurrentDrawerIndex
    End Sub

    ''' <summary>
    ''' Shows the drawer options dialog and, if the drawer is placed, copies the pull, front and
    ''' case backer back with no cancel test.
    ''' </summary>
    Private Sub mnuPopUPLateralFileEditOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPopUPLateralFileEditOptions.Click
        Dim frm As New frmDrawerOptions

        frm.ShowDialog()
        frm.Dispose()

        With _Drawer(CurrentDrawerIndex)
            If .Placed Then
                .Pull = NewPull
                .Front = NewFront
                ' The backer belongs to the owning case, not the drawer. The case's horizontal
                ' part number is recomputed after it is written.
                _FileCase(.BaseCaseIndex).FEBacker = NewFEBacker
                _FileCase(.BaseCaseIndex).HorizontalTypePartnumber = FindPartnumber_HorizontalType(.BaseCaseIndex)
                .Refresh()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Deletes the clicked drawer. At the DP_42 depth it also deletes one other placed drawer of
    ''' the same case. A negative CurrentDrawerIndex means there is nothing to delete.
    ''' </summary>
    Private Sub mnuPopUpLateralFiledelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPopUpLateralFiledelete.Click
        If CurrentDrawerIndex >= 0 Then
            _FileCase(_Drawer(CurrentDrawerIndex).BaseCaseIndex).DrawerPlaced = False
            _FileCase(_Drawer(CurrentDrawerIndex).BaseCaseIndex).DrawerIndex1 = -1
            _FileCase(_Drawer(CurrentDrawerIndex).BaseCaseIndex).DrawerIndex2 = -1
            _FileCase(_Drawer(CurrentDrawerIndex).BaseCaseIndex).FEBacker = clsFileEnclosure.Backers.None
            If NewDepth = clsPatterns.Depth.DP_42 Then
                Dim I As Integer
                ' The partner search reads the clicked drawer's BaseCaseIndex, so it must run
                ' before that drawer is cleared. Exit For stops after the first partner found, and
                ' DrawerCount drops by 1 for each drawer cleared.
                For I = 0 To 19
                    If (I <> CurrentDrawerIndex) And _Drawer(I).Placed And _Drawer(I).BaseCaseIndex = _Drawer(CurrentDrawerIndex).BaseCaseIndex Then
                        _FileCase(_Drawer(I).BaseCaseIndex).DrawerPlaced = False
                        _FileCase(_Drawer(I).BaseCaseIndex).DrawerIndex1 = -1
                        _FileCase(_Drawer(I).BaseCaseIndex).DrawerIndex2 = -1
                        _FileCase(_Drawer(I).BaseCaseIndex).FEBacker = clsFileEnclosure.Backers.None
                        ClearDrawer(I)
                        DrawerCount = DrawerCount - 1
                        Exit For
                    End If
                Next
            End If
            ClearDrawer(CurrentDrawerIndex)
            DrawerCount = DrawerCount - 1
            CheckHorizontalType()
        End If
    End Sub

    ''' <summary>
    ''' Serves both the popup item and the Edit menu's clear-all-drawers item; with DrawerCount at 0
    ''' nothing happens.
    ''' </summary>
    Private Sub mnuPopUpLateralFileDeleteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPopUpLateralFileDeleteAll.Click, mnuEditClearAllDrawer.Click
        If DrawerCount > 0 Then
            ClearAllDrawers()
            CheckHorizontalType()
        End If
    End Sub
#End Region

#Region "Display Error"
    ''' <summary>
    ''' Closing the error panel only hides the configuration dialog and leaves case error flags as
    ''' they are.
    ''' </summary>
    Private Sub picErrClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picErrClose.Click
        HideConfigurationDialog()
    End Sub


    ''' <summary>
    ''' Runs the check with display on. A True result means at least one placed case has CaseError
    ''' set, and View Error is then shown as checked.
    ''' </summary>
    Private Sub CheckError()
        If Not CheckErrorConfiguration(True) Then
            MsgBox("The error check is complete. No error was found.", MsgBoxStyle.Information, "Zalvovex Patterns")
        Else
            MsgBox("Configuration Error(s) Found." & vbCr & "Click on the error icon and select an option to fix.", MsgBoxStyle.Critical, "Zalvovex Patterns - Error(s) Found")
            mnuViewError.Checked = True
        End If
    End Sub

    Private Sub mnuToolErrorCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolErrorCheck.Click
        CheckError()
    End Sub

    Private Sub tblErrorChecker_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tblErrorChecker.Click
        CheckError()
    End Sub

    ''' <summary>
    ''' With showErr True, it displays each placed case that has CaseError and returns True if any
    ''' was found. With showErr False, it hides all ten error icons and returns False.
    ''' </summary>
    Private Function CheckErrorConfiguration(ByVal showErr As Boolean) As Boolean
        Dim DisplayBool As Boolean
        Dim I As Integer
        If showErr Then
            For I = 0 To 9
                If _FileCase(I).CaseError And _FileCase(I).Placed Then
                    'arrange Case The way that we want inorder to fix that error
                    DisplayError(I)
                    DisplayBool = True
                End If
            Next
        Else
            For I = 0 To 9
                picError(I).Visible = False
            Next
        End If
        CheckErrorConfiguration = DisplayBool
    End Function

    ''' <summary>
    ''' Assigns vertical types and left verticals from each case's horizontal type and its
    ''' right-hand neighbour, then sets insertion points and labels. Only slots 0 to CaseCount - 1
    ''' are visited.
    ''' </summary>
    Private Sub SetVerticals()
        If CaseCount > 0 Then
            Dim I As Integer
            For I = 0 To CaseCount - 1
                With _FileCase(I)
                    If .Placed Then
                        If .HorizontalType = clsPatterns.HorizontalTypes.Horizontal Then
                            ' The last case is tested first, so a single Horizontal case gets a
                            ' right vertical and no left vertical.
                            If I = CaseCount - 1 Then
                                .VerticalType = clsPatterns.VerticalTypes.VT_Right
                                .LeftVertical = False
                                .LeftVerticalPower = clsPatterns.PowerOptions.NonePowered
                            Else
                                If I = 0 Then
                                    .LeftVertical = True
                                Else
                                    .LeftVertical = False
                                    .LeftVerticalPower = clsPatterns.PowerOptions.NonePowered
                                End If
                                ' Worked example: Horizontal, Horizontal, ReferenceReturn_R. Case
                                ' 0 gets VT_Center and a left vertical, case 1 gets
                                ' VT_CenterRight, and case 2 gets VT_None. If the neighbour is any
                                ' other type, this case's VerticalType keeps its old value.
                                If _FileCase(I + 1).HorizontalType = clsPatterns.HorizontalTypes.Horizontal Then
                                    .VerticalType = clsPatterns.VerticalTypes.VT_Center
                                Else
                                    If _FileCase(I + 1).HorizontalType = clsPatterns.HorizontalTypes.ReferenceTop Or _FileCase(I + 1).HorizontalType = clsPatterns.HorizontalTypes.Portals Or _FileCase(I + 1).HorizontalType = clsPatterns.HorizontalTypes.ReferenceReturn_R Then
                                        .VerticalType = clsPatterns.VerticalTypes.VT_CenterRight
                                    End If
                                End If
                            End If
                        ElseIf .HorizontalType = clsPatterns.HorizontalTypes.ReferenceTop Or .HorizontalType = clsPatterns.HorizontalTypes.Portals Then
                            .VerticalType = clsPatterns.VerticalTypes.VT_CenterLeft
                            .LeftVertical = False
                            .LeftVerticalPower = clsPatterns.PowerOptions.NonePowered
                        ElseIf .HorizontalType = clsPatterns.HorizontalTypes.ReferenceReturn_L Then
                            .VerticalType = clsPatterns.VerticalTypes.VT_CenterLeft
                            .LeftVertical = False
                            .LeftVerticalPower = clsPatterns.PowerOptions.NonePowered
                        ElseIf .HorizontalType = clsPatterns.HorizontalTypes.ReferenceReturn_R Then
                            .VerticalType = clsPatterns.VerticalTypes.VT_None
                            .LeftVertical = False
                            .LeftVerticalPower = clsPatterns.PowerOptions.NonePowered
                        ElseIf .HorizontalType = clsPatterns.HorizontalTypes.Shell Then
                            .VerticalType = clsPatterns.VerticalTypes.VT_None
                            .LeftVertical = False
                            .LeftVerticalPower = clsPatterns.PowerOptions.NonePowered
                        Else
                            .VerticalType = clsPatterns.VerticalTypes.VT_None
                            .LeftVertical = False
                            .LeftVerticalPower = clsPatterns.PowerOptions.NonePowered
                        End If
                        ' The part number is recomputed for each placed case after its vertical
                        ' fields are settled.
                        .VerticalPartnumber = FindPartnumber_Vertical(I, False)
                    End If
                End With
            Next
            ' SetVertIPX reads Sub_IPX for the left vertical, so SetSubTypeIPX must run first. The
            ' labels then follow the new vertical types.
            SetSubTypeIPX()
            SetVertIPX()
            CheckVerticalLabel()
        End If
    End Sub

    ''' <summary>
    ''' Insertion points along the run, in inches from its start (two pixels an inch): each placed
    ''' case's horizontal starts at its left edge.
    ''' </summary>
    Private Sub SetSubTypeIPX()
        For I As Integer = 0 To 9
            ' Example: a case whose Left is WHITE_SPACE + 96 pixels gets Sub_IPX 48.
            If _FileCase(I).Placed Then _FileCase(I).Sub_IPX = (_FileCase(I).Left - WHITE_SPACE) * 0.5
        Next
    End Sub

    ''' <summary>
    ''' The right vertical stands at the case's right edge and the left vertical at its left edge;
    ''' 0 where the case has none.
    ''' </summary>
    Private Sub SetVertIPX()
        For I As Integer = 0 To 9
            With _FileCase(I)
                If .Placed Then
                    ' Example: a right edge of WHITE_SPACE + 192 pixels puts the right vertical at
                    ' 96.
                    .VT_IPX = If(.VerticalType = clsPatterns.VerticalTypes.VT_None, 0, (.Right - WHITE_SPACE) * 0.5)
                    .LVT_IPX = If(.LeftVertical, .Sub_IPX, 0)
                End If
            End With
        Next
    End Sub

    ''' <summary>
    ''' Enables the vertical labels to match the verticals SetVerticals assigned.
    ''' </summary>
    Private Sub CheckVerticalLabel()
        Dim I As Integer
        ' A single case can have no verticals, so its power settings and left vertical are cleared
        ' and its labels read "NN" and are disabled.
        If CaseCount = 1 Then
            lblBaseAccess.Enabled = False
            verticalLabel(0).Enabled = False
            _FileCase(0).VerticalPower = clsPatterns.PowerOptions.NonePowered
            _FileCase(0).VerticalPowerLocation = clsPatterns.PowerVerticalLocations.NoneAccess
            _FileCase(0).LeftVerticalPowerLocation = clsPatterns.PowerVerticalLocations.NoneAccess
            _FileCase(0).LeftVertical = False
            _FileCase(0).LeftVerticalPower = clsPatterns.PowerOptions.NonePowered
            verticalLabel(0).Text = "NN"
            lblBaseAccess.Text = "NN"
        Else
            With _FileCase(0)
                If .Placed Then
                    If .LeftVertical Then
                        lblBaseAccess.Enabled = True
                    Else
                        lblBaseAccess.Enabled = False
                    End If
                End If
            End With

            ' Labels of unplaced slots are left in whatever state they had.
            For I = 0 To 9
                With _FileCase(I)
                    If .Placed Then
                        If .VerticalType <> clsPatterns.VerticalTypes.VT_None Then
                            verticalLabel(I).Enabled = True
                        Else
                            verticalLabel(I).Enabled = False
                        End If
                    End If
                End With
            Next
        End If
    End Sub

    ''' <summary>
    ''' Normalizes each placed case's horizontal type from its current type, its height and its
    ''' place in the run. It then repositions the size label, re-derives the verticals and re-checks
    ''' the configuration.
    ''' </summary>
    Private Sub CheckHorizontalType()
        Dim X As Integer

        For X = 0 To 9
            With _FileCase(X)
                If .Placed Then
                    ' A CH_44 portal becomes a reference return at either end (left for slot 0,
                    ' right when IsLastCase) or a reference top in between. CH_92 stays Portals,
                    ' and any other height becomes Unknow.
                    If .HorizontalType = clsPatterns.HorizontalTypes.Portals Then
                        If .CaseHeight = clsPatterns.CaseHeights.CH_44 Then
                            If X = 0 Then
                                .HorizontalType = clsPatterns.HorizontalTypes.ReferenceReturn_L
                            Else
                                If .IsLastCase Then
                                    .HorizontalType = clsPatterns.HorizontalTypes.ReferenceReturn_R
                                Else
                                    .HorizontalType = clsPatterns.HorizontalTypes.ReferenceTop
                                End If
                            End If
                        ElseIf .CaseHeight = clsPatterns.CaseHeights.CH_92 Then
                            .HorizontalType = clsPatterns.HorizontalTypes.Portals
                        Else
                            .HorizontalType = clsPatterns.HorizontalTypes.Unknow
                        End If
                    ElseIf .HorizontalType = clsPatterns.HorizontalTypes.ReferenceReturn_L Then
                        'nontouch

                    ElseIf .HorizontalType = clsPatterns.HorizontalTypes.ReferenceReturn_R Then
                        ' A right return is rechecked by slot: a lone case or slot 0 becomes a
                        ' left return, and slot CaseCount - 1 stays a right return. A case in the
                        ' middle becomes a top or portal by height.
                        If CaseCount = 1 Then
                            .HorizontalType = clsPatterns.HorizontalTypes.ReferenceReturn_L
                        Else
                            If X = 0 Then
                                .HorizontalType = clsPatterns.HorizontalTypes.ReferenceReturn_L
                            ElseIf X = CaseCount - 1 Then
                                .HorizontalType = clsPatterns.HorizontalTypes.ReferenceReturn_R
                            Else
                                Select Case .CaseHeight
                                    Case clsPatterns.CaseHeights.CH_30, clsPatterns.CaseHeights.CH_42, clsPatterns.CaseHeights.CH_44
                                        .HorizontalType = clsPatterns.HorizontalTypes.ReferenceTop
                                    Case clsPatterns.CaseHeights.CH_92
                                        .HorizontalType = clsPatterns.HorizontalTypes.Portals
                                    Case Else
                                        .HorizontalType = clsPatterns.HorizontalTypes.Unknow
                                End Select
                            End If
                        End If
                    ElseIf .HorizontalType = clsPatterns.HorizontalTypes.ReferenceTop Then
                        If .CaseHeight = clsPatterns.CaseHeights.CH_92 Then
                            .HorizontalType = clsPatterns.HorizontalTypes.Portals
                        ElseIf (.CaseHeight = clsPatterns.CaseHeights.CH_44) Or (.CaseHeight = clsPatterns.CaseHeights.CH_42) Or (.CaseHeight = clsPatterns.CaseHeights.CH_30) Then
                            .HorizontalType = clsPatterns.HorizontalTypes.ReferenceTop
                        ElseIf PatternType = clsPatterns.PatternTypes.Workwall Then
                            .HorizontalType = clsPatterns.HorizontalTypes.Unknow
                        End If
                    ElseIf .HorizontalType = clsPatterns.HorizontalTypes.Shell Then
                        ' Shell and Horizontal swap on case count: a Shell in a run of two or more
                        ' becomes Horizontal, and a lone Horizontal in slot 0 becomes Shell.
                        If CaseCount > 1 Then
                            .HorizontalType = clsPatterns.HorizontalTypes.Horizontal
                        End If
                    ElseIf .HorizontalType = clsPatterns.HorizontalTypes.Horizontal Then
                        If CaseCount = 1 And X = 0 Then
                            .HorizontalType = clsPatterns.HorizontalTypes.Shell
                        End If
                    ElseIf .HorizontalType = clsPatterns.HorizontalTypes.Unknow Then
                        ' Unknow is re-derived the same way as a CH_44 portal, but heights 30 and
                        ' 42 qualify as well. CH_92 becomes Portals, and other heights stay
                        ' Unknow.
                        If (.CaseHeight = clsPatterns.CaseHeights.CH_44) Or (.CaseHeight = clsPatterns.CaseHeights.CH_42) Or (.CaseHeight = clsPatterns.CaseHeights.CH_30) Then
                            If X = 0 Then
                                .HorizontalType = clsPatterns.HorizontalTypes.ReferenceReturn_L
                            Else
                                If .IsLastCase Then
                                    .HorizontalType = clsPatterns.HorizontalTypes.ReferenceReturn_R
                                Else
                                    .HorizontalType = clsPatterns.HorizontalTypes.ReferenceTop
                                End If
                            End If
                        ElseIf .CaseHeight = clsPatterns.CaseHeights.CH_92 Then
                            .HorizontalType = clsPatterns.HorizontalTypes.Portals
                        Else
                            .HorizontalType = clsPatterns.HorizontalTypes.Unknow
                        End If
                    End If

                    ' The size label moves to the position that CaseSizeLocation computes from the
                    ' case and its three labels.
                    SizeLabel(X).Location = CaseSizeLocation(_FileCase(X), SizeLabel(X), PowerLabel(X), verticalLabel(X))
                End If
            End With
        Next X
        ' Verticals are set only after every case's type is final, because SetVerticals reads the
        ' next case's type.
        SetVerticals()
        CheckConfigurationError()

    End Sub
#End Region

End Class
