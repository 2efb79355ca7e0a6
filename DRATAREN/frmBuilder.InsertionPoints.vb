' Lays out and flips the storage design, and handles the panel-type list, the type name box and
' the designer's scrolling. FlipUpUnits re-anchors the storage top, stanchion kits, hutch shelves
' and overheads on a base to the first spanning base seen from the chosen side.
' SetInsetionPoint_XY then rebuilds every insertion point (XIP, YIP) in a fixed order: bases
' first, then storage tops, kits and overheads taken from cBase(FirstBaseIndex), and hutch shelves
' taken from their kit. That order must hold because each later group reads values the earlier
' group has just written. The cBase, cStorageTop, cStanchionKit, cHutchShelf and cOverhead arrays,
' their counts and workingOnSide/workingOnLocation are shared form state that all of these
' routines read and change.
Imports PBComm
Imports DRATAREN.cStorage

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form


#Region " Flip front, back"

    Private Sub FlipUpUnits(ByVal I As Integer, ByVal side As cStorage.StorageSide)

        Dim theBase As BaseUnit = cBase(I)

        If theBase.hasStorageTop Then
            ' The scan only runs for a non-negative top index. The Left and label update below
            ' still runs whenever hasStorageTop is set.
            If theBase.StorageTopIndex >= 0 Then

                'find out who is the left-most based unit at back of I
                If side = StorageSide.Back Then
                    Dim i1 As Integer
                    ' The first filled slot from the top end wins. That is how the existing
                    ' comment's "left-most" unit, seen from the back, is found.
                    For i1 = 3 To 0 Step -1
                        If cStorageTop(theBase.StorageTopIndex).spanBaseIndex(i1) > -1 Then
                            cStorageTop(theBase.StorageTopIndex).FirstBaseIndex = cStorageTop(theBase.StorageTopIndex).spanBaseIndex(i1)
                            Exit For
                        End If
                    Next
                Else
                    Dim i1 As Integer
                    For i1 = 0 To 3
                        If cStorageTop(theBase.StorageTopIndex).spanBaseIndex(i1) > -1 Then
                            cStorageTop(theBase.StorageTopIndex).FirstBaseIndex = cStorageTop(theBase.StorageTopIndex).spanBaseIndex(i1)
                            Exit For
                        End If
                    Next
                End If
            End If

            ' The top's Left is copied from its new anchor base, so the part-number label has to
            ' be placed again afterwards.
            cStorageTop(theBase.StorageTopIndex).Left = cBase(cStorageTop(theBase.StorageTopIndex).FirstBaseIndex).Left
            setStorageTopPartnumberLocation(theBase.StorageTopIndex, True)

        End If

        If theBase.hasStanchionKit Then
            If theBase.baseStanchionKitsCount > 0 Then

                ' StanchionKitsIndex is read from 1 to baseStanchionKitsCount here, so slot 0 is
                ' never visited by this loop.
                For k = 1 To theBase.baseStanchionKitsCount

                    If theBase.StanchionKitsIndex(k) >= 0 Then
                        If side = StorageSide.Back Then
                            ' A kit with Span 0 keeps its current FirstBaseIndex. It is still
                            ' moved to that base's Left below.
                            If cStanchionKit(theBase.StanchionKitsIndex(k)).Span > 0 Then
                                Dim i1 As Integer
                                For i1 = 3 To 0 Step -1
                                    If cStanchionKit(theBase.StanchionKitsIndex(k)).spanBaseIndex(i1) > -1 Then
                                        cStanchionKit(theBase.StanchionKitsIndex(k)).FirstBaseIndex = cStanchionKit(theBase.StanchionKitsIndex(k)).spanBaseIndex(i1)
                                        Exit For
                                    End If
                                Next
                            End If
                        Else
                            If cStanchionKit(theBase.StanchionKitsIndex(k)).Span > 0 Then
                                Dim i1 As Integer
                                For i1 = 0 To 3
                                    If cStanchionKit(theBase.StanchionKitsIndex(k)).spanBaseIndex(i1) > -1 Then
                                        cStanchionKit(theBase.StanchionKitsIndex(k)).FirstBaseIndex = cStanchionKit(theBase.StanchionKitsIndex(k)).spanBaseIndex(i1)
                                        Exit For
                                    End If
                                Next
                            End If
                        End If
                    End If

                    cStanchionKit(theBase.StanchionKitsIndex(k)).Left = cBase(cStanchionKit(theBase.StanchionKitsIndex(k)).FirstBaseIndex).Left
                    ' Fliped makes the facing toggle happen only once. If a later call reaches the
                    ' same kit while the flag is still set, FacingFront stays as it is.
                    If Not cStanchionKit(theBase.StanchionKitsIndex(k)).Fliped Then
                        cStanchionKit(theBase.StanchionKitsIndex(k)).FacingFront = Not cStanchionKit(theBase.StanchionKitsIndex(k)).FacingFront
                        cStanchionKit(theBase.StanchionKitsIndex(k)).Fliped = True
                    End If
                    ' Invalidate is needed so the kit repaints with its new facing.
                    cStanchionKit(theBase.StanchionKitsIndex(k)).Invalidate()

                    SetStanchionKitPartnumberLocation(theBase.StanchionKitsIndex(k), True)

                    If cStanchionKit(theBase.StanchionKitsIndex(k)).hasHutchShelf Then
                        'the hutch shelf part size change when the kit facing is change.
                        Dim kitHutchShelfIndex As Integer = cStanchionKit(theBase.StanchionKitsIndex(k)).HutchShelfIndex
                        ' The hutch shelf takes the kit's anchor base and Left but not its facing.
                        ' Its insertion point is later derived from the kit's facing in
                        ' SetInsetionPoint_XY.
                        cHutchShelf(kitHutchShelfIndex).FirstBaseIndex = cStanchionKit(theBase.StanchionKitsIndex(k)).FirstBaseIndex
                        cHutchShelf(kitHutchShelfIndex).Left = cStanchionKit(theBase.StanchionKitsIndex(k)).Left
                        SetHutchShelfPartnumberLocation(kitHutchShelfIndex, True)
                    End If


                    ' The overhead follows the kit and takes the kit's facing.
                    If cStanchionKit(theBase.StanchionKitsIndex(k)).hasOverhead Then
                        'the overhead part size change when the kit facing is change.
                        Dim koverheadIndex As Integer = cStanchionKit(theBase.StanchionKitsIndex(k)).overheadIndex
                        cOverhead(koverheadIndex).FirstBaseIndex = cStanchionKit(theBase.StanchionKitsIndex(k)).FirstBaseIndex
                        cOverhead(koverheadIndex).Left = cStanchionKit(theBase.StanchionKitsIndex(k)).Left
                        ' Unlike the hutch shelf, the overhead copies the kit's facing. It is then
                        ' refreshed so it draws that way.
                        cOverhead(koverheadIndex).FacingFront = cStanchionKit(theBase.StanchionKitsIndex(k)).FacingFront
                        cOverhead(koverheadIndex).Refresh()

                        SetOverheadPartnumberLocation(koverheadIndex, True)
                    End If
                Next

            End If
        End If

        ' Only the local reference is cleared; the base object in cBase is left untouched.
        theBase = Nothing

    End Sub

#End Region

    ''' <summary>
    ''' Returns the first placed base, other than currentBase, whose span from Left up to but not
    ''' including Right contains currentBase's Left. If current Left is 100, a base spanning 80–140
    ''' matches and one with Left 100 matches, but one with Right 100 does not. Returns -1 when no
    ''' base matches.
    ''' </summary>
    Private Function FindOppositeStorageIndex(ByVal currentBase As Integer) As Integer

        For i = 0 To 9
            If cBase(i).Placed AndAlso i <> currentBase AndAlso (cBase(currentBase).Left >= cBase(i).Left And cBase(currentBase).Left < cBase(i).Right) Then
                Return i
            End If
        Next

        Return -1

    End Function

    ''' <summary>
    ''' Kits are matched on exactly equal Left across slots 0 to 30. The first placed match wins, or
    ''' -1 is returned.
    ''' </summary>
    Private Function FindOppositeStanchionKitIndex(ByVal currentStanchion As Integer) As Integer

        For i = 0 To 30
            If cStanchionKit(i).Placed AndAlso i <> currentStanchion AndAlso cStanchionKit(i).Left = cStanchionKit(currentStanchion).Left Then
                Return i
            End If
        Next

        Return -1

    End Function

    ''' <summary>
    ''' Overheads are matched the same way as kits, on equal Left, but only slots 0 to 9 are
    ''' searched.
    ''' </summary>
    Private Function FindOppositeOverheadIndex(ByVal currentOverhead As Integer) As Integer

        For i = 0 To 9
            If cOverhead(i).Placed AndAlso i <> currentOverhead AndAlso cOverhead(i).Left = cOverhead(currentOverhead).Left Then
                Return i
            End If
        Next

        Return -1

    End Function

    ''' <summary>
    ''' Finds the base on the same StorageLocation whose Left equals the current base's Right,
    ''' meaning the unit directly abutting on that side. Returns -1 if there is none.
    ''' </summary>
    Private Function FindNextStorageIndex(ByVal currentBase As Integer) As Integer

        For i = 0 To 9
            If cBase(i).Placed AndAlso i <> currentBase AndAlso (cBase(i).StorageLocation = cBase(currentBase).StorageLocation AndAlso cBase(i).Left = cBase(currentBase).Right) Then
                Return i
            End If
        Next

        Return -1

    End Function

    ''' <summary>
    ''' Mirror of FindNextStorageIndex: the match is a base on the same location whose Right equals
    ''' the current base's Left.
    ''' </summary>
    Private Function FindPreviousStorageIndex(ByVal currentBase As Integer) As Integer
        For i = 0 To 9
            If cBase(i).Placed AndAlso i <> currentBase AndAlso (cBase(i).StorageLocation = cBase(currentBase).StorageLocation AndAlso cBase(i).Right = cBase(currentBase).Left) Then
                Return i
            End If
        Next

        Return -1

    End Function

    ''' <summary>
    ''' Recomputes every insertion point. In the in-line model, a front-facing base's XIP is its
    ''' near edge and a back-facing base's XIP is its far edge, each base chained from its
    ''' neighbour. In the back-to-back model, bases are chained through PreviousIndex. Tops, kits,
    ''' shelves and overheads are then placed from their bases.
    ''' </summary>
    Private Sub SetInsetionPoint_XY()

        If AppPlanningModel = PlanningModel.InLine Then

            If baseCount > 0 Then
                ' The front view chains bases from index 0 upward. The back view runs the same
                ' rules from the last base downward, so the chain starts at the other end.
                If workingOnSide = StorageSide.Front Then

                    For i = 0 To baseCount - 1
                        With cBase(i)

                            If i = 0 Then
                                If .FacingFront Then
                                    ' Worked chain: base0 faces front, width 30, so XIP 0. Base1
                                    ' faces back, width 24, so XIP 0+30+24 = 54, its far edge.
                                    ' Base2 faces front, so it starts at base1's XIP, 54.
                                    .XIP = 0
                                Else
                                    .XIP = .StrBUWidth
                                End If
                            Else
                                If .FacingFront Then
                                    If cBase(i - 1).FacingFront Then
                                        .XIP = cBase(i - 1).XIP + CInt(cBase(i - 1).StrBUWidth)
                                    Else
                                        .XIP = cBase(i - 1).XIP
                                    End If
                                Else
                                    If cBase(i - 1).FacingFront Then
                                        ' A back-facing base after a front-facing one adds both
                                        ' widths. The previous XIP is a near edge, and this base's
                                        ' point sits at its own far edge.
                                        .XIP = cBase(i - 1).XIP + CInt(cBase(i - 1).StrBUWidth) + CInt(.StrBUWidth)
                                    Else
                                        ' When the previous base also faces back, its XIP is
                                        ' already a far edge, so only this base's width is added.
                                        .XIP = cBase(i - 1).XIP + CInt(.StrBUWidth)
                                    End If
                                End If
                            End If

                            If .FacingFront Then
                                .YIP = 0
                            Else
                                ' Back-facing parts all share the offset YIP_facingBack, while
                                ' front-facing ones sit at 0.
                                .YIP = YIP_facingBack
                            End If

                        End With
                    Next

                Else

                    For i = baseCount - 1 To 0 Step -1
                        With cBase(i)

                            ' In the reverse walk the last base plays the role base 0 plays in the
                            ' front walk.
                            If i = (baseCount - 1) Then
                                If .FacingFront Then
                                    .XIP = 0
                                Else
                                    .XIP = .StrBUWidth
                                End If
                            Else
                                If .FacingFront Then
                                    If cBase(i + 1).FacingFront Then
                                        .XIP = cBase(i + 1).XIP + CInt(cBase(i + 1).StrBUWidth)
                                    Else
                                        .XIP = cBase(i + 1).XIP
                                    End If
                                Else
                                    If cBase(i + 1).FacingFront Then
                                        .XIP = cBase(i + 1).XIP + CInt(cBase(i + 1).StrBUWidth) + CInt(.StrBUWidth)
                                    Else
                                        .XIP = cBase(i + 1).XIP + CInt(.StrBUWidth)
                                    End If
                                End If
                            End If

                            If .FacingFront Then
                                .YIP = 0
                            Else
                                .YIP = YIP_facingBack
                            End If

                        End With

                    Next

                End If
            End If

            If storageTopCount > 0 Then
                For i = 0 To 9
                    With cStorageTop(i)
                        If .Placed Then
                            ' A top over a back-facing base is moved back by the base width to
                            ' that base's near edge. For base1 above that gives 54-24 = 30. Only
                            ' XIP is set for tops here.
                            If cBase(.FirstBaseIndex).FacingFront Then
                                .XIP = cBase(.FirstBaseIndex).XIP
                            Else
                                .XIP = cBase(.FirstBaseIndex).XIP - CInt(cBase(.FirstBaseIndex).StrBUWidth)
                            End If
                        End If
                    End With
                Next
            End If

            If (stanchionKitCount > 0) Then
                For i = 0 To 30
                    With cStanchionKit(i)
                        If .Placed Then
                            Dim firstBaseIndex As Integer = .FirstBaseIndex
                            ' A kit facing the same way as its base simply shares the base's
                            ' point. Otherwise it is chained from the previous base by the same
                            ' rules as bases, with kitWidth / 5 in place of a base width.
                            If .FacingFront = cBase(firstBaseIndex).FacingFront Then
                                .XIP = cBase(firstBaseIndex).XIP
                                .YIP = cBase(firstBaseIndex).YIP
                            Else
                                If firstBaseIndex = 0 Then
                                    If .FacingFront Then
                                        .XIP = 0
                                    Else
                                        ' For a back-facing kit on base 0 the result is kitWidth /
                                        ' 5 itself, e.g. 24 for a kitWidth of 120.
                                        .XIP = .kitWidth / 5
                                    End If
                                Else
                                    Dim preBaseIndex As Integer = firstBaseIndex - 1
                                    If .FacingFront Then
                                        If cBase(preBaseIndex).FacingFront Then
                                            .XIP = cBase(preBaseIndex).XIP + CInt(cBase(preBaseIndex).StrBUWidth)
                                        Else
                                            .XIP = cBase(preBaseIndex).XIP
                                        End If
                                    Else ' back 
                                        If cBase(preBaseIndex).FacingFront Then
                                            .XIP = cBase(preBaseIndex).XIP + CInt(cBase(preBaseIndex).StrBUWidth) + CInt(.kitWidth / 5)
                                        Else
                                            ' Example: the previous base faces back with XIP 54,
                                            ' and kitWidth is 120, so XIP = 54 + 24 = 78.
                                            .XIP = cBase(preBaseIndex).XIP + CInt(.kitWidth / 5)
                                        End If
                                    End If
                                End If

                                ' YIP is recomputed only on the mismatched-facing path; matching
                                ' kits already took the base's YIP.
                                If .FacingFront Then
                                    .YIP = 0
                                Else
                                    .YIP = YIP_facingBack
                                End If
                            End If
                        End If
                    End With
                Next
            End If

            ' Shelves read the kit XIP computed just above, so this block has to stay after the
            ' kit block. A back-facing kit's point is moved back by kitWidth / 5; a kit XIP of 78
            ' with width 120 gives 54.
            If HutchShelfCount > 0 Then
                For i = 0 To 30
                    With cHutchShelf(i)

                        If .Placed Then
                            If cStanchionKit(.StanchionKitIndex).FacingFront Then
                                .XIP = cStanchionKit(.StanchionKitIndex).XIP
                            Else
                                .XIP = cStanchionKit(.StanchionKitIndex).XIP - CInt(cStanchionKit(.StanchionKitIndex).kitWidth / 5)
                            End If


                        End If
                    End With
                Next 'i 
            End If

            If (OverheadCount > 0) Then
                For i = 0 To 9
                    With cOverhead(i)
                        If .Placed Then
                            Dim firstBaseIndex As Integer = .FirstBaseIndex
                            ' Overheads follow the same rules as kits, using OverHeadWidth / 5 as
                            ' the width.
                            If .FacingFront = cBase(firstBaseIndex).FacingFront Then
                                .XIP = cBase(firstBaseIndex).XIP
                            Else

                                If firstBaseIndex = 0 Then
                                    If .FacingFront Then
                                        .XIP = 0
                                    Else
                                        .XIP = .OverHeadWidth / 5
                                    End If
                                Else
                                    Dim preBaseIndex As Integer = firstBaseIndex - 1
                                    If .FacingFront Then
                                        If cBase(preBaseIndex).FacingFront Then
                                            .XIP = cBase(preBaseIndex).XIP + CInt(cBase(preBaseIndex).StrBUWidth)
                                        Else
                                            .XIP = cBase(preBaseIndex).XIP
                                        End If
                                    Else ' back
                                        If cBase(preBaseIndex).FacingFront Then
                                            .XIP = cBase(preBaseIndex).XIP + CInt(cBase(preBaseIndex).StrBUWidth) + CInt(.OverHeadWidth / 5)
                                        Else
                                            .XIP = cBase(preBaseIndex).XIP + CInt(.OverHeadWidth / 5)
                                        End If
                                    End If
                                End If
                            End If

                            ' Unlike kits, an overhead's YIP is always set from its own facing,
                            ' even when it shares the base's XIP.
                            If .FacingFront Then
                                .YIP = 0
                            Else
                                .YIP = YIP_facingBack
                            End If

                        End If
                    End With
                Next
            End If

        Else 'back to back
            If baseCount > 0 Then
                Dim fromBaseIndex As Integer
                Dim toBaseIndex As Integer
                Dim addStep As Integer
                Dim baseIndex As Integer
                ' Side one walks bases upward and side two walks them downward.
                ' cBase(.PreviousIndex).XIP is read as already set in this pass, so PreviousIndex
                ' must name a base visited earlier in the walk.
                If workingOnLocation = StorageLocations.SideOne Then
                    fromBaseIndex = 0
                    toBaseIndex = baseCount - 1
                    addStep = 1
                Else
                    fromBaseIndex = baseCount - 1
                    toBaseIndex = 0
                    addStep = -1
                End If

                For baseIndex = fromBaseIndex To toBaseIndex Step addStep
                    If cBase(baseIndex).Placed Then
                        With cBase(baseIndex)
                            ' Bases on the working location chain near edges from 0. Those on the
                            ' other location are mirrored, so their XIP is a far edge.
                            If .StorageLocation = workingOnLocation Then
                                If .PreviousIndex < 0 Then
                                    .XIP = 0
                                Else
                                    ' Example: the previous base has XIP 0 and width 30, so this
                                    ' base starts at 30.
                                    .XIP = cBase(.PreviousIndex).XIP + cBase(.PreviousIndex).StrBUWidth
                                End If
                                .YIP = 0
                            Else
                                If .PreviousIndex < 0 Then
                                    .XIP = .StrBUWidth
                                Else
                                    ' On the mirrored side, the previous far edge plus this width
                                    ' gives this base's far edge. A previous XIP of 24 and a width
                                    ' of 36 give 60.
                                    .XIP = cBase(.PreviousIndex).XIP + .StrBUWidth
                                End If
                                .YIP = YIP_facingBack
                            End If
                        End With
                    End If
                Next 'baseIndex
            End If

            ' In back-to-back mode, tops, kits, shelves and overheads copy their anchor's point
            ' directly, with no width adjustment.
            If storageTopCount > 0 Then
                For i = 0 To 9
                    With cStorageTop(i)
                        If .Placed Then
                            Dim fbi As Integer = .FirstBaseIndex
                            .XIP = cBase(fbi).XIP
                        End If
                    End With
                Next
            End If

            If stanchionKitCount > 0 Then

                For i = 0 To 30
                    With cStanchionKit(i)
                        If .Placed Then
                            Dim firstBaseIndex As Integer = .FirstBaseIndex
                            .XIP = cBase(firstBaseIndex).XIP
                            .YIP = cBase(firstBaseIndex).YIP
                        End If
                    End With
                Next
            End If

            If HutchShelfCount > 0 Then
                For i = 0 To 30
                    With cHutchShelf(i)
                        If .Placed Then
                            .XIP = cStanchionKit(.StanchionKitIndex).XIP
                        End If
                    End With
                Next
            End If

            If OverheadCount > 0 Then
                For i = 0 To 9
                    With cOverhead(i)
                        If .Placed Then
                            Dim firstBaseIndex As Integer = .FirstBaseIndex
                            .XIP = cBase(firstBaseIndex).XIP
                            .YIP = cBase(firstBaseIndex).YIP
                        End If
                    End With
                Next
            End If
        End If

    End Sub

#Region " toolbars handler, menu Handlers "
    Private Sub mnuFacingFront_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFacingFront.Click
        ' A negative currentBaseIndex means no base is selected, so there is nothing to toggle.
        If currentBaseIndex < 0 Then Exit Sub

        Dim base As BaseUnit = cBase(currentBaseIndex)
        base.FacingFront = Not base.FacingFront
        base.Refresh()
        mnuFacingFront.Checked = base.FacingFront
        ' Attachments are re-checked after the facing change, and the property grid is refreshed
        ' so it shows the new FacingFront value.
        CheckBaseUnitAttachment(False)
        PropertyGrid.Refresh()

    End Sub

#End Region

    Private Sub tlbPanelType_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tlbPanelType.ItemClicked
        ' Any runtime error inside this handler is skipped, and execution resumes at the next
        ' statement.
        On Error Resume Next
        ' Dispatch is on the clicked item's Tag text. Tags not listed fall into Case Else and do
        ' nothing.
        Select Case e.ClickedItem.Tag.ToString
            Case "Save"
                Dim saved As Boolean = False
                ' The status bar reports whichever Boolean SaveFiles returns.
                saved = SaveFiles()
                If (saved) Then
                    StatusHelptext.Text = "File is Saved"
                Else
                    StatusHelptext.Text = "File is not Saved"
                End If
            Case "New"
                ClearAll()
                ' After clearing the design, the view switches to the design tab so the empty
                ' layout is shown.
                C1DockingTabControl.SelectedTab = C1DockingTab_Design
            Case "Open"
                If lstTypesList.Items.Count > 0 Then

                    ' SelectedListIndex is a form field, not read from the list here.
                    ' OpenPanelTypeSelected reads the list's own SelectedIndex.
                    If SelectedListIndex < 0 Then
                        MsgBox("Please select one type to open.", vbInformation, sTITLE)
                        Exit Sub
                    End If

                    OpenPanelTypeSelected()
                Else 'no item in list
                    MsgBox("No saved Storage Types.", MsgBoxStyle.Information, sTITLE)
                    Exit Sub
                End If

            Case "Preview"
                Exit Sub

            Case "Delete"
                Dim fileName As String = vbNullString
                ' MultiselectedIndex refills SelectedTypes and returns the number of selected
                ' items, not an index.
                SelectedListIndex = MultiselectedIndex()

                If SelectedListIndex > 0 Then
                    For i As Integer = 0 To lstTypesList.Items.Count - 1
                        ' Records whether the type currently being edited is among the selected
                        ' entries. If it is and the delete succeeds, the design is cleared.
                        If SelectedTypes(i) = Me.StorageTypeName & ".pty" Then
                            fileName = SelectedTypes(i)
                        End If
                    Next
                End If

                If cmm.DeletSelectedType(lstTypesList, strTheProjectPath, strThe3DSym_Dir, strTheSIFFiles_Dir) Then
                    If fileName = Me.StorageTypeName & ".pty" Then
                        ClearAll()
                    End If
                End If


            Case "Refresh"
                ' Only repaints the list; its items are not reloaded here.
                lstTypesList.Refresh()

            Case "Select"
                ' Selects every entry, which depends on the list allowing multiple selection.
                For i As Integer = 0 To lstTypesList.Items.Count - 1
                    lstTypesList.SetSelected(i, True)
                Next

            Case Else

        End Select

    End Sub


    Private Sub lstTypesList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstTypesList.DoubleClick
        OpenPanelTypeSelected()
    End Sub

    Private Sub lstTypesList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstTypesList.KeyDown
        Select Case e.KeyCode
            Case Keys.Delete
                ' The Delete key goes through cmm.DeletPanelTypeSelected. Its result is not
                ' checked, so the open design is not cleared from here.
                cmm.DeletPanelTypeSelected(lstTypesList, strTheProjectPath, strThe3DSym_Dir, strTheSIFFiles_Dir)

            Case Keys.Enter
                ' Enter opens only when the SelectedListIndex field is non-negative.
                If SelectedListIndex >= 0 Then
                    OpenPanelTypeSelected()
                End If

        End Select
    End Sub

    Private Function FileAlreadOpen(ByVal fileName As String) As Boolean

        ' Matches list entries of the form name + ".pty" against StorageTypeName. StorageTypeName
        ' is kept in step with cboTypes by cboTypes_TextChanged.
        If FileOpened AndAlso fileName = (StorageTypeName & ".pty") Then
            MsgBox("File already opened", MsgBoxStyle.Information, "Open File")
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Loads the type selected in the list from the project folder. If it is already open, the
    ''' method stops before anything changes.
    ''' </summary>
    Private Sub OpenPanelTypeSelected()


        Dim selectedLstIndex As Integer = lstTypesList.SelectedIndex
        Dim fileName As String
        Dim fullFileName As String

        If selectedLstIndex >= 0 Then

            fileName = lstTypesList.Items(selectedLstIndex)
            fullFileName = strTheProjectPath & "\" & fileName

            ' This check must come before cboTypes.Text is set. Setting the text changes
            ' StorageTypeName through cboTypes_TextChanged, and the comparison would then always
            ' match.
            If FileAlreadOpen(fileName) Then Exit Sub

            ' Drops the last four characters, the ".pty" extension, so "36A.pty" becomes "36A".
            ' This assumes the name is at least four characters long.
            cboTypes.Text = fileName.Substring(0, fileName.Length - 4)
            If Load_PTY(fullFileName) Then
                ' The selection is set while the list is in single-selection mode, and then
                ' multi-extended selection is restored.
                lstTypesList.SelectionMode = SelectionMode.One
                lstTypesList.SelectedIndex = selectedLstIndex
                lstTypesList.SelectionMode = SelectionMode.MultiExtended
                Application.DoEvents()
            Else
                ' A failed load empties the name box, which through TextChanged also clears
                ' StorageTypeName.
                cboTypes.Text = ""
            End If


        Else 'no list index selected
            MsgBox("Please select a panel type to open.", MsgBoxStyle.Information, "Open file")
        End If
    End Sub

    Private Function MultiselectedIndex() As Integer

        ' SelectedTypes is resized to the list length on every call. Unselected positions stay
        ' Nothing, and selected names keep their list positions.
        ReDim SelectedTypes(lstTypesList.Items.Count - 1)
        Dim selItemCount As Integer
        Dim i As Integer
        For i = 0 To lstTypesList.Items.Count - 1
            If lstTypesList.GetSelected(i) = True Then
                selItemCount = selItemCount + 1
                SelectedTypes(i) = lstTypesList.Items(i)
            End If

        Next i

        ' For an empty list the loop does not run and the count is 0.
        MultiselectedIndex = selItemCount
    End Function

    Private Sub txtDescription_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.MouseHover

        SetToolTips(sender, txtDescription.Text, "", ToolTipIcon.None)

    End Sub

    Private Sub txtPanelTypeDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.TextChanged
        ' Keeps the stored description in step with the text box on every change.
        storageTypeDescription = txtDescription.Text

    End Sub

    Private Sub txtPanelTypeDescription_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.Leave
        SetToolTips(sender, "", "", ToolTipIcon.None)
    End Sub

    Private Sub cboTypes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboTypes.KeyPress

        ' Keys that InvalidKeyChar rejects are marked handled, so they never reach the combo text.
        e.Handled = cValidation.InvalidKeyChar(e)

    End Sub

    Private Sub cboTypes_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTypes.KeyUp, txtDescription.KeyUp
        If e.KeyCode = Keys.Enter Then
            ' Enter saves from either the name box or the description box, but only once a type
            ' name has been typed.
            If cboTypes.Text <> vbNullString Then
                SaveFiles()
            End If
        End If

    End Sub

    Private Sub cboTypes_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboTypes.MouseMove

        ' The hint shows only while the name is under the 20-character limit that cboTypes_KeyDown
        ' warns about.
        If cboTypes.Text.Length < 20 Then
            Status_Text_Icon("Enter Type Name.")
        End If
    End Sub

    'Set cboTypes items
    Private Sub cboTypes_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTypes.DropDown
        ' Fills the drop-down with suggested names made from the total base width plus a letter.
        ' Character codes 65 to 90 are A to Z, so a width of 96 gives 96A through 96Z, 26 items.
        Dim i As Integer
        Dim strTypeName As String = cboTypes.Text
        ' clear the contents of the combo list 
        cboTypes.Items.Clear()
        ' add naming suffix
        For i = 65 To 90
            cboTypes.Items.Add(Me.TotalBaseWidth.ToString + Chr(i))
        Next
        ' Puts back the text that was in the box before the items were cleared.
        cboTypes.Text = strTypeName
    End Sub
    Private Sub InvalidKeyMsg()
        MsgBox("A file name cannot contain space  or any of the following characters: " & Chr(13) & "\ / : * ? '< > |", MsgBoxStyle.Critical, sTITLE)
    End Sub

    Private Sub cboTypes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTypes.KeyDown

        ' From 20 characters on, only a warning is shown, and Enter no longer moves focus to the
        ' description.
        If cboTypes.Text.Length >= 20 Then
            Status_Text_Icon("Type name must have no space and no longer than 20 characters")
        Else
            If e.KeyValue = Keys.Enter Then
                txtDescription.Focus()
            End If
        End If

    End Sub

    Private Sub cboTypes_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTypes.TextChanged
        ' StorageTypeName is what FileAlreadOpen and the Delete branch compare against, so it has
        ' to follow every text change.
        StorageTypeName = cboTypes.Text
    End Sub

    Private Sub Status_Text_Icon(ByVal txt As String, Optional ByVal imgName As Image = Nothing)

        ' Always writes to the first status bar item. When no image is passed, the default button
        ' image is shown.
        Dim statusItem As ToolStripItem = StatusBar.Items(0)
        statusItem.Text = txt
        If imgName Is Nothing Then
            statusItem.Image = My.Resources.Button_Default
        Else
            statusItem.Image = imgName
        End If
        statusItem = Nothing

    End Sub

    Private Sub Flip()
        ' With no bases there is nothing to flip.
        If baseCount <= 0 Then Exit Sub
        If AppPlanningModel = cStorage.PlanningModel.BackToBack Then
            FlipHorizontal_2()
            ' After a back-to-back flip to side two, the filler option dialog is shown the first
            ' time. Both filler panels are then made visible, so later flips skip the dialog.
            If workingOnLocation = cStorage.StorageLocations.SideTwo Then
                If cFillerPanel(0).Visible = False Then
                    Dim frmFiller As New frmFillerPanelOption
                    frmFiller.ShowDialog()
                    frmFiller.Dispose()
                    cFillerPanel(1).Visible = True
                    cFillerPanel(0).Visible = True

                End If
            End If

        Else
            FlipHorizontal()
        End If

    End Sub

    Private Sub lblSide_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSide.Click
        Flip()
    End Sub

    Private Sub lblSide_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSide.MouseHover

        ' The tooltip names the side the next flip goes to. In-line mode reads workingOnSide, and
        ' back-to-back mode reads workingOnLocation.
        If AppPlanningModel = cStorage.PlanningModel.InLine Then
            If workingOnSide = cStorage.StorageSide.Front Then
                ToolTip.SetToolTip(lblSide, "Flip to the back of base units.")
                Me.tbFlipBackFront.ToolTipText = "Flip to the back of base units"
            Else
                ToolTip.SetToolTip(lblSide, "Flip to the front of base units.")
                Me.tbFlipBackFront.ToolTipText = "Flip to the front of base units."
            End If

        Else
            If workingOnLocation = cStorage.StorageLocations.SideOne Then
                ToolTip.SetToolTip(lblSide, "Flip to the back of base units.")
                Me.tbFlipBackFront.ToolTipText = "Flip to the back of base units"
            Else
                ToolTip.SetToolTip(lblSide, "Flip to the front of base units.")
                Me.tbFlipBackFront.ToolTipText = "Flip to the front of base units."
            End If

        End If
    End Sub

    Private Sub pnlDesigner_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnldesigner.SizeChanged

        ' When the designer is at least as wide as its container, auto-scroll is turned on and the
        ' form grows 20 pixels. When it fits again, both are undone. ScrollVisible makes each
        ' change happen once, so the height does not drift.
        If pnldesigner.Width >= pnlContainer.Width Then
            If ScrollVisible = False Then
                pnlContainer.Invalidate()
                pnlContainer.AutoScroll = True
                pnlContainer.SetAutoScrollMargin(5, 5)
                Me.Height = Me.Height + 20
                ScrollVisible = True
            End If
        Else
            If ScrollVisible Then
                pnlContainer.AutoScroll = False
                Me.Height = Me.Height - 20
                ScrollVisible = False
            End If

        End If

    End Sub

    Private Sub pnlContainer_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles pnlContainer.Scroll
        NewScrollValue = e.NewValue
        OldScrollValue = e.OldValue
        ' Both labels move by the scroll delta. Scrolling from 40 to 100 shifts each Left by 60,
        ' and scrolling back shifts it by -60.
        Dim changeValue As Integer = NewScrollValue - OldScrollValue
        lblPlanningModel.Left = lblPlanningModel.Left + changeValue
        lblSide.Left = lblSide.Left + changeValue
    End Sub

End Class
