' Resizes the currently selected case in the builder, either by dragging a handle or by choosing a
' width by name, and keeps everything attached to it lined up. While the handle is dragged, the
' case's pixel width changes live within clamps. Drawers or shelves on that case widen by the same
' pixel step, and cases further along are pushed by MoveNextCaseUpLeft. On mouse up the width
' snaps to an allowed CaseWidths value through ResizeCaseToTheValidWidth. The change in pixels
' then feeds LastCaseRight and TrueLength, and labels, power items and the configuration are
' refreshed. ChangeCaseWidth repeats that release sequence for a width given as a string.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ' resizing operations

    Private Sub lblHandleHorizontal_MouseMove(ByVal eventSender As System.Object,
                                              ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblHandleHorizontal.MouseMove

        ' The help text is set on every move, even when no drag is under way, so hovering over the
        ' handle also explains it.
        StatusHelptext.Text = "Hold Mouse and Drag to Resize."
        ' Nothing changes size unless AllowDragResize is true and a case is selected, so plain
        ' hovering stays harmless.
        If Not AllowDragResize Then Exit Sub
        If CurrentCaseIndex < 0 Then Exit Sub
        ' eventArgs.X is relative to the handle label, so a negative value means the pointer is
        ' left of the handle and the case is being narrowed.
        If eventArgs.X < 0 Then '' making case narrower
            ' Thirty pixels is the floor for dragging. Once the case reaches it, the width is
            ' pinned and the following cases are realigned to its right edge, then the event
            ' stops.
            If _FileCase(CurrentCaseIndex).Width <= 30 Then
                _FileCase(CurrentCaseIndex).Width = 30
                Resize_XY = _FileCase(CurrentCaseIndex).Right
                MoveNextCaseUpLeft(Resize_XY)
                Exit Sub
            Else
                ' This call uses the Resize_XY stored by an earlier event. The width change comes
                ' further down.
                MoveNextCaseUpLeft(Resize_XY)

            End If
        Else
            ' The drag ceiling depends on the pattern: FW_CASE_168 for file enclosures and
            ' FW_CASE_120 for the other pattern types. Reaching the ceiling pins the width and
            ' realigns the neighbours, as the floor does.
            If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                If _FileCase(CurrentCaseIndex).Width >= FW_CASE_168 Then
                    _FileCase(CurrentCaseIndex).Width = FW_CASE_168
                    Resize_XY = _FileCase(CurrentCaseIndex).Right
                    MoveNextCaseUpLeft(Resize_XY)
                    Exit Sub
                End If
            Else
                If _FileCase(CurrentCaseIndex).Width >= FW_CASE_120 Then
                    _FileCase(CurrentCaseIndex).Width = FW_CASE_120
                    Resize_XY = _FileCase(CurrentCaseIndex).Right
                    MoveNextCaseUpLeft(Resize_XY)
                    Exit Sub
                End If
            End If
        End If

        ' The right edge is captured before the width changes, so neighbours are placed against
        ' the edge from before this event. They lag one step behind the drag until MouseUp
        ' realigns them.
        Resize_XY = _FileCase(CurrentCaseIndex).Right
        MoveNextCaseUpLeft(Resize_XY)
        ' The pointer's offset from the handle is added to the width. A pointer 5 pixels right of
        ' the handle widens the case by 5, and one 3 pixels left narrows it by 3.
        _FileCase(CurrentCaseIndex).Width += eventArgs.X

        _FileCase(CurrentCaseIndex).Refresh()

        ''put drawer anyway
        If PatternType = clsPatterns.PatternTypes.FileEnclosure Then

            If DrawerCount > 0 Then
                ' Drawers grow by the same pixel offset so they keep matching the case while it is
                ' dragged. The size string is not needed in drag mode.
                ResizeDrawerToTheCaseWidth(True, , eventArgs.X)

            End If
        ElseIf PatternType = clsPatterns.PatternTypes.Workwall Then

            ' Workwall shelves follow the same pixel offset. Other pattern types have no
            ' attachments resized here.
            If ShelfCount > 0 Then ResizeShelvesToTheCaseWidth(True, , eventArgs.X)
        End If
        ' The vertical guide line tracks the case's right edge to show where the drag currently
        ' ends.
        picVtLine.Left = _FileCase(CurrentCaseIndex).Right
        If _FileCase(CurrentCaseIndex).Type = ctlFileCase.CaseTypes.ReturnCase Then
            ' Return cases show (Width - 6) * 0.5 inches. For example, a width of 126 shows (126 -
            ' 6) * 0.5 = 60 in.
            StatusHelptext.Text = ((_FileCase(CurrentCaseIndex).Width - 6) * 0.5) & " in."

        Else
            ' Full cases also subtract NewDepth plus 12 before halving. With NewDepth 24 and width
            ' 156, the label reads (156 - 24 - 12) * 0.5 = 60 in.
            StatusHelptext.Text = ((_FileCase(CurrentCaseIndex).Width - NewDepth - 12) * 0.5) & " in."
        End If
        ' DoEvents lets the form repaint and handle further input while the mouse is still being
        ' moved.
        System.Windows.Forms.Application.DoEvents()


    End Sub

    Private Sub lblHandleHorizontal_MouseUp(ByVal eventSender As System.Object,
                                            ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblHandleHorizontal.MouseUp

        ' Only a release that ends an active drag does anything. Clearing AllowDragResize right
        ' away makes later moves harmless until a new drag is armed.
        If AllowDragResize Then

            picVtLine.Height = 20
            picVtLine.Left = _FileCase(CurrentCaseIndex).Right
            AllowDragResize = False
            StatusHelptext.Text = ""

            With _FileCase(CurrentCaseIndex)
                ''sort case width that is efficient for purchase case  
                .CaseWidth = ResizeCaseToTheValidWidth(.Width, .Type)
                ' MovedWidth is the net change across the whole drag, measured against
                ' BeforResizeCase rather than against any single mouse-move step.
                Dim MovedWidth As Integer = .Width - BeforResizeCase

                ' LastCaseRight moves by the same net change, so the end of the run stays
                ' consistent with the resized case.
                LastCaseRight += MovedWidth

                ' This realignment uses the snapped right edge. It corrects the one-step lag and
                ' any clamping left over from the drag.
                MoveNextCaseUpLeft(.Right + 0)

                LabelTextVisible(True, False)
                Timer.Enabled = True

                ' The new size is the size label's text up to its first space. The label must
                ' contain a space, because InStr returns 0 otherwise and Substring(0, -1) throws.
                Dim NewCaseSize As String = SizeLabel(CurrentCaseIndex).Text.Substring(0, InStr(SizeLabel(CurrentCaseIndex).Text, " ") - 1)

                ''put drawer anyway
                If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                    If DrawerCount > 0 Then
                        ' On release, drawers take the named size rather than a pixel offset, so
                        ' they match the snapped case exactly.
                        ResizeDrawerToTheCaseWidth(False, NewCaseSize)
                    End If
                ElseIf PatternType = clsPatterns.PatternTypes.Workwall Then
                    ' Shelves are likewise set from the named size once the drag ends.
                    If ShelfCount > 0 Then ResizeShelvesToTheCaseWidth(False, NewCaseSize)
                End If

                HideResizeHandle()
                ' Power items are added again for this case after its size has settled.
                AddPowerItems(CurrentCaseIndex)

                ' TrueLength is only updated on release, with the net change, so the intermediate
                ' drag steps never touch it.
                AddUpTrueLength(MovedWidth)
                ConfigurationChanged()

                CheckHorizontalType()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Keeps the running TrueLength total in step with a width change. It then refreshes the length
    ''' label and repaints the room panel so the new total shows at once.
    ''' </summary>
    Private Sub AddUpTrueLength(tmpwidth As Integer)
        TrueLength += tmpwidth
        SetTrueLengthLabel()
        pnlRoom.Refresh()
    End Sub

    ''' <summary>
    ''' Turns a pixel width into the nearest allowed CaseWidths value for the selected case. Return
    ''' cases are measured against the RW_ constants. Full cases are measured against the FW_
    ''' constants plus NewDepth, because their drawn width includes the depth. Each allowed size
    ''' owns the widths up to its constant plus a tolerance band, and anything past that band moves
    ''' up to the next size. The first ElseIf that matches wins, so a range tested later only
    ''' catches widths the earlier ones missed.
    ''' </summary>
    Private Function ResizeCaseToTheValidWidth(currentWidth As Integer, currentType As ctlFileCase.CaseTypes) As clsPatterns.CaseWidths
        ' EdgePad is the tolerance band above each size. It is 12 in most places, halved to 6
        ' after the 84 and 120 sizes, 18 after 90 and 126, and 24 after 144.
        Dim EdgePad As Integer = 12
        If currentType = ctlFileCase.CaseTypes.ReturnCase Then
            If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                ' A width at or past the largest size beeps and clamps to CW_168.
                If currentWidth >= RW_CASE_168 Then
                    Beep()
                    Return clsPatterns.CaseWidths.CW_168
                ElseIf currentWidth <= RW_CASE_48 Then
                    Beep()
                    If _FileCase(CurrentCaseIndex).DrawerPlaced = True Then
                        Return clsPatterns.CaseWidths.CW_60
                    Else
                        Select Case _FileCase(CurrentCaseIndex).CaseHeight
                            Case clsPatterns.CaseHeights.CH_66, clsPatterns.CaseHeights.CH_54
                                Return clsPatterns.CaseWidths.CW_60
                            Case clsPatterns.CaseHeights.CH_42, clsPatterns.CaseHeights.CH_30
                                Return clsPatterns.CaseWidths.CW_48
                        End Select
                    End If

                ElseIf currentWidth > RW_CASE_48 And currentWidth <= RW_CASE_48 + EdgePad Then
                    If _FileCase(CurrentCaseIndex).DrawerPlaced = True Then
                        Return clsPatterns.CaseWidths.CW_60
                    Else
                        Select Case _FileCase(CurrentCaseIndex).CaseHeight
                            Case clsPatterns.CaseHeights.CH_66, clsPatterns.CaseHeights.CH_54
                                Return clsPatterns.CaseWidths.CW_60
                            Case clsPatterns.CaseHeights.CH_42, clsPatterns.CaseHeights.CH_30
                                Return clsPatterns.CaseWidths.CW_48
                        End Select
                    End If
                ElseIf currentWidth > RW_CASE_48 + EdgePad And currentWidth <= RW_CASE_60 Then
                    Return clsPatterns.CaseWidths.CW_60
                ElseIf currentWidth > RW_CASE_60 And currentWidth <= RW_CASE_60 + EdgePad Then
                    Return clsPatterns.CaseWidths.CW_60
                ElseIf currentWidth > RW_CASE_60 + EdgePad And currentWidth <= RW_CASE_72 Then
                    Return clsPatterns.CaseWidths.CW_72
                ElseIf currentWidth > RW_CASE_72 And currentWidth <= RW_CASE_72 + EdgePad Then
                    Return clsPatterns.CaseWidths.CW_72
                ElseIf currentWidth > RW_CASE_72 + EdgePad And currentWidth <= RW_CASE_84 Then
                    Return clsPatterns.CaseWidths.CW_84
                ElseIf currentWidth > RW_CASE_84 And currentWidth <= RW_CASE_84 + EdgePad / 2 Then
                    Return clsPatterns.CaseWidths.CW_84

                ElseIf currentWidth > RW_CASE_84 + EdgePad / 2 And currentWidth <= RW_CASE_90 Then
                    Return clsPatterns.CaseWidths.CW_90
                ElseIf currentWidth > RW_CASE_90 And currentWidth <= RW_CASE_90 + EdgePad * 3 / 2 Then
                    Return clsPatterns.CaseWidths.CW_90


                ElseIf currentWidth > RW_CASE_84 + EdgePad / 2 And currentWidth <= RW_CASE_96 Then
                    Return clsPatterns.CaseWidths.CW_90
                ElseIf currentWidth > RW_CASE_96 And currentWidth <= RW_CASE_90 + EdgePad * 3 / 2 Then
                    Return clsPatterns.CaseWidths.CW_90

                ElseIf currentWidth > RW_CASE_90 + EdgePad * 3 / 2 And currentWidth <= RW_CASE_108 Then
                    Return clsPatterns.CaseWidths.CW_108
                ElseIf currentWidth > RW_CASE_108 And currentWidth <= RW_CASE_108 + EdgePad Then
                    Return clsPatterns.CaseWidths.CW_108
                ElseIf currentWidth > RW_CASE_108 + EdgePad And currentWidth <= RW_CASE_120 Then
                    Return clsPatterns.CaseWidths.CW_120
                ElseIf currentWidth > RW_CASE_120 And currentWidth <= RW_CASE_120 + EdgePad / 2 Then
                    Return clsPatterns.CaseWidths.CW_120
                ElseIf currentWidth > RW_CASE_120 + EdgePad / 2 And currentWidth <= RW_CASE_126 Then
                    Return clsPatterns.CaseWidths.CW_126
                ElseIf currentWidth > RW_CASE_126 And currentWidth <= RW_CASE_126 + EdgePad * 3 / 2 Then
                    Return clsPatterns.CaseWidths.CW_126
                ElseIf currentWidth > RW_CASE_126 + EdgePad * 3 / 2 And currentWidth <= RW_CASE_144 Then
                    Return clsPatterns.CaseWidths.CW_144
                ElseIf currentWidth > RW_CASE_144 And currentWidth <= RW_CASE_144 + EdgePad * 4 / 2 Then
                    Return clsPatterns.CaseWidths.CW_144
                ElseIf currentWidth > RW_CASE_144 + EdgePad * 4 / 2 And currentWidth <= RW_CASE_168 Then
                    Return clsPatterns.CaseWidths.CW_168
                Else
                    ' A width that no range covers raises a message box. The raw pixel width is
                    ' then returned as the enum value, which compiles because Option Strict is
                    ' Off.
                    MsgBox("This is invalid width.", MsgBoxStyle.Critical, "Zalvovex Patterns")
                    Return currentWidth
                End If
            ElseIf PatternType = clsPatterns.PatternTypes.Workwall Then
                ' Workwall return cases have a lower ceiling: anything at or past RW_CASE_120
                ' beeps and clamps to CW_120.
                If currentWidth >= RW_CASE_120 Then
                    Beep()
                    Return clsPatterns.CaseWidths.CW_120
                ElseIf currentWidth <= RW_CASE_48 Then
                    Beep()
                    ' In a workwall, cases with Shell or Horizontal horizontal types never go
                    ' below CW_72. Other types keep the 48 or 60 minimum.
                    If _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Shell Or
                        _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Horizontal Then
                        Return clsPatterns.CaseWidths.CW_72
                    Else
                        Return clsPatterns.CaseWidths.CW_48
                    End If

                ElseIf currentWidth > RW_CASE_48 And currentWidth <= RW_CASE_48 + EdgePad Then

                    If _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Shell Or
                        _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Horizontal Then
                        Return clsPatterns.CaseWidths.CW_72
                    Else
                        Return clsPatterns.CaseWidths.CW_48
                    End If
                ElseIf currentWidth > RW_CASE_48 + EdgePad And currentWidth <= RW_CASE_60 Then

                    If _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Shell Or
                          _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Horizontal Then
                        Return clsPatterns.CaseWidths.CW_72
                    Else
                        Return clsPatterns.CaseWidths.CW_60
                    End If
                ElseIf currentWidth > RW_CASE_60 And currentWidth <= RW_CASE_60 + EdgePad Then

                    If _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Shell Or
                          _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Horizontal Then
                        Return clsPatterns.CaseWidths.CW_72
                    Else
                        Return clsPatterns.CaseWidths.CW_60
                    End If
                ElseIf currentWidth > RW_CASE_60 + EdgePad And currentWidth <= RW_CASE_72 Then
                    Return clsPatterns.CaseWidths.CW_72
                ElseIf currentWidth > RW_CASE_72 And currentWidth <= RW_CASE_72 + EdgePad Then
                    Return clsPatterns.CaseWidths.CW_72
                ElseIf currentWidth > RW_CASE_72 + EdgePad And currentWidth <= RW_CASE_84 Then

                    ' In the 84 range, Shell and Horizontal types are still held to CW_72, while
                    ' other types get CW_84.
                    If _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Shell Or
                        _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Horizontal Then
                        Return clsPatterns.CaseWidths.CW_72
                    Else
                        Return clsPatterns.CaseWidths.CW_84
                    End If
                ElseIf currentWidth > RW_CASE_84 And currentWidth <= RW_CASE_84 + EdgePad Then

                    If _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Shell Or
                     _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Horizontal Then
                        Return clsPatterns.CaseWidths.CW_72
                    Else
                        Return clsPatterns.CaseWidths.CW_84
                    End If
                ElseIf currentWidth > RW_CASE_84 + EdgePad And currentWidth <= RW_CASE_96 + EdgePad * 3 / 2 Then
                    Return clsPatterns.CaseWidths.CW_96
                ElseIf currentWidth > RW_CASE_90 + EdgePad * 3 / 2 And currentWidth < RW_CASE_120 Then
                    Return clsPatterns.CaseWidths.CW_120
                Else
                    MsgBox("This is invalid width.", MsgBoxStyle.Critical, "Zalvovex Patterns")
                    Return currentWidth
                End If
            End If
        ElseIf currentType = ctlFileCase.CaseTypes.FullCase Then

            If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                ' Every full-case threshold includes NewDepth. For example, with NewDepth 24, a
                ' file-enclosure full case snaps to CW_168 once it reaches FW_CASE_168 + 24.
                If currentWidth >= FW_CASE_168 + NewDepth Then
                    Beep()
                    Return clsPatterns.CaseWidths.CW_168
                ElseIf currentWidth <= FW_CASE_48 + NewDepth Then
                    Beep()
                    If _FileCase(CurrentCaseIndex).DrawerPlaced = True Then
                        Return clsPatterns.CaseWidths.CW_60
                    Else
                        Select Case _FileCase(CurrentCaseIndex).CaseHeight
                            Case clsPatterns.CaseHeights.CH_66, clsPatterns.CaseHeights.CH_54
                                Return clsPatterns.CaseWidths.CW_60
                            Case clsPatterns.CaseHeights.CH_42, clsPatterns.CaseHeights.CH_30
                                Return clsPatterns.CaseWidths.CW_48
                        End Select
                    End If

                ElseIf currentWidth > FW_CASE_48 + NewDepth And currentWidth <= FW_CASE_48 + NewDepth + EdgePad Then
                    If _FileCase(CurrentCaseIndex).DrawerPlaced = True Then
                        Return clsPatterns.CaseWidths.CW_60
                    Else
                        Select Case _FileCase(CurrentCaseIndex).CaseHeight
                            Case clsPatterns.CaseHeights.CH_66, clsPatterns.CaseHeights.CH_54
                                Return clsPatterns.CaseWidths.CW_60
                            Case clsPatterns.CaseHeights.CH_42, clsPatterns.CaseHeights.CH_30
                                Return clsPatterns.CaseWidths.CW_48
                        End Select
                    End If
                ElseIf currentWidth > FW_CASE_48 + NewDepth + EdgePad And currentWidth <= FW_CASE_60 + NewDepth Then
                    Return clsPatterns.CaseWidths.CW_60
                ElseIf currentWidth > FW_CASE_60 + NewDepth And currentWidth <= FW_CASE_60 + NewDepth + EdgePad Then
                    Return clsPatterns.CaseWidths.CW_60
                ElseIf currentWidth > FW_CASE_60 + NewDepth + EdgePad And currentWidth <= FW_CASE_72 + NewDepth Then
                    Return clsPatterns.CaseWidths.CW_72
                ElseIf currentWidth > FW_CASE_72 + NewDepth And currentWidth <= FW_CASE_72 + NewDepth + EdgePad Then
                    Return clsPatterns.CaseWidths.CW_72
                ElseIf currentWidth > FW_CASE_72 + NewDepth + EdgePad And currentWidth <= FW_CASE_84 + NewDepth Then
                    Return clsPatterns.CaseWidths.CW_84
                ElseIf currentWidth > FW_CASE_84 + NewDepth And currentWidth <= FW_CASE_84 + NewDepth + EdgePad / 2 Then
                    Return clsPatterns.CaseWidths.CW_84

                ElseIf currentWidth > FW_CASE_84 + NewDepth + EdgePad / 2 And currentWidth <= FW_CASE_90 + NewDepth Then
                    Return clsPatterns.CaseWidths.CW_90
                ElseIf currentWidth > FW_CASE_90 + NewDepth And currentWidth <= FW_CASE_90 + NewDepth + EdgePad * 3 / 2 Then
                    Return clsPatterns.CaseWidths.CW_90

                ElseIf currentWidth > FW_CASE_84 + NewDepth + EdgePad / 2 And currentWidth <= FW_CASE_96 + NewDepth Then
                    Return clsPatterns.CaseWidths.CW_90
                ElseIf currentWidth > FW_CASE_96 + NewDepth And currentWidth <= FW_CASE_90 + NewDepth + EdgePad * 3 / 2 Then
                    Return clsPatterns.CaseWidths.CW_90

                ElseIf currentWidth > FW_CASE_90 + NewDepth + EdgePad * 3 / 2 And currentWidth <= FW_CASE_108 + NewDepth Then
                    Return clsPatterns.CaseWidths.CW_108
                ElseIf currentWidth > FW_CASE_108 + NewDepth And currentWidth <= FW_CASE_108 + NewDepth + EdgePad Then
                    Return clsPatterns.CaseWidths.CW_108
                ElseIf currentWidth > FW_CASE_108 + NewDepth + EdgePad And currentWidth <= FW_CASE_120 + NewDepth Then
                    Return clsPatterns.CaseWidths.CW_120
                ElseIf currentWidth > FW_CASE_120 + NewDepth And currentWidth <= FW_CASE_120 + NewDepth + EdgePad / 2 Then
                    Return clsPatterns.CaseWidths.CW_120
                ElseIf currentWidth > FW_CASE_120 + NewDepth + EdgePad / 2 And currentWidth <= FW_CASE_126 + NewDepth Then
                    Return clsPatterns.CaseWidths.CW_126
                ElseIf currentWidth > FW_CASE_126 + NewDepth And currentWidth <= FW_CASE_126 + NewDepth + EdgePad * 3 / 2 Then
                    Return clsPatterns.CaseWidths.CW_126
                ElseIf currentWidth > FW_CASE_126 + NewDepth + EdgePad * 3 / 2 And currentWidth <= FW_CASE_144 + NewDepth Then
                    Return clsPatterns.CaseWidths.CW_144
                ElseIf currentWidth > FW_CASE_144 + NewDepth And currentWidth <= FW_CASE_144 + NewDepth + EdgePad * 4 / 2 Then
                    Return clsPatterns.CaseWidths.CW_144

                ElseIf currentWidth > FW_CASE_144 + NewDepth + EdgePad * 4 / 2 And currentWidth <= FW_CASE_168 + NewDepth Then
                    Return clsPatterns.CaseWidths.CW_168
                Else
                    MsgBox("This is invalid width.", MsgBoxStyle.Critical, "Zalvovex Patterns")
                    Return currentWidth
                End If
            ElseIf PatternType = clsPatterns.PatternTypes.Workwall Then
                ' Workwall full cases clamp at FW_CASE_120 + NewDepth, matching the drag ceiling
                ' used in MouseMove.
                If currentWidth >= FW_CASE_120 + NewDepth Then
                    Beep()
                    Return clsPatterns.CaseWidths.CW_120
                ElseIf currentWidth <= FW_CASE_48 + NewDepth Then
                    Beep()

                    If _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Shell Or
                       _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Horizontal Then
                        Return clsPatterns.CaseWidths.CW_72
                    Else
                        Return clsPatterns.CaseWidths.CW_48
                    End If

                ElseIf currentWidth > FW_CASE_48 + NewDepth And currentWidth <= FW_CASE_48 + NewDepth + EdgePad Then
                    If _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Shell Or
                       _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Horizontal Then
                        Return clsPatterns.CaseWidths.CW_72
                    Else
                        Return clsPatterns.CaseWidths.CW_48
                    End If
                ElseIf currentWidth > FW_CASE_48 + NewDepth + EdgePad And currentWidth <= FW_CASE_60 + NewDepth Then

                    If _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Horizontal Or
                        _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Shell Then
                        Return clsPatterns.CaseWidths.CW_72
                    Else
                        Return clsPatterns.CaseWidths.CW_60
                    End If
                ElseIf currentWidth > FW_CASE_60 + NewDepth And currentWidth <= FW_CASE_60 + NewDepth + EdgePad Then
                    If _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Shell Or
                        _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Horizontal Then
                        Return clsPatterns.CaseWidths.CW_72
                    Else
                        Return clsPatterns.CaseWidths.CW_60
                    End If
                ElseIf currentWidth > FW_CASE_60 + NewDepth + EdgePad And currentWidth <= FW_CASE_72 + NewDepth Then
                    Return clsPatterns.CaseWidths.CW_72
                ElseIf currentWidth > FW_CASE_72 + NewDepth And currentWidth <= FW_CASE_72 + NewDepth + EdgePad Then
                    Return clsPatterns.CaseWidths.CW_72
                ElseIf currentWidth > FW_CASE_72 + NewDepth + EdgePad And currentWidth <= FW_CASE_84 + NewDepth Then


                    If _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Shell Or
                         _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Horizontal Then
                        Return clsPatterns.CaseWidths.CW_72
                    Else
                        Return clsPatterns.CaseWidths.CW_84
                    End If
                ElseIf currentWidth > FW_CASE_84 + NewDepth And currentWidth <= FW_CASE_84 + NewDepth + EdgePad Then

                    If _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Shell Or
                         _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Horizontal Then
                        Return clsPatterns.CaseWidths.CW_72
                    Else
                        Return clsPatterns.CaseWidths.CW_84
                    End If
                ElseIf currentWidth > FW_CASE_84 + NewDepth + EdgePad And currentWidth <= FW_CASE_108 + NewDepth Then
                    Return clsPatterns.CaseWidths.CW_96
                ElseIf currentWidth > FW_CASE_108 + NewDepth And currentWidth < FW_CASE_120 + NewDepth Then
                    Return clsPatterns.CaseWidths.CW_120
                Else
                    MsgBox("This is invalid width.", MsgBoxStyle.Critical, "Zalvovex Patterns")
                    Return currentWidth
                End If

            End If
        End If

    End Function


    ''' <summary>
    ''' Goes through all 20 drawer slots and acts only on visible drawers whose BaseCaseIndex is the
    ''' selected case. When dragging, it adds XPixel to each drawer's width and repaints it.
    ''' Otherwise it sets DrawerWidth from the NewSize string. Each mode uses only its own optional
    ''' argument.
    ''' </summary>
    Private Sub ResizeDrawerToTheCaseWidth(ByVal dragging As Boolean, Optional NewSize As String = "", Optional XPixel As Integer = 0)

        If Not DrawerCount > 0 Then Exit Sub
        Dim J As Integer
        For J = 0 To 19
            With _Drawer(J)
                If .Visible Then
                    If .BaseCaseIndex = CurrentCaseIndex Then
                        If Not dragging Then
                            .DrawerWidth = Patterns.ConverteStringToCaseWidth(NewSize)
                        Else
                            .Width += XPixel
                            .Refresh()
                        End If

                    End If
                End If
            End With
        Next J

    End Sub


    ''' <summary>
    ''' Does the same for the 40 shelf slots, but a shelf must be both Placed and Visible. In drag
    ''' mode shelves are not refreshed, unlike drawers.
    ''' </summary>
    Private Sub ResizeShelvesToTheCaseWidth(ByVal dragging As Boolean, Optional NewSize As String = "", Optional XPixel As Integer = 0)

        If Not ShelfCount > 0 Then Exit Sub
        Dim J As Integer
        For J = 0 To 39
            With _Shelf(J)
                If (.Placed And .Visible) Then
                    If .BaseCaseIndex = CurrentCaseIndex Then
                        If Not dragging Then
                            .ShelfWidth = Patterns.ConverteStringToCaseWidth(NewSize)
                        Else
                            .Width += XPixel
                        End If


                    End If
                End If
            End With
        Next J

    End Sub


    ''' <summary>
    ''' Snaps every visible drawer of the given case to one pixel left of the case's Left, matching
    ''' the existing note about drawer width.
    ''' </summary>
    Private Sub MoveDrawerToTheCase(baseIndex As Integer)
        If Not DrawerCount > 0 Then Exit Sub

        ''Drawer is bigger than the Case,
        ''Drawer is normally 2 pixel width.        
        Dim J As Integer
        For J = 0 To 19

            If _Drawer(J).Visible Then
                If _Drawer(J).BaseCaseIndex = baseIndex Then
                    _Drawer(J).Left = _FileCase(baseIndex).Left - 1 ''Drawer is normally 2 pixel width.
                End If
            End If
        Next J


    End Sub


    ''' <summary>
    ''' Aligns each placed, visible shelf of the given case exactly with the case's Left edge.
    ''' </summary>
    Private Sub MoveShelvesToTheCase(baseIndex As Integer)
        If Not ShelfCount > 0 Then Exit Sub

        Dim J As Integer
        For J = 0 To 39

            If _Shelf(J).Placed And _Shelf(J).Visible Then
                If _Shelf(J).BaseCaseIndex = baseIndex Then
                    _Shelf(J).Left = _FileCase(baseIndex).Left
                End If
            End If

        Next J

    End Sub


    Private Sub MoveNextCase(I As Integer, X As Integer, test As Integer)
        If _FileCase(I).Left > _FileCase(test).Left And _FileCase(I).Placed Then
            _FileCase(I).Left = X
            If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                MoveDrawerToTheCase(I)
            ElseIf PatternType = clsPatterns.PatternTypes.Workwall Then
                MoveShelvesToTheCase(I)
            End If
            _FileCase(I).Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Pushes the cases that follow the selected one so they sit end to end. After each slot is
    ''' visited, X becomes that slot's Right, whether or not the slot moved. The X passed in
    ''' therefore only matters for the first slot visited. For example, with PatternSide 1, selected
    ''' index 1 and its Right at 200, index 2 is moved to Left 200, and index 3 is then moved to
    ''' index 2's new Right.
    ''' </summary>
    Private Sub MoveNextCaseUpLeft(X As Integer)
        Dim I As Integer
        Dim test As Integer = CurrentCaseIndex
        ' PatternSide 1 walks the ten case slots in ascending index order, and any other value
        ' walks them in descending order. The chaining assumes slots follow each other in that
        ' direction.
        If PatternSide = 1 Then

            For I = 0 To 9

                MoveNextCase(I, X, test)
                X = _FileCase(I).Right
            Next
        Else
            For I = 9 To 0 Step -1
                MoveNextCase(I, X, test)
                X = _FileCase(I).Right
            Next
        End If

    End Sub

    ''' <summary>
    ''' Applies a width chosen by name to the selected case. It returns False when AvailableWidth
    ''' rejects the name. A Function that ends without a Return yields False, so an unchanged width,
    ''' no selection or a hidden case also give False. Only a real change returns True.
    ''' </summary>
    Private Function ChangeCaseWidth(ByVal stringWidth As String) As Boolean

        If Not AvailableWidth(stringWidth) Then
            Return False
        End If
        If CurrentCaseIndex >= 0 Then
            If _FileCase(CurrentCaseIndex).Visible Then
                If stringWidth = Patterns.ConverteCaseWidthToString(_FileCase(CurrentCaseIndex).CaseWidth) Then
                    'no changes
                Else
                    ' The width is measured before and after assigning CaseWidth, because the
                    ' pixel change drives LastCaseRight, the neighbour shift and TrueLength.
                    Dim BeforeWidth As Integer = _FileCase(CurrentCaseIndex).Width
                    _FileCase(CurrentCaseIndex).CaseWidth = Patterns.ConverteStringToCaseWidth(stringWidth)
                    Dim MovingCaseWidth As Integer = _FileCase(CurrentCaseIndex).Width - BeforeWidth
                    LastCaseRight += MovingCaseWidth

                    ''put drawer anyway
                    If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                        If DrawerCount > 0 Then
                            ResizeDrawerToTheCaseWidth(False, stringWidth)
                        End If
                    Else
                        ' Here every non-enclosure pattern resizes shelves, while MouseUp checks
                        ' for Workwall explicitly.
                        If ShelfCount > 0 Then ResizeShelvesToTheCaseWidth(False, stringWidth)
                    End If


                    ' Neighbours are shifted only after the attachments are resized, so
                    ' attachments of moved cases are realigned against final positions.
                    MoveNextCaseUpLeft(_FileCase(CurrentCaseIndex).Right)

                    LabelTextVisible(True, False)
                    AddPowerItems(CurrentCaseIndex)
                    AddUpTrueLength(MovingCaseWidth)
                    CheckHorizontalType()
                    ConfigurationChanged()
                    Return True
                End If
            End If
        End If

    End Function


    ''' <summary>
    ''' Marking every key press as handled means typed characters never reach the width combo's
    ''' text.
    ''' </summary>
    Private Sub cboWidth_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboWidth.KeyPress
        ''No coming single key press handled here
        e.Handled = True
    End Sub

End Class
