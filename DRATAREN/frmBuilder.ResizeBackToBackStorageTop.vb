' Snaps the width of the current storage top to whole supporting base units and then updates its
' derived width, part number and label. The top's first base is found through its FirstBaseIndex,
' and the chain continues through up to three more bases by following each base's NextIndex. The
' top's width is compared against running sums of those base widths to choose how many extra bases
' it spans (0 to 3). The matching StorageTopSpan…_2 method is then called with the first base
' index and that count. Shared form state is read and written throughout: cStorageTop, cBase,
' currentBaseTopIndex, lblTopPartnumber and typeChanged.
Imports PBComm.clsMicrodesk
Imports System
Imports System.IO.File
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports DRATAREN.mBaseUnit
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works on cStorageTop(currentBaseTopIndex), which must already hold a valid index. It changes
    ''' nothing unless the planning model is BackToBack.
    ''' </summary>
    Private Sub ResizedStorageTopToTheBase_2()

        Dim storageBaseIndex As Integer

        ' FirstBaseIndex is used without a check, so the top must already reference an existing
        ' base.
        storageBaseIndex = cStorageTop(currentBaseTopIndex).FirstBaseIndex
        ' Width at or above this value switches from rounding at half of the next base to rounding
        ' down to the largest run of bases that fits.
        Dim MaxLimitStorageTopWidth As Integer = 480


        ' In any other planning model the whole method does nothing, including the typeChanged
        ' flag and label update at the end.
        If AppPlanningModel = cStorage.PlanningModel.BackToBack Then

            Dim nextBaseIndex As Integer
            Dim nextNextBaseIndex As Integer
            Dim nextNextNextBaseIndex As Integer

            ' Each later index is forced to -1 when its predecessor is missing, so the branches
            ' below can test only the deepest index to learn how many following bases exist.
            nextBaseIndex = cBase(storageBaseIndex).NextIndex
            If nextBaseIndex >= 0 Then
                nextNextBaseIndex = cBase(nextBaseIndex).NextIndex
            Else
                nextNextBaseIndex = -1
            End If
            If nextNextBaseIndex >= 0 Then
                nextNextNextBaseIndex = cBase(nextNextBaseIndex).NextIndex
            Else
                nextNextNextBaseIndex = -1
            End If


            ' With an unplaced first base, or one that has no following base, the width is left as
            ' is and no span method runs, but the refresh block below still executes.
            If cBase(storageBaseIndex).Placed = True Then
                'resize top to the support that is set
                If nextNextNextBaseIndex >= 0 Then 'three supports to place

                    ' Three following bases: width at or below the first base always collapses to
                    ' that single base.
                    If cStorageTop(currentBaseTopIndex).Width <= cBase(storageBaseIndex).Width Then
                        cStorageTop(currentBaseTopIndex).Width = cBase(storageBaseIndex).Width
                        Me.StorageTopSpan0BaseUnit_2(storageBaseIndex, 0)
                    ElseIf cStorageTop(currentBaseTopIndex).Width >= MaxLimitStorageTopWidth Then
                        ' Wide regime, rounding down: with four 200-wide bases, width 500 is under
                        ' 600, so it becomes 400 spanning one extra base; width exactly 600 passes
                        ' to the next test and stays 600.
                        If cStorageTop(currentBaseTopIndex).Width < cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width Then
                            cStorageTop(currentBaseTopIndex).Width = cBase(storageBaseIndex).Width
                            Me.StorageTopSpan0BaseUnit_2(storageBaseIndex, 0)

                        ElseIf cStorageTop(currentBaseTopIndex).Width < cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width + cBase(nextNextBaseIndex).Width Then
                            cStorageTop(currentBaseTopIndex).Width = cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width
                            Me.StorageTopSpan1BaseUnit_2(storageBaseIndex, 1)

                        ElseIf cStorageTop(currentBaseTopIndex).Width < cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width + cBase(nextNextBaseIndex).Width + cBase(nextNextNextBaseIndex).Width Then

                            cStorageTop(currentBaseTopIndex).Width = cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width + cBase(nextNextBaseIndex).Width
                            Me.StorageTopSpan2BaseUnits_2(storageBaseIndex, 2)

                        Else

                            ' Width at or beyond all four bases is capped at their total.
                            cStorageTop(currentBaseTopIndex).Width = cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width + cBase(nextNextBaseIndex).Width + cBase(nextNextNextBaseIndex).Width
                            Me.StorageTopSpan3BaseUnits_2(storageBaseIndex, 3)
                        End If


                    ElseIf cStorageTop(currentBaseTopIndex).Width < cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width / 2 Then
                        ' Narrow regime, rounding at half the next base: with 200-wide bases, 290
                        ' is below 300 and drops to 200. Because / yields a Double, a 150-wide
                        ' base gives a threshold of exactly 75 more.
                        cStorageTop(currentBaseTopIndex).Width = cBase(storageBaseIndex).Width
                        Me.StorageTopSpan0BaseUnit_2(storageBaseIndex, 0)

                    ElseIf cStorageTop(currentBaseTopIndex).Width >= cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width / 2 And cStorageTop(currentBaseTopIndex).Width <= cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width Then

                        ' Continuing that example, 300 up to 400 snaps up to 400, spanning one
                        ' extra base.
                        cStorageTop(currentBaseTopIndex).Width = cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width
                        Me.StorageTopSpan1BaseUnit_2(storageBaseIndex, 1)

                    ElseIf cStorageTop(currentBaseTopIndex).Width > cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width And cStorageTop(currentBaseTopIndex).Width < cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width + cBase(nextNextBaseIndex).Width / 2 Then
                        ' Width just over two bases but short of half the third rounds back to two
                        ' bases, e.g. 450 with 200-wide bases becomes 400.
                        cStorageTop(currentBaseTopIndex).Width = cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width
                        Me.StorageTopSpan1BaseUnit_2(storageBaseIndex, 1)

                    ElseIf cStorageTop(currentBaseTopIndex).Width >= cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width + cBase(nextNextBaseIndex).Width / 2 And cStorageTop(currentBaseTopIndex).Width <= cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width + cBase(nextNextBaseIndex).Width Then

                        ' From half of the third base up to the full three, it snaps up to three
                        ' bases.
                        cStorageTop(currentBaseTopIndex).Width = cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width + cBase(nextNextBaseIndex).Width
                        Me.StorageTopSpan2BaseUnits_2(storageBaseIndex, 2)

                    ElseIf cStorageTop(currentBaseTopIndex).Width > cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width + cBase(nextNextBaseIndex).Width And cStorageTop(currentBaseTopIndex).Width < cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width + cBase(nextNextBaseIndex).Width + cBase(nextNextNextBaseIndex).Width / 2 Then
                        'last support is removed

                        cStorageTop(currentBaseTopIndex).Width = cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width + cBase(nextNextBaseIndex).Width
                        ' Past three bases but short of half the fourth rounds back to three.
                        Me.StorageTopSpan2BaseUnits_2(storageBaseIndex, 2)

                    ElseIf cStorageTop(currentBaseTopIndex).Width >= cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width + cBase(nextNextBaseIndex).Width + cBase(nextNextNextBaseIndex).Width / 2 And cStorageTop(currentBaseTopIndex).Width < cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width + cBase(nextNextBaseIndex).Width + cBase(nextNextNextBaseIndex).Width Then

                        ' From half of the fourth base up to just under all four, it snaps up to
                        ' four bases.
                        cStorageTop(currentBaseTopIndex).Width = cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width + cBase(nextNextBaseIndex).Width + cBase(nextNextNextBaseIndex).Width

                        Me.StorageTopSpan3BaseUnits_2(storageBaseIndex, 3)

                        ' BeforeShort is copied from the fourth base only in this band; the
                        ' at-or-above-four branch below leaves it unchanged.
                        cStorageTop(currentBaseTopIndex).BeforeShort = cBase(nextNextNextBaseIndex).BeforeShort

                    ElseIf cStorageTop(currentBaseTopIndex).Width >= cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width + cBase(nextNextBaseIndex).Width + cBase(nextNextNextBaseIndex).Width Then
                        ' Width already at or over four bases is capped at their total.
                        cStorageTop(currentBaseTopIndex).Width = cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width + cBase(nextNextBaseIndex).Width + cBase(nextNextNextBaseIndex).Width

                        Me.StorageTopSpan3BaseUnits_2(storageBaseIndex, 3)

                    End If
                ElseIf nextNextBaseIndex >= 0 Then
                    '2 suppots
                    If cStorageTop(currentBaseTopIndex).Width <= cBase(storageBaseIndex).Width Then
                        ' Two following bases: the same scheme applies, with the maximum at three
                        ' bases.
                        cStorageTop(currentBaseTopIndex).Width = cBase(storageBaseIndex).Width
                        Me.StorageTopSpan0BaseUnit_2(storageBaseIndex, 0)
                    ElseIf cStorageTop(currentBaseTopIndex).Width >= MaxLimitStorageTopWidth Then

                        ' Wide regime, rounding down across at most three bases.
                        If cStorageTop(currentBaseTopIndex).Width < cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width Then
                            cStorageTop(currentBaseTopIndex).Width = cBase(storageBaseIndex).Width
                            Me.StorageTopSpan0BaseUnit_2(storageBaseIndex, 0)

                        ElseIf cStorageTop(currentBaseTopIndex).Width < cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width + cBase(nextNextBaseIndex).Width Then
                            cStorageTop(currentBaseTopIndex).Width = cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width

                            Me.StorageTopSpan1BaseUnit_2(storageBaseIndex, 1)

                        Else
                            ' Width at or above all three bases is capped at their total.
                            cStorageTop(currentBaseTopIndex).Width = cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width + cBase(nextNextBaseIndex).Width
                            Me.StorageTopSpan2BaseUnits_2(storageBaseIndex, 2)
                        End If

                    ElseIf cStorageTop(currentBaseTopIndex).Width < cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width / 2 Then
                        ' Below first base plus half the second, it falls back to one base.
                        cStorageTop(currentBaseTopIndex).Width = cBase(storageBaseIndex).Width
                        Me.StorageTopSpan0BaseUnit_2(storageBaseIndex, 0)

                    ElseIf cStorageTop(currentBaseTopIndex).Width >= cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width / 2 And cStorageTop(currentBaseTopIndex).Width <= cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width Then

                        cStorageTop(currentBaseTopIndex).Width = cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width
                        Me.StorageTopSpan1BaseUnit_2(storageBaseIndex, 1)

                    ElseIf cStorageTop(currentBaseTopIndex).Width > cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width And cStorageTop(currentBaseTopIndex).Width < cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width + cBase(nextNextBaseIndex).Width / 2 Then
                        cStorageTop(currentBaseTopIndex).Width = cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width
                        Me.StorageTopSpan1BaseUnit_2(storageBaseIndex, 1)

                    ElseIf cStorageTop(currentBaseTopIndex).Width >= cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width + cBase(nextNextBaseIndex).Width / 2 And cStorageTop(currentBaseTopIndex).Width < cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width + cBase(nextNextBaseIndex).Width Then

                        ' From half of the third base up to just under all three, it rounds up to
                        ' three.
                        cStorageTop(currentBaseTopIndex).Width = cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width + cBase(nextNextBaseIndex).Width
                        Me.StorageTopSpan2BaseUnits_2(storageBaseIndex, 2)


                    ElseIf cStorageTop(currentBaseTopIndex).Width >= cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width + cBase(nextNextBaseIndex).Width Then

                        ' At or above three bases, capped at three.
                        cStorageTop(currentBaseTopIndex).Width = cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width + cBase(nextNextBaseIndex).Width
                        Me.StorageTopSpan2BaseUnits_2(storageBaseIndex, 2)

                    End If
                ElseIf nextBaseIndex >= 0 Then
                    'set last support
                    If cStorageTop(currentBaseTopIndex).Width <= cBase(storageBaseIndex).Width Then
                        ' One following base: the choice is only between one and two bases.
                        cStorageTop(currentBaseTopIndex).Width = cBase(storageBaseIndex).Width
                        Me.StorageTopSpan0BaseUnit_2(storageBaseIndex, 0)
                    ElseIf cStorageTop(currentBaseTopIndex).Width >= MaxLimitStorageTopWidth Then

                        ' Wide regime, rounding down: two bases only once the width reaches their
                        ' full sum.
                        If cStorageTop(currentBaseTopIndex).Width < cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width Then
                            cStorageTop(currentBaseTopIndex).Width = cBase(storageBaseIndex).Width
                            Me.StorageTopSpan0BaseUnit_2(storageBaseIndex, 0)

                        Else
                            cStorageTop(currentBaseTopIndex).Width = cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width
                            Me.StorageTopSpan1BaseUnit_2(storageBaseIndex, 1)
                        End If

                    ElseIf cStorageTop(currentBaseTopIndex).Width >= cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width / 2 Then
                        ' Narrow regime: at least half of the second base rounds up to both.
                        cStorageTop(currentBaseTopIndex).Width = cBase(storageBaseIndex).Width + cBase(nextBaseIndex).Width
                        Me.StorageTopSpan1BaseUnit_2(storageBaseIndex, 1)
                    Else
                        cStorageTop(currentBaseTopIndex).Width = cBase(storageBaseIndex).Width
                        Me.StorageTopSpan0BaseUnit_2(storageBaseIndex, 0)
                    End If
                End If
            End If
            ' Set whenever the model is BackToBack, even if no resize happened above.
            typeChanged = True
            With cStorageTop(currentBaseTopIndex)
                ' The stored width is divided by 5 before conversion, e.g. 400 gives "80". A width
                ' that is not a multiple of 5 passes a fractional string.
                .TopWidth = ConvertStorageWidth_Str_BW(CStr(.Width / 5))
                ' The part number is recomputed from the index after the width change, then shown
                ' on the label that shares the same index.
                .Partnumber = StorageTopPartnumber(currentBaseTopIndex)
                lblTopPartnumber(currentBaseTopIndex).Text = .Partnumber
                ' Placement state is reset to the default after every pass.
                .Placeable = cStorage.PlaceMent.Default_Place
                ' Called last, after the width, part number and placement have all been updated.
                .Refresh()
            End With
        End If
    End Sub

End Class
