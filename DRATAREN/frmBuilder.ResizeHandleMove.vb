' Drag-resizes the selected base unit, storage top or stanchion kit as the mouse moves over the
' horizontal handle label, whose Tag selects which kind of item is resized. Each move adds the
' pointer offset to the item's width and enforces limits that depend on the item's kind. For tops
' and kits, growth is also refused when a neighbouring base differs in height or already carries a
' top or kit that would be reached. New widths are passed on to linked controls: top views,
' opposite units, storage tops and upper storages, sibling kits, hutch shelves and overheads.
' Shared form state (the current indexes, workingOnSide, workingOnLocation and the planning model)
' picks the target and the scan rules. The status indicator turns red whenever a move is clamped
' or blocked.
Option Explicit On 

Imports System.Runtime.InteropServices
Imports PBComm

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    '#####################################################################################
    'this module is always associated with base units and base units' components
    '#####################################################################################
    Private Sub lblHandleHorizontal_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblHandleHorizontal.MouseMove
        ' Runs on each mouse move over the handle; e.X is the pointer position relative to the
        ' handle's left edge, so every event changes the width by that many pixels. A negative
        ' value shrinks; zero or positive takes the grow path. ableMove starts True and any clamp
        ' or block sets it False, which picks the red status icon at the end and, for stanchion
        ' kits, skips copying the width to sibling kits.
        Dim ableMove As Boolean = True
        ' Nothing happens unless drag resizing is allowed and a base unit is selected; this guard
        ' also covers the Top and StanchionKit branches, so currentBaseIndex must be non-negative
        ' even when a top or kit is being resized.
        If AllowDragResize And mDeclare.currentBaseIndex >= 0 Then
            ' The Tag decides the branch: "Base", "Top" or "StanchionKit". Any other tag changes
            ' no width but still updates the status and calls DoEvents.
            If lblHandleHorizontal.Tag.ToString = "Base" Then
                Dim tFront As BaseUnit
                tFront = cBase(currentBaseIndex)
                ' The right edge is read before the width changes, so MoveNextObjectUpToRight
                ' receives where the edge was before this move.
                Resize_XY = tFront.Right
                MoveNextObjectUpToRight(Resize_XY, currentBaseIndex)
                ' Shrinking floors are 120 for single-width units and 240 for double-width ones.
                ' For example, a single unit at 150 moved by -20 becomes 130; once it is at or
                ' below 120, further moves set it to exactly 120 and mark the move blocked.
                If e.X < 0 Then 'shrink width
                    If tFront.WidthType = cStorage.StorageWidthType.SW_Single Then 'is single width
                        If tFront.Width <= 120 Then
                            tFront.Width = 120
                            ableMove = False
                        Else
                            tFront.Width += e.X
                        End If
                    Else  'is double width
                        If tFront.Width <= 240 Then
                            tFront.Width = 240
                            ableMove = False
                        Else
                            tFront.Width += e.X
                        End If
                    End If
                Else 'increase width
                    ' Growing a single-width unit: the ceiling comes from its configuration, which
                    ' is 210 for the open and hinged-door variants, 360 for the sliding-door
                    ' variants and 180 for every other configuration.
                    If tFront.WidthType = cStorage.StorageWidthType.SW_Single Then 'is single width
                        Dim tfct As cStorage.BaseUnitConfiguration
                        tfct = cBase(currentBaseIndex).BaseUnitConfigurationType
                        Select Case tfct
                            Case cStorage.BaseUnitConfiguration.Single_Open, cStorage.BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor, cStorage.BaseUnitConfiguration.Single_HingedDoor
                                ' Example: a Single_Open unit at 200 moved by +15 becomes 215; the
                                ' next move finds it at or above 210, sets it to exactly 210 and
                                ' blocks.
                                If tFront.Width >= 210 Then
                                    tFront.Width = 210
                                    ableMove = False
                                Else
                                    tFront.Width += e.X
                                End If
                            Case cStorage.BaseUnitConfiguration.Single_SlidingDoor
                                If tFront.Width >= 360 Then
                                    tFront.Width = 360
                                    ableMove = False
                                Else
                                    tFront.Width += e.X
                                End If
                            ' Double_SlidingDoor is matched here under the single-width test and
                            ' shares the 360 ceiling with Single_SlidingDoor.
                            Case cStorage.BaseUnitConfiguration.Double_SlidingDoor
                                If tFront.Width >= 360 Then
                                    tFront.Width = 360
                                    ableMove = False
                                Else
                                    tFront.Width += e.X
                                End If
                            Case Else 'everything else is 180
                                If tFront.Width >= 180 Then
                                    tFront.Width = 180
                                    ableMove = False
                                Else
                                    tFront.Width += e.X
                                End If
                        End Select
                    Else  'is double width
                        ' Double-width units have one ceiling of 360 whatever their configuration.
                        If tFront.Width >= 360 Then
                            tFront.Width = 360
                            ableMove = False
                        Else
                            tFront.Width += e.X
                        End If
                    End If
                End If 'increase width

                ' After the width is settled, the unit's storage top is realigned, then its upper
                ' storages; either the flag or a non-negative StorageTopIndex is enough to trigger
                ' this.
                If tFront.hasStorageTop = True Or tFront.StorageTopIndex >= 0 Then
                    AlignStorageTopWithBaseUnit(tFront.StorageTopIndex, currentBaseIndex, False)
                    AlignUpperStoragesWithBaseUnit(currentBaseIndex, False)
                End If

                ' The top-view twin at the same index in cBaseTopView gets the same width whenever
                ' the top view is shown.
                If boolShowTopView Then
                    cBaseTopView(currentBaseIndex).Width = tFront.Width
                    cBaseTopView(currentBaseIndex).Refresh()
                End If

                ' A unit with a partner (OppositeIndex non-negative) forces the partner to the
                ' same width. The partner's top and upper storages are realigned only when its
                ' hasStorageTop flag is set; its index alone is not enough, unlike for the current
                ' unit.
                If tFront.OppositeIndex >= 0 Then
                    cBase(tFront.OppositeIndex).Width = tFront.Width
                    If cBase(tFront.OppositeIndex).hasStorageTop = True Then
                        AlignStorageTopWithBaseUnit(cBase(tFront.OppositeIndex).StorageTopIndex, tFront.OppositeIndex, False)
                        AlignUpperStoragesWithBaseUnit(tFront.OppositeIndex, False)
                    End If
                    cBase(tFront.OppositeIndex).Refresh()
                    ' The partner's top-view twin is resized only when visible, whereas the
                    ' current unit's twin is resized whenever the top view is on.
                    If boolShowTopView Then
                        If cBaseTopView(tFront.OppositeIndex).Visible Then
                            cBaseTopView(tFront.OppositeIndex).Width = tFront.Width
                            cBaseTopView(tFront.OppositeIndex).Refresh()
                        End If
                    End If
                End If
                tFront.Refresh()
                tFront = Nothing
                ' lblBar is placed one pixel inside the selected base's new right edge, so it
                ' tracks the edge being dragged.
                lblBar.Left = cBase(mDeclare.currentBaseIndex).Right - 1
            ElseIf lblHandleHorizontal.Tag.ToString = "Top" Then
                Dim tfTop As BaseUnitTop
                tfTop = cStorageTop(currentBaseTopIndex)
                If e.X > 0 Then 'increase width
                    ' At or above 480 the top stops growing. It is cut to TotalBaseWidth * 5 when
                    ' it already reaches that value, otherwise held at 480. For example, with
                    ' TotalBaseWidth 90 (cap 450) a top at 480 drops to 450; with TotalBaseWidth
                    ' 120 (cap 600) it stays at 480.
                    If tfTop.Width >= 480 Then
                        If tfTop.Width >= (TotalBaseWidth * 5) Then
                            tfTop.Width = TotalBaseWidth * 5
                        Else
                            tfTop.Width = 480
                        End If
                        ableMove = False
                    Else
                        ' tIndex stays -1 unless the scan finds a base that stops growth, in which
                        ' case it holds that base's index.
                        Dim i As Integer, tIndex As Integer = -1
                        ' In the InLine model the bases are scanned by index from 0 to baseCount -
                        ' 1. Whether the front or the back is being edited decides the scan
                        ' direction and which base's right edge is the outer limit.
                        If mDeclare.AppPlanningModel = cStorage.PlanningModel.InLine Then
                            If workingOnSide = cStorage.StorageSide.Front Then
                                For i = 0 To baseCount - 1
                                    ' Front side, ascending: only bases after the top's first base
                                    ' whose left edge is at or left of the top's right edge count.
                                    ' The first that differs in height from the first base, or
                                    ' carries a different storage top whose left edge the top
                                    ' already reaches, ends the scan.
                                    If cBase(i).Left <= tfTop.Right Then 'and it is not within the storage top
                                        If i > tfTop.FirstBaseIndex Then
                                            If cBase(i).Height <> cBase(tfTop.FirstBaseIndex).Height Then
                                                tIndex = i
                                                Exit For 'must stop at the height change
                                            End If
                                            If cBase(i).hasStorageTop = True And cBase(i).StorageTopIndex >= 0 And cBase(i).StorageTopIndex <> currentBaseTopIndex Then
                                                If cStorageTop(cBase(i).StorageTopIndex).Left <= tfTop.Right Then
                                                    tIndex = i
                                                    Exit For 'must stop at the first storage top on the left of the "resizing top"
                                                End If
                                            End If
                                        End If
                                    End If
                                Next i
                                ' A hit blocks the move. Otherwise growth is capped at
                                ' TotalBaseWidth * 5 and allowed only while the top's right edge
                                ' is left of the last base's right edge.
                                If tIndex > 0 Then
                                    ableMove = False
                                Else
                                    If tfTop.Width >= (TotalBaseWidth * 5) Then
                                        tfTop.Width = TotalBaseWidth * 5
                                    ElseIf tfTop.Right < cBase(baseCount - 1).Right Then
                                        tfTop.Width += e.X
                                    Else
                                        ableMove = False
                                    End If
                                End If
                            Else 'back as in back

                                ' Back side, descending: the same height and neighbouring-top
                                ' tests apply to bases with a lower index than the top's first
                                ' base. The outer limit is cBase(0).Right, so index 0 is the far
                                ' end on this side.
                                For i = baseCount - 1 To 0 Step -1
                                    If cBase(i).Left <= tfTop.Right Then 'and it is not within the storage top
                                        If i < tfTop.FirstBaseIndex Then
                                            If cBase(i).Height <> cBase(tfTop.FirstBaseIndex).Height Then
                                                tIndex = i
                                                Exit For 'must stop at the height change
                                            End If
                                            If cBase(i).hasStorageTop = True And cBase(i).StorageTopIndex >= 0 And cBase(i).StorageTopIndex <> currentBaseTopIndex Then
                                                If cStorageTop(cBase(i).StorageTopIndex).Left <= tfTop.Right Then
                                                    tIndex = i
                                                    Exit For 'must stop at the first storage top on the right of the "resizing top"
                                                End If
                                            End If
                                        End If
                                    End If
                                Next i
                                ' The test is tIndex >= 0, so a hit at any index, 0 included,
                                ' blocks the move.
                                If tIndex >= 0 Then
                                    ableMove = False
                                Else
                                    If tfTop.Width >= (TotalBaseWidth * 5) Then
                                        tfTop.Width = TotalBaseWidth * 5
                                    ElseIf tfTop.Right < cBase(0).Right Then 'is this base the last element
                                        tfTop.Width += e.X
                                    Else
                                        ableMove = False
                                    End If
                                End If
                            End If 'inline working on
                        Else 'modular planning station
                            ' In the modular model the scan covers the fixed slots 0 to 9 and
                            ' counts only placed bases in the working location. On SideOne it
                            ' works upward from the top's first base, like the InLine front.
                            If workingOnLocation = cStorage.StorageLocations.SideOne Then
                                '##############placing the storage top to the right###############
                                'the top is placed on a sideone
                                For i = 0 To 9
                                    If cBase(i).Placed = True AndAlso cBase(i).StorageLocation = workingOnLocation Then
                                        If cBase(i).Left <= tfTop.Right Then
                                            If i > tfTop.FirstBaseIndex Then
                                                If cBase(i).Height <> cBase(tfTop.FirstBaseIndex).Height Then
                                                    tIndex = i
                                                    Exit For 'must stop at the height change
                                                End If
                                                If cBase(i).hasStorageTop = True And cBase(i).StorageTopIndex >= 0 And cBase(i).StorageTopIndex <> currentBaseTopIndex Then
                                                    If cStorageTop(cBase(i).StorageTopIndex).Left <= tfTop.Right Then
                                                        tIndex = i
                                                        Exit For 'must stop at the first storage top on the right of the "resizing top"
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                Next
                            Else
                                '##############placing the storage top to the left###############
                                'the top is placed on a side two
                                For i = 9 To 0 Step -1
                                    ' The other location scans downward and skips the first base
                                    ' itself. It counts bases whose left edge is at or right of
                                    ' the top's right edge, then applies the height and
                                    ' neighbouring-top tests to those with a lower index.
                                    If cBase(i).Placed = True AndAlso i <> tfTop.FirstBaseIndex AndAlso cBase(i).StorageLocation = workingOnLocation Then
                                        If cBase(i).Left >= tfTop.Right Then
                                            If i < tfTop.FirstBaseIndex Then
                                                If cBase(i).Height <> cBase(tfTop.FirstBaseIndex).Height Then
                                                    tIndex = i
                                                    Exit For 'must stop at the height change
                                                End If
                                                If cBase(i).hasStorageTop = True And cBase(i).StorageTopIndex >= 0 And cBase(i).StorageTopIndex <> currentBaseTopIndex Then
                                                    If cStorageTop(cBase(i).StorageTopIndex).Left <= tfTop.Right Then
                                                        tIndex = i
                                                        Exit For 'must stop at the first storage top on the left of the "resizing top"
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                Next
                            End If 'end location
                            '##################end of the can grow to check##################
                            If tIndex >= 0 Then
                                ableMove = False
                            Else
                                ' With no blocker the cap is TotalBaseWidth * 5. Below it, SideOne
                                ' grows only while the top's right edge is left of
                                ' cBase(StorageSideOneLastIndex).Right; the other location grows
                                ' only while the edge is at or right of it.
                                If tfTop.Width >= (TotalBaseWidth * 5) Then
                                    tfTop.Width = TotalBaseWidth * 5
                                Else
                                    If workingOnLocation = cStorage.StorageLocations.SideOne Then
                                        If tfTop.Right < cBase(StorageSideOneLastIndex).Right Then
                                            tfTop.Width += e.X
                                        Else
                                            ableMove = False
                                        End If
                                    Else
                                        If tfTop.Right >= cBase(StorageSideOneLastIndex).Right Then 'being sideone last index, or for modular type one side, storage location last index
                                            tfTop.Width += e.X
                                        Else
                                            ableMove = False
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                Else 'decrease width
                    ' Shrinking a storage top stops at 120 whatever the planning model or side.
                    If tfTop.Width <= 120 Then
                        tfTop.Width = 120
                        ableMove = False
                    Else
                        tfTop.Width += e.X
                    End If
                End If
                ' The top is repainted even when the move was blocked, so a clamped width shows at
                ' once.
                tfTop.Refresh()
                tfTop = Nothing
                ' lblBar follows the storage top's new right edge, found again through
                ' currentBaseTopIndex.
                lblBar.Left = cStorageTop(mDeclare.currentBaseTopIndex).Right - 1
            ElseIf lblHandleHorizontal.Tag.ToString = "StanchionKit" Then
                Dim tfStanchionKit As StanchionKit
                tfStanchionKit = cStanchionKit(currentStanchionIndex)
                If e.X > 0 Then 'increase width
                    ' At or above 360 the kit is cut to TotalBaseWidth * 5 when it already reaches
                    ' that cap, otherwise held at 360.
                    If tfStanchionKit.Width >= 360 Then
                        If tfStanchionKit.Width >= (TotalBaseWidth * 5) Then
                            tfStanchionKit.Width = (TotalBaseWidth * 5)
                        Else
                            tfStanchionKit.Width = 360
                        End If
                        StatusHelptext.Text = "The max/min width has reached."
                        ableMove = False
                    Else
                        Dim i As Integer, tIndex As Integer = -1
                        If workingOnSide = cStorage.StorageSide.Front Then
                            For i = 0 To baseCount - 1
                                If cBase(i).Left <= tfStanchionKit.Right Then
                                    If i > tfStanchionKit.FirstBaseIndex Then
                                        If cBase(i).Height <> cBase(tfStanchionKit.FirstBaseIndex).Height Then
                                            tIndex = i
                                            Exit For 'must stop at the height change
                                        End If
                                        ' A reached base that has a storage top blocks only if its
                                        ' first kit slot, StanchionKitsIndex(1), holds a different
                                        ' kit whose left edge this kit already reaches. A base
                                        ' with no storage top blocks at once and asks the user to
                                        ' place one.
                                        If cBase(i).hasStorageTop = True Then
                                            If cBase(i).hasStanchionKit = True AndAlso cBase(i).StanchionKitsIndex(1) >= 0 And cBase(i).StanchionKitsIndex(1) <> currentStanchionIndex Then
                                                If cStanchionKit(cBase(i).StanchionKitsIndex(1)).Left <= tfStanchionKit.Right Then
                                                    tIndex = i
                                                    Exit For 'must stop at the first storage top on the left of the "resizing top"
                                                End If
                                            End If
                                        Else
                                            StatusHelptext.Text = "Please place a storage top on the base unit first."
                                            tIndex = i
                                            Exit For 'must stop at the first storage top on the left of the "resizing top"
                                        End If
                                    End If
                                End If
                            Next i
                            ' As with tops, the front tests tIndex > 0 while the back tests tIndex
                            ' >= 0. The outer limit is the last base's right edge on the front and
                            ' cBase(0).Right on the back.
                            If tIndex > 0 Then
                                ableMove = False
                            Else
                                If tfStanchionKit.Width >= (TotalBaseWidth * 5) Then
                                    tfStanchionKit.Width = (TotalBaseWidth * 5)
                                ElseIf tfStanchionKit.Right < cBase(baseCount - 1).Right Then
                                    tfStanchionKit.Width += e.X
                                Else
                                    StatusHelptext.Text = "The max/min width has reached."
                                    ableMove = False
                                End If
                            End If
                        Else
                            'back as in back
                            For i = baseCount - 1 To 0 Step -1
                                If cBase(i).Left <= tfStanchionKit.Right Then
                                    If i < tfStanchionKit.FirstBaseIndex Then
                                        If cBase(i).Height <> cBase(tfStanchionKit.FirstBaseIndex).Height Then
                                            tIndex = i
                                            Exit For 'must stop at the height change
                                        End If
                                        If cBase(i).hasStorageTop = True Then
                                            If cBase(i).hasStanchionKit = True And cBase(i).StanchionKitsIndex(1) >= 0 And cBase(i).StanchionKitsIndex(1) <> currentStanchionIndex Then
                                                If cStanchionKit(cBase(i).StanchionKitsIndex(1)).Left <= tfStanchionKit.Right Then
                                                    tIndex = i
                                                    Exit For 'must stop at the first storage top on the left of the "resizing top"
                                                End If
                                            End If
                                        Else
                                            StatusHelptext.Text = "Please place a storage top on the base unit first."
                                            tIndex = i
                                            Exit For 'must stop at the first storage top on the left of the "resizing top"
                                        End If
                                    End If
                                End If
                            Next i
                            If tIndex >= 0 Then
                                ableMove = False
                            Else
                                If tfStanchionKit.Width >= (TotalBaseWidth * 5) Then
                                    tfStanchionKit.Width = (TotalBaseWidth * 5)
                                ElseIf tfStanchionKit.Right < cBase(0).Right Then 'is this base the last element
                                    tfStanchionKit.Width += e.X
                                Else
                                    StatusHelptext.Text = "The max/min width has reached."
                                    ableMove = False
                                End If
                            End If
                        End If 'end work or on
                    End If
                Else 'decrease width
                    ' Shrinking floors depend on the kit configuration: 120 for P, and 240 for Q,
                    ' H and N. Any other configuration has no Case, so its width stays the same
                    ' and the move counts as allowed.
                    Select Case tfStanchionKit.Configuration
                        Case cStorage.StanchionKits.P
                            If tfStanchionKit.Width <= 120 Then
                                tfStanchionKit.Width = 120
                                StatusHelptext.Text = "The max/min width has reached."
                                ableMove = False
                            Else
                                tfStanchionKit.Width += e.X
                            End If
                        Case cStorage.StanchionKits.Q, cStorage.StanchionKits.H, cStorage.StanchionKits.N
                            If tfStanchionKit.Width <= 240 Then
                                tfStanchionKit.Width = 240
                                StatusHelptext.Text = "The max/min width has reached."
                                ableMove = False
                            Else
                                tfStanchionKit.Width += e.X
                            End If
                    End Select 'decrease width, config
                End If
                ' After an allowed move, the width is copied to each kit with canResize set on the
                ' kit's first base, through the 1-based slots 1 to baseStanchionKitsCount. Each
                ' copied kit's hutch shelf takes the same width; a count of zero skips the loop.
                If ableMove = True Then
                    Dim I As Integer
                    I = cBase(tfStanchionKit.FirstBaseIndex).baseStanchionKitsCount
                    If I > 0 Then
                        For tIndex As Integer = 1 To I
                            If cStanchionKit(cBase(tfStanchionKit.FirstBaseIndex).StanchionKitsIndex(tIndex)).canResize = True Then
                                cStanchionKit(cBase(tfStanchionKit.FirstBaseIndex).StanchionKitsIndex(tIndex)).Width = tfStanchionKit.Width
                                cStanchionKit(cBase(tfStanchionKit.FirstBaseIndex).StanchionKitsIndex(tIndex)).Refresh()
                                If cStanchionKit(cBase(tfStanchionKit.FirstBaseIndex).StanchionKitsIndex(tIndex)).hasHutchShelf Then
                                    cHutchShelf(cStanchionKit(cBase(tfStanchionKit.FirstBaseIndex).StanchionKitsIndex(tIndex)).HutchShelfIndex).Width = tfStanchionKit.Width
                                    cHutchShelf(cStanchionKit(cBase(tfStanchionKit.FirstBaseIndex).StanchionKitsIndex(tIndex)).HutchShelfIndex).Refresh()
                                End If
                                ' The base's overhead is set inside the loop, so it gets the same
                                ' width once per resizable kit.
                                If cBase(tfStanchionKit.FirstBaseIndex).hasOverhead Then
                                    cOverhead(cBase(tfStanchionKit.FirstBaseIndex).OverheadIndex).Width = tfStanchionKit.Width
                                    cOverhead(cBase(tfStanchionKit.FirstBaseIndex).OverheadIndex).Refresh()
                                End If
                            End If
                        Next
                    End If
                End If
                tfStanchionKit.Refresh()
                tfStanchionKit = Nothing
                ' lblBar follows the current stanchion kit's new right edge.
                lblBar.Left = cStanchionKit(mDeclare.currentStanchionIndex).Right - 1
            End If 'currentBaseIndex_Switch
            ' The status reflects only ableMove: red with empty text after a clamp or block,
            ' otherwise the default icon with the drag hint.
            If ableMove = False Then
                Status_Text_Icon("", My.Resources.Button_Red)
            Else
                Status_Text_Icon("Hold Mouse and Drag to Resize.", My.Resources.Button_Default)
            End If
            ' DoEvents lets pending paint messages run, so the resized controls redraw during the
            ' drag instead of after the mouse stops.
            Application.DoEvents()
        End If 'AllowDragResize
    End Sub 'MouseMove

    ''' <summary>
    ''' Sums the widths of the placed bases among indexes 0 to baseCount - 1, each divided by 5 and
    ''' rounded by CInt, which rounds halves to even. For example, widths 120, 240 and 182 give 24 +
    ''' 48 + 36 = 108, since 182 / 5 = 36.4. With no placed bases the result is 0.
    ''' </summary>
    Private Function TotalWidth() As Integer
        Dim i As Integer, tfTotalWidth As Integer
        For i = 0 To baseCount - 1
            If cBase(i).Placed = True Then
                tfTotalWidth += CInt(cBase(i).Width / 5)
            End If
        Next i
        TotalWidth = tfTotalWidth
    End Function

    ''' <summary>
    ''' Leaving the handle clears the status text and restores the default icon, removing any
    ''' message or red icon set during a drag.
    ''' </summary>
    Private Sub lblHandleHorizontal_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblHandleHorizontal.MouseLeave
        StatusHelptext.Text = ""
        StatusHelptext.Image = My.Resources.Button_Default
    End Sub

End Class
