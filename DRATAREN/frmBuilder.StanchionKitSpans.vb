' Snaps a stanchion kit's width to whole base units and spreads kit and storage-top data across
' the neighbouring bases it covers. ResizeStanchionKitToTheBase reads the current kit's first base
' and its requested Width. It picks a span of zero, one or two extra bases and calls the matching
' span routine. It then recomputes the kit's width and part number, along with the widths of its
' hutch shelf, the first base's overhead and the other kits stacked on that base. The routines
' share workingOnSide, currentStanchionIndex and the cBase and cStanchionKit arrays: on the front
' side the covered bases follow b, on the back side they precede it. StorageTopSpan3BaseUnits does
' the same copying for the storage top at currentBaseTopIndex and also moves each covered base's
' height label.
Imports System.Drawing.Drawing2D
Imports Microsoft.VisualBasic.Interaction
Imports Microsoft.VisualBasic.Information
Imports DRATAREN.cStorage
Imports DRATAREN.mBaseUnit
Imports DRATAREN.mDeclare
Imports DRATAREN.mDictionary
Imports com.c1.win.c1command
Imports PBComm
Imports System.Drawing.Printing

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region ":: Variables Declaration"

#Region ":: Arrays for Shelf Dimensions Labels"
    ' Array of Lables to refresh Dimesnion of Shelf



#End Region

#End Region

#Region ":: Span Shelf Subroutine"
    ''' <summary>
    ''' Stretches the current kit over b and the base theSpan steps away, copying b's height, kit
    ''' slots and overhead onto that base and pointing every kit listed there at the shared span.
    ''' Afterwards, if the base two steps away is still held by this kit, it is released.
    ''' ResizeStanchionKitToTheBase calls this only with theSpan = 1, so the released base is the
    ''' third one in the run.
    ''' </summary>
    Private Sub StanchionKitSpan1BaseUnit(ByVal b As Integer, ByVal theSpan As Integer)
        Dim c, i, j, k As Integer
        ' Create Identical Shelf To Other Bases

        ' The span's far base lies after b on the front side and before it on the back.
        Dim farBase As Integer = If(workingOnSide = StorageSide.Front, b + theSpan, b - theSpan)
        ' BeforeShort, BeforeTall and IsLastCase come from the last base the span covers rather
        ' than from b.
        cStanchionKit(currentStanchionIndex).BeforeShort = cBase(farBase).BeforeShort
        cStanchionKit(currentStanchionIndex).BeforeTall = cBase(farBase).BeforeTall
        cStanchionKit(currentStanchionIndex).IsLastCase = cBase(farBase).IsLastCase

        cStanchionKit(currentStanchionIndex).Span = theSpan

        If workingOnSide = StorageSide.Front Then
            ' On the front side only slot theSpan is written here; slot 0 keeps whatever it held
            ' before.
            cStanchionKit(currentStanchionIndex).spanBaseIndex(theSpan) = b + theSpan

            With cBase(b + theSpan)
                .TotalHeight = cBase(b).TotalHeight
                .baseStanchionKitsCount = cBase(b).baseStanchionKitsCount
                .hasStanchionKit = True
                .hasOverhead = cBase(b).hasOverhead
                .OverheadIndex = cBase(b).OverheadIndex

                ' The loop runs from 0 to baseStanchionKitsCount inclusive, so count + 1 slots are
                ' copied; a negative entry is copied but has no kit to update.
                For i = 0 To .baseStanchionKitsCount
                    .StanchionKitsIndex(i) = cBase(b).StanchionKitsIndex(i)
                    If .StanchionKitsIndex(i) >= 0 Then
                        cStanchionKit(.StanchionKitsIndex(i)).Span = theSpan
                        ' Every kit in b's stack gets the same far-base index as the current kit,
                        ' so the whole stack reports the same span.
                        cStanchionKit(.StanchionKitsIndex(i)).spanBaseIndex(theSpan) = cStanchionKit(currentStanchionIndex).spanBaseIndex(theSpan)
                    End If
                Next
            End With
        Else
            ' On the back side the span is stored lowest base first: b = 5 and theSpan = 1 give
            ' slot 0 = 4 and slot 1 = 5, the same order StanchionKitSpan2BaseUnits uses.
            cStanchionKit(currentStanchionIndex).spanBaseIndex(0) = b - theSpan
            cStanchionKit(currentStanchionIndex).spanBaseIndex(theSpan) = b

            With cBase(b - theSpan)
                .TotalHeight = cBase(b).TotalHeight
                .baseStanchionKitsCount = cBase(b).baseStanchionKitsCount
                .hasStanchionKit = True
                .hasOverhead = cBase(b).hasOverhead
                .OverheadIndex = cBase(b).OverheadIndex

                For j = 0 To .baseStanchionKitsCount
                    .StanchionKitsIndex(j) = cBase(b).StanchionKitsIndex(j)
                    If .StanchionKitsIndex(j) >= 0 Then
                        cStanchionKit(.StanchionKitsIndex(j)).Span = theSpan
                        cStanchionKit(.StanchionKitsIndex(j)).spanBaseIndex(0) = b - theSpan
                        cStanchionKit(.StanchionKitsIndex(j)).spanBaseIndex(theSpan) = cStanchionKit(currentStanchionIndex).spanBaseIndex(theSpan)
                    End If
                Next
            End With
        End If

        'delete everything on B+2
        With cStanchionKit(currentStanchionIndex)
            ' A one-base span has no third slot, so slot 2 is cleared in case the kit covered
            ' three bases before.
            .spanBaseIndex(2) = -1
        End With

        If workingOnSide = StorageSide.Front Then
            ' Bases are bounded to 0 through 9 here; past the end there is no third base to
            ' release and the routine returns.
            If b + 2 > 9 Then Exit Sub
            With cBase(b + 2)
                If .Placed = True Then
                    ' The third base is reset only when its slot 1 holds the current kit; a base
                    ' carrying any other kit is left as it is.
                    If .hasStanchionKit = True And .StanchionKitsIndex(1) = currentStanchionIndex Then
                        ' Height falls back to the base unit's own height plus a fifth of
                        ' StorageTopHeight, the same formula the back-side branch uses.
                        .TotalHeight = CInt(ConvertBaseunitHeight_BH_str(.BUHeight)) + CInt(StorageTopHeight / 5)
                        .hasStanchionKit = False
                        .baseStanchionKitsCount = 0
                        .hasOverhead = False
                        .OverheadIndex = -1

                        ' All four slots 0 to 3 are walked regardless of the count just zeroed, so
                        ' each kit listed there drops its third-base index and overhead link
                        ' before its slot is emptied.
                        For k = 0 To 3
                            If .StanchionKitsIndex(k) >= 0 Then
                                cStanchionKit(.StanchionKitsIndex(k)).spanBaseIndex(2) = -1
                                cStanchionKit(.StanchionKitsIndex(k)).hasOverhead = False
                                cStanchionKit(.StanchionKitsIndex(k)).overheadIndex = -1
                            End If
                            .StanchionKitsIndex(k) = -1
                        Next
                    End If
                End If
            End With
        Else
            ' Back-side mirror: below index 0 there is no third base to release.
            If b - 2 < 0 Then Exit Sub
            With cBase(b - 2)
                If .Placed = True Then
                    If .hasStanchionKit = True And .StanchionKitsIndex(1) = currentStanchionIndex Then
                        .TotalHeight = CInt(ConvertBaseunitHeight_BH_str(.BUHeight)) + CInt(StorageTopHeight / 5)
                        .hasStanchionKit = False
                        .hasOverhead = False
                        .OverheadIndex = -1
                        .baseStanchionKitsCount = 0

                        For k = 0 To 3
                            If .StanchionKitsIndex(k) >= 0 Then
                                cStanchionKit(.StanchionKitsIndex(k)).spanBaseIndex(2) = -1
                                cStanchionKit(.StanchionKitsIndex(k)).hasOverhead = False
                                cStanchionKit(.StanchionKitsIndex(k)).overheadIndex = -1
                            End If
                            .StanchionKitsIndex(k) = -1
                        Next
                    End If
                End If
            End With
        End If
    End Sub
    ''' <summary>
    ''' Stretches the current kit over b and theSpan further bases, writing the full list of covered
    ''' base indices and copying b's height, kit slots and overhead onto each covered base. Unlike
    ''' the one-base version it releases nothing; ResizeStanchionKitToTheBase calls it only with
    ''' theSpan = 2, the widest span it picks.
    ''' </summary>
    Private Sub StanchionKitSpan2BaseUnits(ByVal b As Integer, ByVal theSpan As Integer)
        Dim c, i, j, k, z As Integer
        ' The span's far base lies after b on the front side and before it on the back.
        Dim farBase As Integer = If(workingOnSide = StorageSide.Front, b + theSpan, b - theSpan)
        cStanchionKit(currentStanchionIndex).BeforeShort = cBase(farBase).BeforeShort
        cStanchionKit(currentStanchionIndex).BeforeTall = cBase(farBase).BeforeTall
        cStanchionKit(currentStanchionIndex).IsLastCase = cBase(farBase).IsLastCase
        cStanchionKit(currentStanchionIndex).Span = theSpan

        If workingOnSide = StorageSide.Front Then
            ' Front side: slot c holds b + c, so b = 3 and theSpan = 2 give 3, 4, 5.
            For c = 0 To theSpan
                cStanchionKit(currentStanchionIndex).spanBaseIndex(c) = b + c
            Next
        Else
            ' Back side counts c down so the list still runs lowest base first: b = 5 and theSpan
            ' = 2 give slot 0 = 3, slot 1 = 4, slot 2 = 5, leaving the kit's own base last.
            For c = theSpan To 0 Step -1
                cStanchionKit(currentStanchionIndex).spanBaseIndex(theSpan - c) = b - c
            Next
        End If

        ' Base b itself is the source and is not rewritten; each other covered base receives a
        ' copy of its state.
        For i = 1 To theSpan
            If workingOnSide = StorageSide.Front Then
                With cBase(b + i)
                    .TotalHeight = cBase(b).TotalHeight
                    .baseStanchionKitsCount = cBase(b).baseStanchionKitsCount
                    .hasStanchionKit = True
                    .hasOverhead = cBase(b).hasOverhead
                    .OverheadIndex = cBase(b).OverheadIndex

                    For j = 0 To .baseStanchionKitsCount
                        .StanchionKitsIndex(j) = cBase(b).StanchionKitsIndex(j)
                        If .StanchionKitsIndex(j) >= 0 Then
                            cStanchionKit(.StanchionKitsIndex(j)).Span = cStanchionKit(currentStanchionIndex).Span
                            ' Each stacked kit takes slot i of the current kit's list, so after
                            ' the loop the kits on b share slots 1 to theSpan; their slot 0 is not
                            ' touched.
                            cStanchionKit(.StanchionKitsIndex(j)).spanBaseIndex(i) = cStanchionKit(currentStanchionIndex).spanBaseIndex(i)
                        End If
                    Next
                End With
            Else
                With cBase(b - i)
                    .TotalHeight = cBase(b).TotalHeight
                    .baseStanchionKitsCount = cBase(b).baseStanchionKitsCount
                    .hasStanchionKit = True
                    .hasOverhead = cBase(b).hasOverhead
                    .OverheadIndex = cBase(b).OverheadIndex

                    For k = 0 To .baseStanchionKitsCount
                        .StanchionKitsIndex(k) = cBase(b).StanchionKitsIndex(k)
                        If .StanchionKitsIndex(k) >= 0 Then
                            cStanchionKit(.StanchionKitsIndex(k)).Span = cStanchionKit(currentStanchionIndex).Span
                            cStanchionKit(.StanchionKitsIndex(k)).spanBaseIndex(i) = cStanchionKit(currentStanchionIndex).spanBaseIndex(i)
                        End If
                    Next
                End With
            End If
        Next
    End Sub
#End Region

#Region ":: Resize Shelf To A Smaller Size"
    ''' <summary>
    ''' Snaps the current kit's Width to the total width of one, two or three adjacent placed bases
    ''' starting at its FirstBaseIndex. It then pushes the new width into the part numbers and
    ''' labels of the kit and of everything attached to it.
    ''' </summary>
    Private Sub ResizeStanchionKitToTheBase()
        Dim b As Integer = cStanchionKit(currentStanchionIndex).FirstBaseIndex
        ' Widths at or above thres are rounded down to the widest run of bases they fully cover;
        ' narrower widths are rounded to the nearest run, moving to the next base once half of it
        ' is covered.
        Dim thres As Integer = 360

        If workingOnSide = StorageSide.Front Then
            ' This exit leaves the whole routine, so the width, part numbers and labels below are
            ' not refreshed either.
            If b + 1 > 9 Then Exit Sub
            ' If b or its neighbour is not placed, no snapping happens, but the refresh below
            ' still runs on the unchanged Width.
            If cBase(b).Placed = True And cBase(b + 1).Placed = True Then
                ' Three-base case; AndAlso keeps cBase(b + 2) from being read when b + 2 is past
                ' 9.
                If b + 2 <= 9 AndAlso cBase(b + 2).Placed = True Then
                    'If three bases selected
                    If cStanchionKit(currentStanchionIndex).Width <= cBase(b).Width Then
                        cStanchionKit(currentStanchionIndex).Width = cBase(b).Width
                        StanchionKitSpan0BaseUnit(b, 0)
                    ElseIf cStanchionKit(currentStanchionIndex).Width >= thres Then
                        If cStanchionKit(currentStanchionIndex).Width < cBase(b).Width + cBase(b + 1).Width Then
                            cStanchionKit(currentStanchionIndex).Width = cBase(b).Width
                            StanchionKitSpan0BaseUnit(b, 0)
                        ElseIf cStanchionKit(currentStanchionIndex).Width < cBase(b).Width + cBase(b + 1).Width + cBase(b + 2).Width Then
                            cStanchionKit(currentStanchionIndex).Width = cBase(b).Width + cBase(b + 1).Width
                            StanchionKitSpan1BaseUnit(b, 1)
                        Else
                            cStanchionKit(currentStanchionIndex).Width = cBase(b).Width + cBase(b + 1).Width + cBase(b + 2).Width
                            StanchionKitSpan2BaseUnits(b, 2)
                        End If
                    Else
                        ' Below thres each step is taken at the midpoint of the next base: with
                        ' three bases of 120, Width 200 becomes 240 (200 ≥ 120 + 60) and Width 300
                        ' becomes 360 (300 ≥ 240 + 60).
                        If cStanchionKit(currentStanchionIndex).Width < cBase(b).Width + cBase(b + 1).Width / 2 Then
                            cStanchionKit(currentStanchionIndex).Width = cBase(b).Width
                            StanchionKitSpan0BaseUnit(b, 0)
                        ElseIf cStanchionKit(currentStanchionIndex).Width >= cBase(b).Width + cBase(b + 1).Width / 2 And cStanchionKit(currentStanchionIndex).Width <= cBase(b).Width + cBase(b + 1).Width Then
                            cStanchionKit(currentStanchionIndex).Width = cBase(b).Width + cBase(b + 1).Width
                            StanchionKitSpan1BaseUnit(b, 1)
                        ElseIf cStanchionKit(currentStanchionIndex).Width > cBase(b).Width + cBase(b + 1).Width And cStanchionKit(currentStanchionIndex).Width < cBase(b).Width + cBase(b + 1).Width + cBase(b + 2).Width / 2 Then
                            cStanchionKit(currentStanchionIndex).Width = cBase(b).Width + cBase(b + 1).Width
                            StanchionKitSpan1BaseUnit(b, 1)
                        ElseIf cStanchionKit(currentStanchionIndex).Width >= cBase(b).Width + cBase(b + 1).Width + cBase(b + 2).Width / 2 And cStanchionKit(currentStanchionIndex).Width < cBase(b).Width + cBase(b + 1).Width + cBase(b + 2).Width Then
                            cStanchionKit(currentStanchionIndex).Width = cBase(b).Width + cBase(b + 1).Width + cBase(b + 2).Width
                            StanchionKitSpan2BaseUnits(b, 2)
                        ElseIf cStanchionKit(currentStanchionIndex).Width >= cBase(b).Width + cBase(b + 1).Width + cBase(b + 2).Width Then
                            cStanchionKit(currentStanchionIndex).Width = cBase(b).Width + cBase(b + 1).Width + cBase(b + 2).Width
                            StanchionKitSpan2BaseUnits(b, 2)
                        End If
                    End If
                Else ' If two bases selected
                    ' Two-base case: the same rules with a single neighbour, so any width at or
                    ' past both bases becomes exactly two bases.
                    If cStanchionKit(currentStanchionIndex).Width <= cBase(b).Width Then
                        cStanchionKit(currentStanchionIndex).Width = cBase(b).Width
                        StanchionKitSpan0BaseUnit(b, 0)
                    ElseIf cStanchionKit(currentStanchionIndex).Width >= thres Then
                        If cStanchionKit(currentStanchionIndex).Width < cBase(b).Width + cBase(b + 1).Width Then
                            cStanchionKit(currentStanchionIndex).Width = cBase(b).Width
                            StanchionKitSpan0BaseUnit(b, 0)
                        Else
                            cStanchionKit(currentStanchionIndex).Width = cBase(b).Width + cBase(b + 1).Width
                            StanchionKitSpan1BaseUnit(b, 1)
                        End If
                    Else
                        ' Below thres the switch is at half the neighbour: bases of 120 and 120
                        ' turn Width 170 into 120 and Width 180 into 240.
                        If cStanchionKit(currentStanchionIndex).Width >= cBase(b).Width + cBase(b + 1).Width / 2 Then
                            cStanchionKit(currentStanchionIndex).Width = cBase(b).Width + cBase(b + 1).Width
                            StanchionKitSpan1BaseUnit(b, 1)
                        Else
                            cStanchionKit(currentStanchionIndex).Width = cBase(b).Width
                            StanchionKitSpan0BaseUnit(b, 0)
                        End If
                    End If
                End If
            End If
        Else
            ' Back side mirrors the front, walking to b - 1 and b - 2 and stopping at index 0.
            If b - 1 < 0 Or b < 0 Then Exit Sub
            If cBase(b).Placed = True And cBase(b - 1).Placed = True Then
                ' AndAlso keeps cBase(b - 2) from being read when b - 2 is below 0.
                If b - 2 >= 0 AndAlso cBase(b - 2).Placed = True Then
                    If cStanchionKit(currentStanchionIndex).Width <= cBase(b).Width Then
                        cStanchionKit(currentStanchionIndex).Width = cBase(b).Width
                        StanchionKitSpan0BaseUnit(b, 0)
                    ElseIf cStanchionKit(currentStanchionIndex).Width >= thres Then
                        If cStanchionKit(currentStanchionIndex).Width < cBase(b).Width + cBase(b - 1).Width Then
                            cStanchionKit(currentStanchionIndex).Width = cBase(b).Width
                            StanchionKitSpan0BaseUnit(b, 0)
                        ElseIf cStanchionKit(currentStanchionIndex).Width < cBase(b).Width + cBase(b - 1).Width + cBase(b - 2).Width Then
                            cStanchionKit(currentStanchionIndex).Width = cBase(b).Width + cBase(b - 1).Width
                            StanchionKitSpan1BaseUnit(b, 1)
                        Else
                            cStanchionKit(currentStanchionIndex).Width = cBase(b).Width + cBase(b - 1).Width + cBase(b - 2).Width
                            StanchionKitSpan2BaseUnits(b, 2)
                        End If
                    Else
                        If cStanchionKit(currentStanchionIndex).Width < cBase(b).Width + cBase(b - 1).Width / 2 Then
                            cStanchionKit(currentStanchionIndex).Width = cBase(b).Width
                            StanchionKitSpan0BaseUnit(b, 0)
                        ElseIf cStanchionKit(currentStanchionIndex).Width >= cBase(b).Width + cBase(b - 1).Width / 2 And cStanchionKit(currentStanchionIndex).Width <= cBase(b).Width + cBase(b - 1).Width Then
                            cStanchionKit(currentStanchionIndex).Width = cBase(b).Width + cBase(b - 1).Width
                            StanchionKitSpan1BaseUnit(b, 1)
                        ElseIf cStanchionKit(currentStanchionIndex).Width > cBase(b).Width + cBase(b - 1).Width And cStanchionKit(currentStanchionIndex).Width < cBase(b).Width + cBase(b - 1).Width + cBase(b - 2).Width / 2 Then
                            cStanchionKit(currentStanchionIndex).Width = cBase(b).Width + cBase(b - 1).Width
                            StanchionKitSpan1BaseUnit(b, 1)
                        ElseIf cStanchionKit(currentStanchionIndex).Width >= cBase(b).Width + cBase(b - 1).Width + cBase(b - 2).Width / 2 And cStanchionKit(currentStanchionIndex).Width < cBase(b).Width + cBase(b - 1).Width + cBase(b - 2).Width Then
                            cStanchionKit(currentStanchionIndex).Width = cBase(b).Width + cBase(b - 1).Width + cBase(b - 2).Width
                            StanchionKitSpan2BaseUnits(b, 2)
                        ElseIf cStanchionKit(currentStanchionIndex).Width >= cBase(b).Width + cBase(b - 1).Width + cBase(b - 2).Width Then
                            cStanchionKit(currentStanchionIndex).Width = cBase(b).Width + cBase(b - 1).Width + cBase(b - 2).Width
                            StanchionKitSpan2BaseUnits(b, 2)
                        End If
                    End If
                Else
                    If cStanchionKit(currentStanchionIndex).Width <= cBase(b).Width Then
                        cStanchionKit(currentStanchionIndex).Width = cBase(b).Width
                        StanchionKitSpan0BaseUnit(b, 0)
                    ElseIf cStanchionKit(currentStanchionIndex).Width >= thres Then
                        If cStanchionKit(currentStanchionIndex).Width < cBase(b).Width + cBase(b - 1).Width Then
                            cStanchionKit(currentStanchionIndex).Width = cBase(b).Width
                            StanchionKitSpan0BaseUnit(b, 0)
                        Else
                            cStanchionKit(currentStanchionIndex).Width = cBase(b).Width + cBase(b - 1).Width
                            StanchionKitSpan1BaseUnit(b, 1)
                        End If
                    Else
                        If cStanchionKit(currentStanchionIndex).Width >= cBase(b).Width + cBase(b - 1).Width / 2 Then
                            cStanchionKit(currentStanchionIndex).Width = cBase(b).Width + cBase(b - 1).Width
                            StanchionKitSpan1BaseUnit(b, 1)
                        Else
                            cStanchionKit(currentStanchionIndex).Width = cBase(b).Width
                            StanchionKitSpan0BaseUnit(b, 0)
                        End If
                    End If
                End If
            End If
        End If
        ' Set on every call that gets past the bounds checks, even when no snapping took place.
        typeChanged = True

        Dim i, j, k, m, n As Integer
        With cStanchionKit(currentStanchionIndex)
            ' kitWidth is taken from Width divided by 5, the same scale applied to
            ' StorageTopHeight above.
            .kitWidth = ConvertStorageWidth_Str_BW((.Width) / 5)
            ' The part number is recomputed once kitWidth is set and is shown in this kit's label.
            .Partnumber = StanchionKitsPartnumber(currentStanchionIndex)
            lblStanchionKitPartnumber(currentStanchionIndex).Text = .Partnumber
            ' Placement goes back to the default and Complete is cleared, so the resized kit
            ' counts as unfinished.
            .Placeable = PlaceMent.Default_Place
            .Complete = False
            .Refresh()
        End With

        ' A hutch shelf on the kit takes the kit's new width, and its part number and label are
        ' refreshed.
        If cStanchionKit(currentStanchionIndex).hasHutchShelf Then
            With cHutchShelf(cStanchionKit(currentStanchionIndex).HutchShelfIndex)
                .HutchWidth = cStanchionKit(currentStanchionIndex).kitWidth
                .Partnumber = HutchShelfPartnumber(cStanchionKit(currentStanchionIndex).HutchShelfIndex)
                .Complete = False
                .Refresh()
            End With
            lblHutchShelfPartNumber(cStanchionKit(currentStanchionIndex).HutchShelfIndex).Text = cHutchShelf(cStanchionKit(currentStanchionIndex).HutchShelfIndex).Partnumber
        End If

        ' The overhead is found through the first base, not through the kit, and takes the kit's
        ' width.
        If cBase(cStanchionKit(currentStanchionIndex).FirstBaseIndex).hasOverhead Then
            j = cBase(cStanchionKit(currentStanchionIndex).FirstBaseIndex).OverheadIndex
            With cOverhead(j)
                .OverHeadWidth = cStanchionKit(currentStanchionIndex).kitWidth
                .Partnumber = OverheadPartnumber(j)
                .Complete = False
                .Refresh()
            End With
            lblOverheadPartnumber(j).Text = cOverhead(j).Partnumber
        End If


        ' Other kits stacked on the first base, in slots 2 to baseStanchionKitsCount, get the same
        ' kitWidth and part number along with their hutch shelves; slots 0 and 1 are skipped by
        ' this loop.
        m = cBase(cStanchionKit(currentStanchionIndex).FirstBaseIndex).baseStanchionKitsCount
        If m > 1 Then
            For i = 2 To m
                k = cBase(cStanchionKit(currentStanchionIndex).FirstBaseIndex).StanchionKitsIndex(i)

                With cStanchionKit(k)
                    .kitWidth = cStanchionKit(currentStanchionIndex).kitWidth
                    .Partnumber = StanchionKitsPartnumber(k)
                    .Refresh()
                    If .hasHutchShelf Then
                        n = .HutchShelfIndex
                        With cHutchShelf(n)
                            .HutchWidth = cStanchionKit(currentStanchionIndex).kitWidth
                            .Partnumber = HutchShelfPartnumber(n)
                            .Refresh()
                        End With
                    End If
                End With
            Next
        End If
    End Sub
#End Region

#Region ":: Span StorageTop Subroutines For Storage Tops"
    ''' <summary>
    ''' Stretches the storage top at currentBaseTopIndex over b and theSpan further bases: each
    ''' covered base points at the top, takes b's total height and gets its own height label. The
    ''' top's covered-base list is written afterwards in the same lowest-first order the kit
    ''' routines use.
    ''' </summary>
    Private Sub StorageTopSpan3BaseUnits(ByVal b As Integer, ByVal theSpan As Integer)
        Dim c, i, k As Integer
        ' No bounds check is made on b ± theSpan; an out-of-range index raises an exception that
        ' the Catch shows in a message box, and updates already made stay in place.
        Try
            '' Create Identical Storage To Other Bases
            ' The span's far base lies after b on the front side and before it on the back.
            Dim farBase As Integer = If(workingOnSide = StorageSide.Front, b + theSpan, b - theSpan)
            cStorageTop(currentBaseTopIndex).BeforeShort = cBase(farBase).BeforeShort
            cStorageTop(currentBaseTopIndex).BeforeTall = cBase(farBase).BeforeTall
            cStorageTop(currentBaseTopIndex).IsLastCase = cBase(farBase).IsLastCase


            For c = 1 To theSpan
                If workingOnSide = StorageSide.Front Then
                    cBase(b + c).StorageTopIndex = currentBaseTopIndex
                    cBase(b + c).hasStorageTop = True
                    cBase(b + c).TotalHeight = cBase(b).TotalHeight
                    With lblTotalStorageHeight(b + c)
                        ' Each covered base's height label sits at that base's Left but at the
                        ' same Top as b's label, keeping the labels on one row.
                        .Location = New System.Drawing.Point(cBase(b + c).Left, lblTotalStorageHeight(b).Top)
                        ' A TotalHeight of 72 shows as "72'' H".
                        .Text = cBase(b).TotalHeight.ToString & "'' H"
                    End With
                Else
                    cBase(b - c).StorageTopIndex = currentBaseTopIndex
                    cBase(b - c).hasStorageTop = True
                    cBase(b - c).TotalHeight = cBase(b).TotalHeight
                    With lblTotalStorageHeight(b - c)
                        .Location = New System.Drawing.Point(cBase(b - c).Left, lblTotalStorageHeight(b).Top)
                        .Text = cBase(b).TotalHeight.ToString & "'' H"
                    End With
                End If
            Next

            ' Span is recorded only after every covered base has been updated.
            cStorageTop(currentBaseTopIndex).Span = theSpan

            If workingOnSide = StorageSide.Front Then
                For k = 0 To theSpan
                    cStorageTop(currentBaseTopIndex).spanBaseIndex(k) = b + k
                Next
            Else
                ' Back side counts k down so the list runs lowest base first: b = 6 and theSpan =
                ' 3 give slots 0 to 3 = 3, 4, 5, 6.
                For k = theSpan To 0 Step -1
                    cStorageTop(currentBaseTopIndex).spanBaseIndex(theSpan - k) = b - k
                Next
            End If
        Catch ex As Exception
            ' ex.ToString shows the exception type, message and stack trace rather than the
            ' message alone.
            MsgBox(ex.ToString)
        End Try
    End Sub

#End Region
End Class
