' Attaches the storage top at cStorageTop(currentBaseTopIndex) to a run of base units in cBase and
' detaches it from units beyond the run, keeping each unit's flags, height and
' lblTotalStorageHeight label in step. The first three methods walk adjacent indices, forward from
' b on the front side and backward on the back side as read from workingOnSide. The _2 methods
' instead follow the NextIndex chain from b, hand the marking to SetSpanedBaseIndex and the
' release to ClearSpanedStorageTop. A unit holds the top when hasStorageTop is True and
' StorageTopIndex equals currentBaseTopIndex, and release sets the index to -1 and shows the unit
' 1.09 lower than b. currentBaseTopIndex, and for the side-based methods workingOnSide, must be
' set before any call, and every method writes into the top's Span and spanBaseIndex slots 0 to 3.
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
#End Region

    Private Sub StorageTopSpan2BaseUnits(ByVal b As Integer, ByVal theSpan As Integer)
        Dim ts As cStorage.StorageSide = workingOnSide
        ' The span's far base lies after b on the front side and before it on the back.
        Dim farBase As Integer = If(ts = cStorage.StorageSide.Front, b + theSpan, b - theSpan)

        ' The top takes BeforeShort, BeforeTall and IsLastCase from the far end of the span, so on
        ' the front side with b = 2 and theSpan = 2 they come from cBase(4).
        cStorageTop(currentBaseTopIndex).BeforeShort = cBase(farBase).BeforeShort
        cStorageTop(currentBaseTopIndex).BeforeTall = cBase(farBase).BeforeTall
        cStorageTop(currentBaseTopIndex).IsLastCase = cBase(farBase).IsLastCase
        ' Marks every unit from one up to theSpan away from b on the working side, while b itself
        ' is not marked here. Each marked unit copies b's height, and its label moves under the
        ' unit but keeps the Top of b's label, so all labels of one top share a row.
        For i As Integer = 1 To theSpan
            If ts = cStorage.StorageSide.Front Then
                cBase(b + i).StorageTopIndex = currentBaseTopIndex
                cBase(b + i).hasStorageTop = True
                cBase(b + i).TotalHeight = cBase(b).TotalHeight
                With lblTotalStorageHeight(b + i)
                    .Location = New Point(cBase(b + i).Left, lblTotalStorageHeight(b).Top)
                    .Text = cBase(b).TotalHeight.ToString & "'' H"
                End With
            Else
                cBase(b - i).StorageTopIndex = currentBaseTopIndex
                cBase(b - i).hasStorageTop = True
                cBase(b - i).TotalHeight = cBase(b).TotalHeight
                With lblTotalStorageHeight(b - i)
                    .Location = New Point(cBase(b - i).Left, lblTotalStorageHeight(b).Top)
                    .Text = cBase(b).TotalHeight.ToString & "'' H"
                End With

            End If
        Next
        cStorageTop(currentBaseTopIndex).Span = theSpan

        ' remove the storage top from the last base unit if it is not the beginning of the case
        If ts = cStorage.StorageSide.Front Then
            ' Front slots run outward from b: b = 2 and theSpan = 2 give slots 0, 1, 2 holding
            ' units 2, 3, 4.
            For i As Integer = 0 To theSpan
                cStorageTop(currentBaseTopIndex).spanBaseIndex(i) = b + i
            Next
        Else
            ' Back slots keep ascending unit order, so slot 0 holds the far base and b lands in
            ' slot theSpan: b = 5 and theSpan = 2 give slots 0, 1, 2 holding units 3, 4, 5.
            For j As Integer = theSpan To 0 Step -1
                cStorageTop(currentBaseTopIndex).spanBaseIndex(theSpan - j) = b - j
            Next
        End If


        If ts = cStorage.StorageSide.Front Then
            ' Only the unit three away is checked, and only when its index is at most 9. It is
            ' released only if it is placed and still holds this same top, so a unit carrying
            ' another top is left alone.
            If b + 3 <= 9 Then
                With cBase(b + 3)
                    If .Placed AndAlso .hasStorageTop And .StorageTopIndex = currentBaseTopIndex Then
                        .StorageTopIndex = -1
                        .hasStorageTop = False
                        ' A released unit is shown 1.09 below b's height, so with b at 36 it reads
                        ' 34.91, and its label stays on b's label row.
                        .TotalHeight = cBase(b).TotalHeight - 1.09
                        lblTotalStorageHeight(b + 3).Location = New Point(.Left, lblTotalStorageHeight(b).Top)
                        lblTotalStorageHeight(b + 3).Text = .TotalHeight.ToString & "'' H"
                        cStorageTop(currentBaseTopIndex).spanBaseIndex(3) = -1
                    End If
                End With
            End If
        Else
            ' Mirror of the front case, checking b - 3 and skipping the check when that index
            ' would fall below 0.
            If b - 3 >= 0 Then
                With cBase(b - 3)
                    If .Placed AndAlso .hasStorageTop And .StorageTopIndex = currentBaseTopIndex Then
                        .StorageTopIndex = -1
                        .hasStorageTop = False
                        .TotalHeight = cBase(b).TotalHeight - 1.09
                        lblTotalStorageHeight(b - 3).Location = New Point(.Left, lblTotalStorageHeight(b).Top)
                        lblTotalStorageHeight(b - 3).Text = .TotalHeight.ToString & "'' H"
                        cStorageTop(currentBaseTopIndex).spanBaseIndex(3) = -1
                    End If
                End With
            End If
        End If

    End Sub
    ''' <summary>
    ''' Unlike StorageTopSpan2BaseUnits, only the single unit theSpan away from b is marked, not the
    ''' ones between, yet every slot from 0 to theSpan is still filled with consecutive indices.
    ''' </summary>
    Private Sub StorageTopSpan1BaseUnit(ByVal b As Integer, ByVal theSpan As Integer)
        Dim ts As cStorage.StorageSide = workingOnSide
        ' The span's far base lies after b on the front side and before it on the back.
        Dim farBase As Integer = If(ts = cStorage.StorageSide.Front, b + theSpan, b - theSpan)
        ' As in StorageTopSpan2BaseUnits, the flags come from the far end of the span rather than
        ' from b.
        cStorageTop(currentBaseTopIndex).BeforeShort = cBase(farBase).BeforeShort
        cStorageTop(currentBaseTopIndex).BeforeTall = cBase(farBase).BeforeTall
        cStorageTop(currentBaseTopIndex).IsLastCase = cBase(farBase).IsLastCase
        If ts = cStorage.StorageSide.Front Then
            cBase(b + theSpan).StorageTopIndex = currentBaseTopIndex
            cBase(b + theSpan).hasStorageTop = True
            cBase(b + theSpan).TotalHeight = cBase(b).TotalHeight
            With lblTotalStorageHeight(b + theSpan)
                .Location = New Point(cBase(b + theSpan).Left, lblTotalStorageHeight(b).Top)
                .Text = cBase(b).TotalHeight.ToString & "'' H"
            End With
        Else
            cBase(b - theSpan).StorageTopIndex = currentBaseTopIndex
            cBase(b - theSpan).hasStorageTop = True
            cBase(b - theSpan).TotalHeight = cBase(b).TotalHeight
            With lblTotalStorageHeight(b - theSpan)
                .Location = New Point(cBase(b - theSpan).Left, lblTotalStorageHeight(b).Top)
                .Text = cBase(b).TotalHeight.ToString & "'' H"
            End With
        End If
        cStorageTop(currentBaseTopIndex).Span = theSpan

        ' remove the storage top from the last base unit if it is not the beginning of the case
        If ts = cStorage.StorageSide.Front Then
            ' Same slot layout as StorageTopSpan2BaseUnits: ascending from b on the front, ending
            ' at b on the back.
            For i As Integer = 0 To theSpan
                cStorageTop(currentBaseTopIndex).spanBaseIndex(i) = b + i
            Next
        Else
            For j As Integer = theSpan To 0 Step -1
                cStorageTop(currentBaseTopIndex).spanBaseIndex(theSpan - j) = b - j
            Next
        End If


        ' Releases the units two and three away when they are placed and hold this top, clearing
        ' slot i, the distance from b. The loop exits at the first index past 9 on the front, so
        ' with b = 7 only unit 9 is checked, and with b = 8 none is.
        For i As Integer = 2 To 3
            If ts = cStorage.StorageSide.Front Then
                If b + i > 9 Then Exit For
                With cBase(b + i)
                    If .Placed AndAlso .hasStorageTop And .StorageTopIndex = currentBaseTopIndex Then
                        .StorageTopIndex = -1
                        .hasStorageTop = False
                        .TotalHeight = cBase(b).TotalHeight - 1.09

                        lblTotalStorageHeight(b + i).Location = New Point(.Left, lblTotalStorageHeight(b).Top)
                        lblTotalStorageHeight(b + i).Text = .TotalHeight.ToString & "'' H"
                        cStorageTop(currentBaseTopIndex).spanBaseIndex(i) = -1
                    End If
                End With
            Else
                ' Back-side bound: with b = 2 only unit 0 is checked, and with b = 1 none is.
                If b - i < 0 Then Exit For
                With cBase(b - i)
                    If .Placed AndAlso .hasStorageTop And .StorageTopIndex = currentBaseTopIndex Then
                        .StorageTopIndex = -1
                        .hasStorageTop = False
                        .TotalHeight = cBase(b).TotalHeight - 1.09
                        lblTotalStorageHeight(b - i).Location = New Point(.Left, lblTotalStorageHeight(b).Top)
                        lblTotalStorageHeight(b - i).Text = .TotalHeight.ToString & "'' H"
                        cStorageTop(currentBaseTopIndex).spanBaseIndex(i) = -1
                    End If
                End With
            End If
        Next
    End Sub
    ''' <summary>
    ''' For a span of zero the flags come from b itself and slot theSpan receives b. No unit is
    ''' marked here; the units one to three away on the working side are released when placed and
    ''' holding this top.
    ''' </summary>
    Private Sub StorageTopSpan0BaseUnit(ByVal b As Integer, ByVal theSpan As Integer)

        cStorageTop(currentBaseTopIndex).BeforeShort = cBase(b).BeforeShort
        cStorageTop(currentBaseTopIndex).BeforeTall = cBase(b).BeforeTall
        cStorageTop(currentBaseTopIndex).IsLastCase = cBase(b).IsLastCase
        cStorageTop(currentBaseTopIndex).Span = theSpan
        cStorageTop(currentBaseTopIndex).spanBaseIndex(theSpan) = b
        ' Exits at the first index past 9 on the front or below 0 on the back, so with b = 1 on
        ' the back only unit 0 is checked.
        For i As Integer = 1 To 3
            If workingOnSide = cStorage.StorageSide.Front Then
                If b + i > 9 Then Exit For
                With cBase(b + i)
                    If .Placed AndAlso .hasStorageTop And .StorageTopIndex = currentBaseTopIndex Then
                        .StorageTopIndex = -1
                        .hasStorageTop = False
                        .TotalHeight = cBase(b).TotalHeight - 1.09
                        lblTotalStorageHeight(b + i).Location = New Point(.Left, lblTotalStorageHeight(b).Top)
                        lblTotalStorageHeight(b + i).Text = .TotalHeight.ToString & "'' H"
                        cStorageTop(currentBaseTopIndex).spanBaseIndex(i) = -1
                    End If
                End With
            Else
                If b - i < 0 Then Exit For
                With cBase(b - i)
                    If .Placed AndAlso .hasStorageTop And .StorageTopIndex = currentBaseTopIndex Then
                        .StorageTopIndex = -1
                        .hasStorageTop = False
                        .TotalHeight = cBase(b).TotalHeight - 1.09
                        lblTotalStorageHeight(b - i).Location = New Point(.Left, lblTotalStorageHeight(b).Top)
                        lblTotalStorageHeight(b - i).Text = .TotalHeight.ToString & "'' H"
                        cStorageTop(currentBaseTopIndex).spanBaseIndex(i) = -1
                    End If
                End With
            End If
        Next

    End Sub
    ''' <summary>
    ''' Releases unit n only when it carries the current top, without checking Placed. b supplies
    ''' only the height and the label row, and slot is the span slot that holds n.
    ''' </summary>
    Private Sub ClearSpanedStorageTop(ByVal b As Integer, ByVal n As Integer, ByVal slot As Integer)

        With cBase(n)
            If .hasStorageTop And .StorageTopIndex = currentBaseTopIndex Then
                .StorageTopIndex = -1
                .hasStorageTop = False
                ' The same 1.09 drop the side-based release loops apply, so a unit released by
                ' either path shows the same height relative to b.
                .TotalHeight = cBase(b).TotalHeight - 1.09
                lblTotalStorageHeight(n).Location = New Point(.Left, lblTotalStorageHeight(b).Top)
                lblTotalStorageHeight(n).Text = .TotalHeight.ToString & "'' H"
                ' -1 is the empty-slot marker the other methods also write.
                cStorageTop(currentBaseTopIndex).spanBaseIndex(slot) = -1
            End If
        End With

    End Sub
    ''' <summary>
    ''' Marks b in slot 0, then n1, n2 and n3 in slots 1 to 3 as far as theSpan reaches, skipping
    ''' any negative index. Slots and units past theSpan are left as they were, for the callers to
    ''' release.
    ''' </summary>
    Private Sub SetSpanedBaseIndex(ByVal b As Integer, ByVal n1 As Integer, ByVal n2 As Integer, ByVal n3 As Integer, ByVal theSpan As Integer)
        cStorageTop(currentBaseTopIndex).Span = theSpan

        cStorageTop(currentBaseTopIndex).spanBaseIndex(0) = b
        ' b's flags are copied first and then overwritten by each marked neighbour in turn, so the
        ' top ends with the flags of the last non-negative unit reached: theSpan = 2 with n1 = 7
        ' and n2 = 8 leaves cBase(8)'s flags.
        With cBase(b)
            cStorageTop(currentBaseTopIndex).BeforeShort = .BeforeShort
            cStorageTop(currentBaseTopIndex).BeforeTall = .BeforeTall
            cStorageTop(currentBaseTopIndex).IsLastCase = .IsLastCase
            .StorageTopIndex = currentBaseTopIndex
            .hasStorageTop = True
            .TotalHeight = .TotalHeight
        End With
        ' b's label keeps its own Top, and every neighbour label below is aligned to that row.
        With lblTotalStorageHeight(b)
            .Location = New Point(cBase(b).Left, lblTotalStorageHeight(b).Top)
            .Text = cBase(b).TotalHeight.ToString & "'' H"
        End With

        ' A theSpan of 0, or any value above 3, matches no branch below and marks only b.
        If theSpan > 0 Then
            ' With n1 negative, slot 1 is not written and the top keeps b's flags.
            If theSpan = 1 AndAlso n1 >= 0 Then
                cStorageTop(currentBaseTopIndex).spanBaseIndex(1) = n1
                cStorageTop(currentBaseTopIndex).BeforeShort = cBase(n1).BeforeShort
                cStorageTop(currentBaseTopIndex).BeforeTall = cBase(n1).BeforeTall
                cStorageTop(currentBaseTopIndex).IsLastCase = cBase(n1).IsLastCase
                cBase(n1).StorageTopIndex = currentBaseTopIndex
                cBase(n1).hasStorageTop = True
                cBase(n1).TotalHeight = cBase(b).TotalHeight
                With lblTotalStorageHeight(n1)
                    .Location = New Point(cBase(n1).Left, lblTotalStorageHeight(b).Top)
                    .Text = cBase(b).TotalHeight.ToString & "'' H"
                End With
            End If
            ' Each neighbour is tested on its own; the _2 callers pass -1 for every link after the
            ' first missing one, so a gap ends the run.
            If theSpan = 2 Then
                If n1 >= 0 Then
                    cStorageTop(currentBaseTopIndex).spanBaseIndex(1) = n1
                    cStorageTop(currentBaseTopIndex).BeforeShort = cBase(n1).BeforeShort
                    cStorageTop(currentBaseTopIndex).BeforeTall = cBase(n1).BeforeTall
                    cStorageTop(currentBaseTopIndex).IsLastCase = cBase(n1).IsLastCase
                    cBase(n1).StorageTopIndex = currentBaseTopIndex
                    cBase(n1).hasStorageTop = True
                    cBase(n1).TotalHeight = cBase(b).TotalHeight
                    With lblTotalStorageHeight(n1)
                        .Location = New Point(cBase(n1).Left, lblTotalStorageHeight(b).Top)
                        .Text = cBase(b).TotalHeight.ToString & "'' H"
                    End With
                End If
                If n2 >= 0 Then
                    cStorageTop(currentBaseTopIndex).spanBaseIndex(2) = n2
                    cStorageTop(currentBaseTopIndex).BeforeShort = cBase(n2).BeforeShort
                    cStorageTop(currentBaseTopIndex).BeforeTall = cBase(n2).BeforeTall
                    cStorageTop(currentBaseTopIndex).IsLastCase = cBase(n2).IsLastCase
                    cBase(n2).StorageTopIndex = currentBaseTopIndex
                    cBase(n2).hasStorageTop = True
                    cBase(n2).TotalHeight = cBase(b).TotalHeight
                    With lblTotalStorageHeight(n2)
                        .Location = New Point(cBase(n2).Left, lblTotalStorageHeight(b).Top)
                        .Text = cBase(b).TotalHeight.ToString & "'' H"
                    End With
                End If
            End If
            ' Same per-unit steps as the two-unit branch, extended to n3 in slot 3.
            If theSpan = 3 Then
                If n1 >= 0 Then
                    cStorageTop(currentBaseTopIndex).spanBaseIndex(1) = n1
                    cStorageTop(currentBaseTopIndex).BeforeShort = cBase(n1).BeforeShort
                    cStorageTop(currentBaseTopIndex).BeforeTall = cBase(n1).BeforeTall
                    cStorageTop(currentBaseTopIndex).IsLastCase = cBase(n1).IsLastCase
                    cBase(n1).StorageTopIndex = currentBaseTopIndex
                    cBase(n1).hasStorageTop = True
                    cBase(n1).TotalHeight = cBase(b).TotalHeight
                    With lblTotalStorageHeight(n1)
                        .Location = New Point(cBase(n1).Left, lblTotalStorageHeight(b).Top)
                        .Text = cBase(b).TotalHeight.ToString & "'' H"
                    End With
                End If
                If n2 >= 0 Then
                    cStorageTop(currentBaseTopIndex).spanBaseIndex(2) = n2
                    cStorageTop(currentBaseTopIndex).BeforeShort = cBase(n2).BeforeShort
                    cStorageTop(currentBaseTopIndex).BeforeTall = cBase(n2).BeforeTall
                    cStorageTop(currentBaseTopIndex).IsLastCase = cBase(n2).IsLastCase
                    cBase(n2).StorageTopIndex = currentBaseTopIndex
                    cBase(n2).hasStorageTop = True
                    cBase(n2).TotalHeight = cBase(b).TotalHeight
                    With lblTotalStorageHeight(n2)
                        .Location = New Point(cBase(n2).Left, lblTotalStorageHeight(b).Top)
                        .Text = cBase(b).TotalHeight.ToString & "'' H"
                    End With
                End If
                If n3 >= 0 Then
                    cStorageTop(currentBaseTopIndex).spanBaseIndex(3) = n3
                    cStorageTop(currentBaseTopIndex).BeforeShort = cBase(n3).BeforeShort
                    cStorageTop(currentBaseTopIndex).BeforeTall = cBase(n3).BeforeTall
                    cStorageTop(currentBaseTopIndex).IsLastCase = cBase(n3).IsLastCase
                    cBase(n3).StorageTopIndex = currentBaseTopIndex
                    cBase(n3).hasStorageTop = True
                    cBase(n3).TotalHeight = cBase(b).TotalHeight
                    With lblTotalStorageHeight(n3)
                        .Location = New Point(cBase(n3).Left, lblTotalStorageHeight(b).Top)
                        .Text = cBase(b).TotalHeight.ToString & "'' H"
                    End With
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Follows NextIndex up to three links from b, so the spanned units need not have adjacent
    ''' indices; a negative NextIndex ends the chain and every later link is passed as -1. Nothing
    ''' is released afterwards, so chained units past theSpan keep whatever top they had.
    ''' </summary>
    Private Sub StorageTopSpan3BaseUnits_2(ByVal b As Integer, ByVal theSpan As Integer)

        Dim n1, n2, n3 As Integer
        ' A chain of 4 to 7, 7 to 8 and 8 to -1 gives n1 = 7, n2 = 8 and n3 = -1.
        n1 = cBase(b).NextIndex
        If n1 >= 0 Then
            n2 = cBase(n1).NextIndex
        Else
            n2 = -1
        End If
        If n2 >= 0 Then
            n3 = cBase(n2).NextIndex
        Else
            n3 = -1
        End If
        SetSpanedBaseIndex(b, n1, n2, n3, theSpan)

    End Sub
    ''' <summary>
    ''' Walks the same chain, marks through SetSpanedBaseIndex, then releases the third link if it
    ''' still holds this top.
    ''' </summary>
    Private Sub StorageTopSpan2BaseUnits_2(ByVal b As Integer, ByVal theSpan As Integer)

        Dim n1, n2, n3 As Integer

        n1 = cBase(b).NextIndex
        If n1 >= 0 Then
            n2 = cBase(n1).NextIndex
        Else
            n2 = -1
        End If

        If n2 >= 0 Then
            n3 = cBase(n2).NextIndex
        Else
            n3 = -1
        End If

        SetSpanedBaseIndex(b, n1, n2, n3, theSpan)

        ' Release runs after marking, so if theSpan were 3 the third link would be marked and then
        ' released again.
        If n3 >= 0 Then
            ClearSpanedStorageTop(b, n3, 3)
        End If

    End Sub
    ''' <summary>
    ''' Marks through SetSpanedBaseIndex, then releases the second and third links. With a chain of
    ''' 7, 8 and 9 and theSpan 1, unit 7 fills slot 1 and units 8 and 9 lose this top if they held
    ''' it.
    ''' </summary>
    Private Sub StorageTopSpan1BaseUnit_2(ByVal b As Integer, ByVal theSpan As Integer)

        Dim n1, n2, n3 As Integer

        n1 = cBase(b).NextIndex
        If n1 >= 0 Then
            n2 = cBase(n1).NextIndex
        Else
            n2 = -1
        End If

        If n2 >= 0 Then
            n3 = cBase(n2).NextIndex
        Else
            n3 = -1
        End If

        SetSpanedBaseIndex(b, n1, n2, n3, theSpan)

        If n2 >= 0 Then
            ClearSpanedStorageTop(b, n2, 2)
        End If
        If n3 >= 0 Then
            ClearSpanedStorageTop(b, n3, 3)
        End If

    End Sub
    ''' <summary>
    ''' Unlike StorageTopSpan0BaseUnit, b itself is marked through SetSpanedBaseIndex, and the three
    ''' chained links are then released without checking Placed.
    ''' </summary>
    Private Sub StorageTopSpan0BaseUnit_2(ByVal b As Integer, ByVal theSpan As Integer)

        Dim n1, n2, n3 As Integer
        n1 = cBase(b).NextIndex

        If n1 >= 0 Then
            n2 = cBase(n1).NextIndex
        Else
            n2 = -1
        End If

        If n2 >= 0 Then
            n3 = cBase(n2).NextIndex
        Else
            n3 = -1
        End If

        SetSpanedBaseIndex(b, n1, n2, n3, theSpan)

        ' Each link is released only if it still holds this top, so a link carrying another top
        ' keeps it and its slot stays as it was.
        If n1 >= 0 Then
            ClearSpanedStorageTop(b, n1, 1)
        End If
        If n2 >= 0 Then
            ClearSpanedStorageTop(b, n2, 2)
        End If
        If n3 >= 0 Then
            ClearSpanedStorageTop(b, n3, 3)
        End If

    End Sub

End Class
