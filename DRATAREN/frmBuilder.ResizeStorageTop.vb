' Snaps a storage top's width to the combined width of the adjacent placed base units beneath it,
' and shifts base units sideways so each one follows on from the right edge of the one before it.
' ResizeStorageTopToTheBase starts at the top's FirstBaseIndex and walks toward higher slots on
' the front side and lower slots otherwise. It picks a span of one to four units, stores the
' snapped width and calls the matching StorageTopSpan routine. It then refreshes the top's width
' code, part number and label. MoveNextObjectUpToRight carries a running right edge through cBase
' and passes each unit to AlignObjectsToBase, which hands it to AlignToRight unless it is the unit
' that started the move. Both rely on shared form state: currentBaseTopIndex, workingOnSide,
' workingOnLocation, AppPlanningModel and the Tag of lblHandleHorizontal.
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region "Resize"

#Region "Storage Topwidth"
    ''' <summary>
    ''' Works on the top at currentBaseTopIndex. Each branch that assigns Width sets it to an exact
    ''' sum of consecutive cBase widths counted from FirstBaseIndex, so the top ends on a unit edge.
    ''' Units beyond the start unit are counted only while consecutive slots are placed. If the
    ''' start unit and its first neighbour are not both placed, Width is left as it is, but the
    ''' updates after the side branches still run.
    ''' </summary>
    Private Sub ResizeStorageTopToTheBase()
        Dim index As Integer
        ' Switches between the two rounding modes. At or above this width, each branch rounds down
        ' to the largest whole number of units that fits. Below it, each boundary sits halfway
        ' across the next unit. For two units of 300, a width of 420 is under 300 + 150 and
        ' becomes 300, while 460 becomes 600.
        Dim w As Integer = 480

        ' Every span is counted outward from this start slot.
        index = cStorageTop(currentBaseTopIndex).FirstBaseIndex

        ' The front side extends the span through index + 1, + 2 and + 3; any other side extends
        ' it through index - 1, - 2 and - 3.
        If workingOnSide = cStorage.StorageSide.Front Then
            ' Slot 9 is the highest slot this code addresses. A top starting there has no
            ' right-hand neighbour, so the method returns before Width, TopWidth, Partnumber or
            ' typeChanged are touched.
            If index + 1 > 9 Then
                Exit Sub
            End If
            ' Uses the non-short-circuit And, so both slots are read; that is harmless here
            ' because index + 1 is at most 9.
            If cBase(index).Placed = True And cBase(index + 1).Placed = True Then
                ' Past slot 9 there is no third unit, so the two-unit rule below applies.
                If index + 2 <= 9 AndAlso cBase(index + 2).Placed = True Then
                    ' Past slot 9 there is no fourth unit, so the three-unit rule below applies.
                    If index + 3 <= 9 AndAlso cBase(index + 3).Placed = True Then
                        ' Four consecutive placed units. Whichever rounding mode would apply, a
                        ' width no wider than the start unit snaps to that unit alone.
                        If cStorageTop(currentBaseTopIndex).Width <= cBase(index).Width Then
                            cStorageTop(currentBaseTopIndex).Width = cBase(index).Width
                            ' The second argument is the number of units added to the start unit,
                            ' 0 here, and it always matches the sum just stored in Width.
                            Call StorageTopSpan0BaseUnit(index, 0)
                        ElseIf cStorageTop(currentBaseTopIndex).Width >= w Then
                            ' Round-down mode compares against the next larger sum each time. For
                            ' units of 300 each, a width of 1000 is not under 600 or 900 but is
                            ' under 1200, so it snaps to 900 across three units.
                            If cStorageTop(currentBaseTopIndex).Width < cBase(index).Width + cBase(index + 1).Width Then
                                cStorageTop(currentBaseTopIndex).Width = cBase(index).Width
                                Call StorageTopSpan0BaseUnit(index, 0)
                            ElseIf cStorageTop(currentBaseTopIndex).Width < cBase(index).Width + cBase(index + 1).Width + cBase(index + 2).Width Then
                                cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index + 1).Width
                                Call StorageTopSpan1BaseUnit(index, 1)
                            ElseIf cStorageTop(currentBaseTopIndex).Width < cBase(index).Width + cBase(index + 1).Width + cBase(index + 2).Width + cBase(index + 3).Width Then
                                cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index + 1).Width + cBase(index + 2).Width
                                Call StorageTopSpan2BaseUnits(index, 2)
                            Else
                                ' Any width at or above the four-unit sum is clamped to that sum;
                                ' four units is the most this method ever spans.
                                cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index + 1).Width + cBase(index + 2).Width + cBase(index + 3).Width
                                Call StorageTopSpan3BaseUnits(index, 3)
                            End If
                        Else
                            ' Half-unit mode, reached when the width is above the start unit but
                            ' below w. For units of 200 each, 290 is under 200 + 100 and snaps to
                            ' 200. Because / is floating-point division, an odd unit width gives a
                            ' boundary such as 150.5 for a 301 unit.
                            If cStorageTop(currentBaseTopIndex).Width < cBase(index).Width + cBase(index + 1).Width / 2 Then
                                cStorageTop(currentBaseTopIndex).Width = cBase(index).Width
                                Call StorageTopSpan0BaseUnit(index, 0)
                            ElseIf cStorageTop(currentBaseTopIndex).Width >= cBase(index).Width + cBase(index + 1).Width / 2 And cStorageTop(currentBaseTopIndex).Width <= cBase(index).Width + cBase(index + 1).Width Then
                                ' A width from the midpoint of the second unit up to the two-unit
                                ' sum rounds up to that sum.
                                cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index + 1).Width
                                Call StorageTopSpan1BaseUnit(index, 1)
                            ElseIf cStorageTop(currentBaseTopIndex).Width > cBase(index).Width + cBase(index + 1).Width And cStorageTop(currentBaseTopIndex).Width < cBase(index).Width + cBase(index + 1).Width + cBase(index + 2).Width / 2 Then
                                ' A width just past the two-unit sum but short of the third unit's
                                ' midpoint rounds back down. For units of 200 each, 450 lies
                                ' between 400 and 500 and becomes 400.
                                cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index + 1).Width
                                Call StorageTopSpan1BaseUnit(index, 1)
                            ElseIf cStorageTop(currentBaseTopIndex).Width >= cBase(index).Width + cBase(index + 1).Width + cBase(index + 2).Width / 2 And cStorageTop(currentBaseTopIndex).Width <= cBase(index).Width + cBase(index + 1).Width + cBase(index + 2).Width Then
                                ' From the third unit's midpoint up to the three-unit sum, the
                                ' width rounds up to three units.
                                cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index + 1).Width + cBase(index + 2).Width
                                Call StorageTopSpan2BaseUnits(index, 2)
                            ElseIf cStorageTop(currentBaseTopIndex).Width > cBase(index).Width + cBase(index + 1).Width + cBase(index + 2).Width And cStorageTop(currentBaseTopIndex).Width < cBase(index).Width + cBase(index + 1).Width + cBase(index + 2).Width + cBase(index + 3).Width / 2 Then
                                ' A width past three units but short of the fourth unit's midpoint
                                ' rounds back to three.
                                cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index + 1).Width + cBase(index + 2).Width
                                Call StorageTopSpan2BaseUnits(index, 2)
                            ElseIf cStorageTop(currentBaseTopIndex).Width >= cBase(index).Width + cBase(index + 1).Width + cBase(index + 2).Width + cBase(index + 3).Width / 2 And cStorageTop(currentBaseTopIndex).Width < cBase(index).Width + cBase(index + 1).Width + cBase(index + 2).Width + cBase(index + 3).Width Then
                                cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index + 1).Width + cBase(index + 2).Width + cBase(index + 3).Width
                                Call StorageTopSpan3BaseUnits(index, 3)
                                ' Only this branch, where the width was rounded up past the fourth
                                ' unit's midpoint, copies BeforeShort from the fourth unit. The
                                ' branch below also spans four units but leaves BeforeShort
                                ' unchanged.
                                cStorageTop(currentBaseTopIndex).BeforeShort = cBase(index + 3).BeforeShort
                            ElseIf cStorageTop(currentBaseTopIndex).Width >= cBase(index).Width + cBase(index + 1).Width + cBase(index + 2).Width + cBase(index + 3).Width Then
                                ' A width at or beyond the four-unit sum is clamped to it.
                                cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index + 1).Width + cBase(index + 2).Width + cBase(index + 3).Width
                                Call StorageTopSpan3BaseUnits(index, 3)
                            End If
                        End If
                    Else ' block 3 not placed
                        ' Three consecutive placed units. Both rounding modes work as above,
                        ' capped at three units.
                        If cStorageTop(currentBaseTopIndex).Width <= cBase(index).Width Then
                            cStorageTop(currentBaseTopIndex).Width = cBase(index).Width
                            Call StorageTopSpan0BaseUnit(index, 0)
                        ElseIf cStorageTop(currentBaseTopIndex).Width >= w Then
                            ' In round-down mode, a width short of the two-unit sum falls back to
                            ' the start unit alone.
                            If cStorageTop(currentBaseTopIndex).Width < cBase(index).Width + cBase(index + 1).Width Then
                                cStorageTop(currentBaseTopIndex).Width = cBase(index).Width
                                Call StorageTopSpan0BaseUnit(index, 0)
                            ElseIf cStorageTop(currentBaseTopIndex).Width < cBase(index).Width + cBase(index + 1).Width + cBase(index + 2).Width Then
                                cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index + 1).Width
                                Call StorageTopSpan1BaseUnit(index, 1)
                            Else
                                ' A width at or above the three-unit sum is clamped to it.
                                cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index + 1).Width + cBase(index + 2).Width
                                Call StorageTopSpan2BaseUnits(index, 2)
                            End If
                        Else
                            ' Half-unit mode capped at three units. With units of 300, 300 and
                            ' 300, a width of 470 is between 450 and 600 and becomes 600.
                            If cStorageTop(currentBaseTopIndex).Width < cBase(index).Width + cBase(index + 1).Width / 2 Then
                                cStorageTop(currentBaseTopIndex).Width = cBase(index).Width
                                Call StorageTopSpan0BaseUnit(index, 0)
                            ElseIf cStorageTop(currentBaseTopIndex).Width >= cBase(index).Width + cBase(index + 1).Width / 2 And cStorageTop(currentBaseTopIndex).Width <= cBase(index).Width + cBase(index + 1).Width Then
                                cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index + 1).Width
                                Call StorageTopSpan1BaseUnit(index, 1)
                            ElseIf cStorageTop(currentBaseTopIndex).Width > cBase(index).Width + cBase(index + 1).Width And cStorageTop(currentBaseTopIndex).Width < cBase(index).Width + cBase(index + 1).Width + cBase(index + 2).Width / 2 Then
                                cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index + 1).Width
                                Call StorageTopSpan1BaseUnit(index, 1)
                            ElseIf cStorageTop(currentBaseTopIndex).Width >= cBase(index).Width + cBase(index + 1).Width + cBase(index + 2).Width / 2 And cStorageTop(currentBaseTopIndex).Width < cBase(index).Width + cBase(index + 1).Width + cBase(index + 2).Width Then
                                cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index + 1).Width + cBase(index + 2).Width
                                Call StorageTopSpan2BaseUnits(index, 2)
                            ElseIf cStorageTop(currentBaseTopIndex).Width >= cBase(index).Width + cBase(index + 1).Width + cBase(index + 2).Width Then
                                cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index + 1).Width + cBase(index + 2).Width
                                Call StorageTopSpan2BaseUnits(index, 2)
                            End If
                        End If
                    End If
                Else ' block 2 nog niet geplaatst
                    ' Only the start unit and its neighbour are placed, so the top covers one or
                    ' two units.
                    If cStorageTop(currentBaseTopIndex).Width <= cBase(index).Width Then
                        cStorageTop(currentBaseTopIndex).Width = cBase(index).Width
                        Call StorageTopSpan0BaseUnit(index, 0)
                    ElseIf cStorageTop(currentBaseTopIndex).Width >= w Then
                        ' At or above w, anything short of the two-unit sum drops back to one
                        ' unit. For units of 300, a width of 500 becomes 300.
                        If cStorageTop(currentBaseTopIndex).Width < cBase(index).Width + cBase(index + 1).Width Then
                            cStorageTop(currentBaseTopIndex).Width = cBase(index).Width
                            Call StorageTopSpan0BaseUnit(index, 0)
                        Else
                            cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index + 1).Width
                            Call StorageTopSpan1BaseUnit(index, 1)
                        End If
                    Else
                        ' Below w, the single boundary is the second unit's midpoint. For units of
                        ' 300, 449 snaps to 300 and 450 snaps to 600.
                        If cStorageTop(currentBaseTopIndex).Width >= cBase(index).Width + cBase(index + 1).Width / 2 Then
                            cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index + 1).Width
                            Call StorageTopSpan1BaseUnit(index, 1)
                        Else
                            cStorageTop(currentBaseTopIndex).Width = cBase(index).Width
                            Call StorageTopSpan0BaseUnit(index, 0)
                        End If
                    End If
                End If
            End If
        Else
            ' Counting runs downward on this side, so slot 0 has no left neighbour. The method
            ' returns without updating anything, as it does for slot 9 on the front. Or evaluates
            ' both tests, and a negative start slot also returns here.
            If index - 1 < 0 Or index < 0 Then
                Exit Sub
            End If
            ' Mirrors the front-side check, with the left neighbour in place of the right.
            If cBase(index).Placed = True And cBase(index - 1).Placed = True Then
                ' When index is 1, slot index - 2 does not exist, so the Else branch caps the span
                ' at two units.
                If index - 2 >= 0 Then
                    ' Four units are used only when slot index - 3 exists and is placed.
                    If index - 3 >= 0 AndAlso cBase(index - 3).Placed = True Then
                            ' Same rounding as the front four-unit case, using index - 1, - 2 and
                            ' - 3 in place of + 1, + 2 and + 3.
                            If cStorageTop(currentBaseTopIndex).Width <= cBase(index).Width Then
                                cStorageTop(currentBaseTopIndex).Width = cBase(index).Width
                                Call StorageTopSpan0BaseUnit(index, 0)
                            ElseIf cStorageTop(currentBaseTopIndex).Width >= w Then
                                ' Round-down mode. For units of 300 each, 700 is not under 600 but
                                ' is under 900, so it snaps to 600 across two units.
                                If cStorageTop(currentBaseTopIndex).Width < cBase(index).Width + cBase(index - 1).Width Then
                                    cStorageTop(currentBaseTopIndex).Width = cBase(index).Width
                                    Call StorageTopSpan0BaseUnit(index, 0)
                                ElseIf cStorageTop(currentBaseTopIndex).Width < cBase(index).Width + cBase(index - 1).Width + cBase(index - 2).Width Then
                                    cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index - 1).Width
                                    Call StorageTopSpan1BaseUnit(index, 1)
                                ElseIf cStorageTop(currentBaseTopIndex).Width < cBase(index).Width + cBase(index - 1).Width + cBase(index - 2).Width + cBase(index - 3).Width Then
                                    cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index - 1).Width + cBase(index - 2).Width
                                    Call StorageTopSpan2BaseUnits(index, 2)
                                Else
                                    ' The span is clamped to four units at most.
                                    cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index - 1).Width + cBase(index - 2).Width + cBase(index - 3).Width
                                    Call StorageTopSpan3BaseUnits(index, 3)
                                End If
                            Else
                                ' Half-unit mode, with boundaries at the midpoints of the
                                ' lower-numbered neighbours.
                                If cStorageTop(currentBaseTopIndex).Width < cBase(index).Width + cBase(index - 1).Width / 2 Then
                                    cStorageTop(currentBaseTopIndex).Width = cBase(index).Width
                                    Call StorageTopSpan0BaseUnit(index, 0)
                                ElseIf cStorageTop(currentBaseTopIndex).Width >= cBase(index).Width + cBase(index - 1).Width / 2 And cStorageTop(currentBaseTopIndex).Width <= cBase(index).Width + cBase(index - 1).Width Then
                                    cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index - 1).Width
                                    Call StorageTopSpan1BaseUnit(index, 1)
                                ElseIf cStorageTop(currentBaseTopIndex).Width > cBase(index).Width + cBase(index - 1).Width And cStorageTop(currentBaseTopIndex).Width < cBase(index).Width + cBase(index - 1).Width + cBase(index - 2).Width / 2 Then
                                    cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index - 1).Width
                                    Call StorageTopSpan1BaseUnit(index, 1)
                                ElseIf cStorageTop(currentBaseTopIndex).Width >= cBase(index).Width + cBase(index - 1).Width + cBase(index - 2).Width / 2 And cStorageTop(currentBaseTopIndex).Width <= cBase(index).Width + cBase(index - 1).Width + cBase(index - 2).Width Then
                                    cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index - 1).Width + cBase(index - 2).Width
                                    Call StorageTopSpan2BaseUnits(index, 2)
                                ElseIf cStorageTop(currentBaseTopIndex).Width > cBase(index).Width + cBase(index - 1).Width + cBase(index - 2).Width And cStorageTop(currentBaseTopIndex).Width < cBase(index).Width + cBase(index - 1).Width + cBase(index - 2).Width + cBase(index - 3).Width / 2 Then
                                    cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index - 1).Width + cBase(index - 2).Width
                                    Call StorageTopSpan2BaseUnits(index, 2)
                                ElseIf cStorageTop(currentBaseTopIndex).Width >= cBase(index).Width + cBase(index - 1).Width + cBase(index - 2).Width + cBase(index - 3).Width / 2 And cStorageTop(currentBaseTopIndex).Width < cBase(index).Width + cBase(index - 1).Width + cBase(index - 2).Width + cBase(index - 3).Width Then
                                    cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index - 1).Width + cBase(index - 2).Width + cBase(index - 3).Width
                                    Call StorageTopSpan3BaseUnits(index, 3)
                                    ' Mirrors the front side: BeforeShort is copied from the
                                    ' fourth unit, slot index - 3, only when the width was rounded
                                    ' up past that unit's midpoint.
                                    cStorageTop(currentBaseTopIndex).BeforeShort = cBase(index - 3).BeforeShort
                                ElseIf cStorageTop(currentBaseTopIndex).Width >= cBase(index).Width + cBase(index - 1).Width + cBase(index - 2).Width + cBase(index - 3).Width Then
                                    ' A width at or beyond the four-unit sum is clamped to it
                                    ' without touching BeforeShort.
                                    cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index - 1).Width + cBase(index - 2).Width + cBase(index - 3).Width
                                    Call StorageTopSpan3BaseUnits(index, 3)
                                End If
                            End If
                    Else ' third module not present
                        ' Reached when index is 2, or when slot index - 3 is not placed. Spans are
                        ' then limited to slots index, index - 1 and index - 2.
                        If cStorageTop(currentBaseTopIndex).Width <= cBase(index).Width Then
                            cStorageTop(currentBaseTopIndex).Width = cBase(index).Width
                            Call StorageTopSpan0BaseUnit(index, 0)
                        ElseIf cStorageTop(currentBaseTopIndex).Width >= w Then
                            ' Round-down mode capped at three units.
                            If cStorageTop(currentBaseTopIndex).Width < cBase(index).Width + cBase(index - 1).Width Then
                                cStorageTop(currentBaseTopIndex).Width = cBase(index).Width
                                Call StorageTopSpan0BaseUnit(index, 0)
                            ElseIf cStorageTop(currentBaseTopIndex).Width < cBase(index).Width + cBase(index - 1).Width + cBase(index - 2).Width Then
                                cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index - 1).Width
                                Call StorageTopSpan1BaseUnit(index, 1)
                            Else
                                cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index - 1).Width + cBase(index - 2).Width
                                Call StorageTopSpan2BaseUnits(index, 2)
                            End If
                        Else
                            ' Half-unit mode capped at three units. Widths at or past the
                            ' three-unit sum are clamped to it on the last branch.
                            If cStorageTop(currentBaseTopIndex).Width < cBase(index).Width + cBase(index - 1).Width / 2 Then
                                cStorageTop(currentBaseTopIndex).Width = cBase(index).Width
                                Call StorageTopSpan0BaseUnit(index, 0)
                            ElseIf cStorageTop(currentBaseTopIndex).Width >= cBase(index).Width + cBase(index - 1).Width / 2 And cStorageTop(currentBaseTopIndex).Width <= cBase(index).Width + cBase(index - 1).Width Then
                                cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index - 1).Width
                                Call StorageTopSpan1BaseUnit(index, 1)
                            ElseIf cStorageTop(currentBaseTopIndex).Width > cBase(index).Width + cBase(index - 1).Width And cStorageTop(currentBaseTopIndex).Width < cBase(index).Width + cBase(index - 1).Width + cBase(index - 2).Width / 2 Then
                                cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index - 1).Width
                                Call StorageTopSpan1BaseUnit(index, 1)
                            ElseIf cStorageTop(currentBaseTopIndex).Width >= cBase(index).Width + cBase(index - 1).Width + cBase(index - 2).Width / 2 And cStorageTop(currentBaseTopIndex).Width < cBase(index).Width + cBase(index - 1).Width + cBase(index - 2).Width Then
                                cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index - 1).Width + cBase(index - 2).Width
                                Call StorageTopSpan2BaseUnits(index, 2)
                            ElseIf cStorageTop(currentBaseTopIndex).Width >= cBase(index).Width + cBase(index - 1).Width + cBase(index - 2).Width Then
                                cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index - 1).Width + cBase(index - 2).Width
                                Call StorageTopSpan2BaseUnits(index, 2)
                            End If
                        End If
                    End If
                Else
                    ' Only slots 1 and 0 can be covered here, so the result is one or two units,
                    ' with the same two modes as the front two-unit case.
                    If cStorageTop(currentBaseTopIndex).Width <= cBase(index).Width Then
                        cStorageTop(currentBaseTopIndex).Width = cBase(index).Width
                        Call StorageTopSpan0BaseUnit(index, 0)
                    ElseIf cStorageTop(currentBaseTopIndex).Width >= w Then
                        If cStorageTop(currentBaseTopIndex).Width < cBase(index).Width + cBase(index - 1).Width Then
                            cStorageTop(currentBaseTopIndex).Width = cBase(index).Width
                            Call StorageTopSpan0BaseUnit(index, 0)
                        Else
                            cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index - 1).Width
                            Call StorageTopSpan1BaseUnit(index, 1)
                        End If
                    Else
                        ' Below w, the boundary is the midpoint of slot index - 1.
                        If cStorageTop(currentBaseTopIndex).Width >= cBase(index).Width + cBase(index - 1).Width / 2 Then
                            cStorageTop(currentBaseTopIndex).Width = cBase(index).Width + cBase(index - 1).Width
                            Call StorageTopSpan1BaseUnit(index, 1)
                        Else
                            cStorageTop(currentBaseTopIndex).Width = cBase(index).Width
                            Call StorageTopSpan0BaseUnit(index, 0)
                        End If
                    End If
                End If
            End If
        End If


        ' Set whenever execution passes the guards, even if Width ended up unchanged.
        typeChanged = True

        With cStorageTop(currentBaseTopIndex)
            ' TopWidth is built from Width divided by five as a string, so 600 gives "120". CStr
            ' uses the current culture, so a width not divisible by five gives a decimal with that
            ' culture's separator.
            .TopWidth = ConvertStorageWidth_Str_BW(CStr(.Width / 5))
            ' The part number is recomputed after Width has changed and copied into the label at
            ' the same index, keeping label and object in step.
            .Partnumber = StorageTopPartnumber(currentBaseTopIndex)
            lblTopPartnumber(currentBaseTopIndex).Text = .Partnumber
            ' Every resize that gets this far resets the placement state to Default_Place.
            .Placeable = cStorage.PlaceMent.Default_Place
            ' Redraws the top so the snapped width is shown.
            .Refresh()
        End With
    End Sub

#End Region


#End Region

    ''' <summary>
    ''' Cascades a horizontal move. NewRight starts as the edge to follow and is reused as the
    ''' running edge, so each unit that moves is aligned to the right edge of the unit handled just
    ''' before it. The method acts only when lblHandleHorizontal is tagged "Base", and that Tag must
    ''' be set, because ToString on a Nothing Tag throws.
    ''' </summary>
    Private Sub MoveNextObjectUpToRight(ByVal NewRight As Integer, ByVal baseIndex As Integer)

        If lblHandleHorizontal.Tag.ToString = "Base" Then
            Dim c As Integer

            ' In-line planning walks the slots in order from baseIndex: upward on the front side,
            ' downward otherwise.
            If AppPlanningModel = cStorage.PlanningModel.InLine Then
                If workingOnSide = cStorage.StorageSide.Front Then
                    ' The first pass is for baseIndex itself. AlignObjectsToBase skips that slot,
                    ' so the pass only replaces NewRight with the moved unit's own Right. The walk
                    ' stops at baseCount - 1.
                    For c = baseIndex To baseCount - 1
                        With cBase(c)
                            AlignObjectsToBase(c, NewRight, baseIndex)

                            ' Read after AlignObjectsToBase returns, so whatever position that
                            ' call leaves becomes the edge for the next unit.
                            NewRight = .Right
                        End With
                    Next
                Else
                    ' Walks from baseIndex down to slot 0, again starting from the moved unit's
                    ' own Right.
                    For c = baseIndex To 0 Step -1
                        With cBase(c)
                            AlignObjectsToBase(c, NewRight, baseIndex)

                            NewRight = .Right
                        End With
                    Next
                End If
            Else
                ' Outside in-line planning, all ten slots are scanned, ascending for SideOne and
                ' descending otherwise. A slot is handled only if it is not baseIndex, is placed
                ' and lies further right than the unit at baseIndex.
                If workingOnLocation = cStorage.StorageLocations.SideOne Then
                    For c = 0 To 9
                        If c <> baseIndex Then
                            With cBase(c)
                                If .Placed Then
                                    If .Left > cBase(baseIndex).Left Then
                                        ' A unit in the same storage location as the moved unit
                                        ' follows the running edge. Its opposite partner, when
                                        ' OppositeIndex is zero or more, is aligned to that unit's
                                        ' new Left.
                                        If .StorageLocation = cBase(baseIndex).StorageLocation Then
                                            AlignObjectsToBase(c, NewRight, baseIndex)
                                            If .OppositeIndex >= 0 Then
                                                AlignObjectsToBase(.OppositeIndex, .Left, baseIndex)
                                            End If
                                            ' Only same-location units advance the running edge,
                                            ' and slot order, not screen position, decides which
                                            ' unit follows which.
                                            NewRight = .Right
                                        Else
                                            ' A unit in another location with no opposite partner
                                            ' is aligned to the Right of the unit at its
                                            ' PreviousIndex instead of the running edge.
                                            ' PreviousIndex must be a valid slot here, or the
                                            ' lookup fails.
                                            If .OppositeIndex < 0 Then
                                                AlignObjectsToBase(c, cBase(.PreviousIndex).Right, baseIndex)
                                            End If
                                        End If

                                        ' When the top view is shown, its visible counterpart gets
                                        ' the unit's new Left so both views stay aligned.
                                        If boolShowTopView Then
                                            If cBaseTopView(c).Visible Then
                                                cBaseTopView(c).Left = .Left
                                            End If
                                        End If
                                    End If
                                End If
                            End With
                        End If
                    Next

                Else
                    ' Same handling as the SideOne loop, in descending slot order, so the running
                    ' edge passes between same-location units in the opposite sequence.
                    For c = 9 To 0 Step -1
                        If c <> baseIndex Then
                            With cBase(c)
                                If .Placed Then
                                    If .Left > cBase(baseIndex).Left Then
                                        If .StorageLocation = cBase(baseIndex).StorageLocation Then
                                            AlignObjectsToBase(c, NewRight, baseIndex)
                                            If .OppositeIndex >= 0 Then
                                                AlignObjectsToBase(.OppositeIndex, .Left, baseIndex)
                                            End If
                                            NewRight = .Right
                                        Else
                                            If .OppositeIndex < 0 Then
                                                AlignObjectsToBase(c, cBase(.PreviousIndex).Right, baseIndex)
                                            End If
                                        End If

                                        If boolShowTopView Then
                                            If cBaseTopView(c).Visible Then
                                                cBaseTopView(c).Left = .Left
                                            End If
                                        End If
                                    End If
                                End If
                            End With
                        End If
                    Next
                End If
            End If
        ElseIf lblHandleHorizontal.Tag.ToString = "Stanchionkit" Then
        End If

    End Sub

    ''' <summary>
    ''' Forwards to AlignToRight with the same three arguments. It skips the slot equal to test,
    ''' which the callers above pass as baseIndex, so the dragged unit is never realigned against
    ''' its own edge. It acts only while the horizontal handle is tagged "Base".
    ''' </summary>
    Private Sub AlignObjectsToBase(ByVal I As Integer, ByVal newRight As Integer, ByVal test As Integer)
        If Not I = test Then
            If lblHandleHorizontal.Tag.ToString = "Base" Then
                AlignToRight(I, newRight, test)
            End If
        End If
    End Sub

End Class
