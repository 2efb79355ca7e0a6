' Lets the user drag a drawer from the picDrawer palette onto a file case, decides whether a
' suspended shelf fits a case side, and lays out the size, power and access labels under a case. A
' drag passes through three handlers. MouseDown claims a hidden slot among the 20 drawer controls
' and sets m_Drag. MouseMove moves that drawer, finds the case under the cursor with
' Getbasecaseindex and stores the CheckOkPlace verdict in Ok_Place. MouseUp then either places the
' drawer (snap, options dialog, case link) or clears it. CurrentDrawerIndex, PatternSide and
' NewDepth are form-wide state read throughout. Shelf checks first reject overlaps with placed
' shelves on the same case and side, then apply a per-case-height rule table.
Option Explicit On
Imports ctlFile
Imports SYRALIN.clsPatterns
Imports PBComm
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form


#Region "<Check if shelves can be placed>"
    ''' <summary>
    ''' Judges one shelf against the suspended-shelf values recorded on side 1 of its base case,
    ''' writes the verdict to the shelf's Placeable and returns it as a Boolean. The 44, 60 and 76
    ''' cases compare SuspendedShelfHeightSide1, while the 92 case counts SuspendedShelfRows_Side1
    ''' instead. For example, a 60 case with SuspendedShelfHeightSide1 = 12 accepts only an SH_16
    ''' shelf, and with 20 it accepts only when exactly one row is recorded.
    ''' </summary>
    Private Function PlaceShelves_Side1(ByVal index As Integer) As Boolean
        With _Shelf(index)
            ' The base case's CaseHeight selects the rule set; any height other than the four
            ' listed falls to Case Else and is refused.
            Select Case _FileCase(.BaseCaseIndex).CaseHeight
                Case clsPatterns.CaseHeights.CH_44
                    ' If IsShelfPlacedfront_Credenza or IsShelfPlacedFront_Floor is true for the
                    ' base case, the shelf is refused before the suspended height is looked at.
                    If IsShelfPlacedfront_Credenza(.BaseCaseIndex) Then
                        .Placeable = clsPatterns.PlaceMent.NotOk_Place
                        Return False
                    ElseIf IsShelfPlacedFront_Floor(.BaseCaseIndex) Then
                        .Placeable = clsPatterns.PlaceMent.NotOk_Place
                        Return False
                    Else
                        ' A recorded height of zero or less accepts the shelf whatever its
                        ' ShelfHeight.
                        If _FileCase(.BaseCaseIndex).SuspendedShelfHeightSide1 <= 0 Then
                            .Placeable = clsPatterns.PlaceMent.Ok_Place
                            Return True
                        ElseIf _FileCase(.BaseCaseIndex).SuspendedShelfHeightSide1 <= 16 Then
                            ' Above 0 and up to 16, only SH_16 is accepted; SH_8 and SH_24 are
                            ' refused.
                            If .ShelfHeight = ctlShelves.ShelfHeights.SH_8 Then
                                .Placeable = clsPatterns.PlaceMent.NotOk_Place
                                Return False
                            ElseIf .ShelfHeight = ctlShelves.ShelfHeights.SH_16 Then
                                .Placeable = clsPatterns.PlaceMent.Ok_Place
                                Return True
                            ElseIf .ShelfHeight = ctlShelves.ShelfHeights.SH_24 Then
                                .Placeable = clsPatterns.PlaceMent.NotOk_Place
                                Return False
                            End If
                        ElseIf _FileCase(.BaseCaseIndex).SuspendedShelfHeightSide1 >= 24 Then
                            ' At 24 or more, a 44 case refuses every shelf.
                            .Placeable = clsPatterns.PlaceMent.NotOk_Place
                            Return False
                        End If
                    End If
                Case clsPatterns.CaseHeights.CH_60
                    ' For a 60 case the bands are: 0 or less accepts; above 0 up to 16 accepts
                    ' only SH_16; above 16 up to 24 accepts only when exactly one suspended row is
                    ' recorded; above 24 refuses. Example: height 20 with SuspendedShelfRows_Side1
                    ' = 1 returns True, and the same height with 2 rows returns False.
                    If _FileCase(.BaseCaseIndex).SuspendedShelfHeightSide1 <= 0 Then
                        .Placeable = clsPatterns.PlaceMent.Ok_Place
                        Return True
                    ElseIf _FileCase(.BaseCaseIndex).SuspendedShelfHeightSide1 <= 16 Then
                        If .ShelfHeight = ctlShelves.ShelfHeights.SH_8 Then
                            .Placeable = clsPatterns.PlaceMent.NotOk_Place
                            Return False
                        ElseIf .ShelfHeight = ctlShelves.ShelfHeights.SH_16 Then
                            .Placeable = clsPatterns.PlaceMent.Ok_Place
                            Return True
                        ElseIf .ShelfHeight = ctlShelves.ShelfHeights.SH_24 Then
                            .Placeable = clsPatterns.PlaceMent.NotOk_Place
                            Return False
                        End If
                    ElseIf _FileCase(.BaseCaseIndex).SuspendedShelfHeightSide1 <= 24 Then
                        If _FileCase(.BaseCaseIndex).SuspendedShelfRows_Side1 = 1 Then
                            .Placeable = clsPatterns.PlaceMent.Ok_Place
                            Return True
                        Else
                            .Placeable = clsPatterns.PlaceMent.NotOk_Place
                            Return False
                        End If
                    Else
                        ' Anything above 24 is refused regardless of rows or shelf size.
                        .Placeable = clsPatterns.PlaceMent.NotOk_Place
                        Return False
                    End If
                Case clsPatterns.CaseHeights.CH_76
                    ' The 76 case uses the same bands as the 60 case, written with a nested If
                    ' instead of ElseIf.
                    If _FileCase(.BaseCaseIndex).SuspendedShelfHeightSide1 <= 0 Then
                        .Placeable = clsPatterns.PlaceMent.Ok_Place
                        Return True
                    ElseIf _FileCase(.BaseCaseIndex).SuspendedShelfHeightSide1 <= 16 Then
                        If .ShelfHeight = ctlShelves.ShelfHeights.SH_8 Then
                            .Placeable = clsPatterns.PlaceMent.NotOk_Place
                            Return False
                        ElseIf .ShelfHeight = ctlShelves.ShelfHeights.SH_16 Then
                            .Placeable = clsPatterns.PlaceMent.Ok_Place
                            Return True
                        ElseIf .ShelfHeight = ctlShelves.ShelfHeights.SH_24 Then
                            .Placeable = clsPatterns.PlaceMent.NotOk_Place
                            Return False
                        End If
                    Else
                        If _FileCase(.BaseCaseIndex).SuspendedShelfHeightSide1 <= 24 Then
                            If _FileCase(.BaseCaseIndex).SuspendedShelfRows_Side1 = 1 Then
                                .Placeable = clsPatterns.PlaceMent.Ok_Place
                                Return True
                            Else
                                .Placeable = clsPatterns.PlaceMent.NotOk_Place
                                Return False
                            End If
                        Else
                            .Placeable = clsPatterns.PlaceMent.NotOk_Place
                            Return False
                        End If
                    End If
                Case clsPatterns.CaseHeights.CH_92
                    ' The 92 case ignores the recorded height and counts rows. None (0 or less)
                    ' accepts any shelf, one or two rows accept everything except SH_8, and three
                    ' or more refuse.
                    If _FileCase(.BaseCaseIndex).SuspendedShelfRows_Side1 <= 0 Then
                        .Placeable = clsPatterns.PlaceMent.Ok_Place
                        Return True
                    ElseIf _FileCase(.BaseCaseIndex).SuspendedShelfRows_Side1 = 1 Then
                        If .ShelfHeight = ctlShelves.ShelfHeights.SH_8 Then
                            .Placeable = clsPatterns.PlaceMent.NotOk_Place
                            Return False
                        Else
                            .Placeable = clsPatterns.PlaceMent.Ok_Place
                            Return True
                        End If
                    ElseIf _FileCase(.BaseCaseIndex).SuspendedShelfRows_Side1 = 2 Then
                        If .ShelfHeight = ctlShelves.ShelfHeights.SH_8 Then
                            .Placeable = clsPatterns.PlaceMent.NotOk_Place
                            Return False
                        Else
                            .Placeable = clsPatterns.PlaceMent.Ok_Place
                            Return True
                        End If
                    Else
                        .Placeable = clsPatterns.PlaceMent.NotOk_Place
                        Return False
                    End If
                Case Else
                    ' Unlisted case heights are refused.
                    .Placeable = clsPatterns.PlaceMent.NotOk_Place
                    Return False
            End Select
        End With
    End Function

    ''' <summary>
    ''' Mirror of PlaceShelves_Side1 with identical bands and outcomes, reading
    ''' SuspendedShelfHeightSide2 and SuspendedShelfRows_Side2 instead. The two rule tables are
    ''' duplicated line for line, so a change to one has to be copied into the other by hand.
    ''' </summary>
    Private Function PlaceShelves_Side2(ByVal index As Integer) As Boolean
        With _Shelf(index)
            Select Case _FileCase(.BaseCaseIndex).CaseHeight
                Case clsPatterns.CaseHeights.CH_44
                    If IsShelfPlacedfront_Credenza(.BaseCaseIndex) Then
                        .Placeable = clsPatterns.PlaceMent.NotOk_Place
                        Return False
                    ElseIf IsShelfPlacedFront_Floor(.BaseCaseIndex) Then
                        .Placeable = clsPatterns.PlaceMent.NotOk_Place
                        Return False
                    Else

                        If _FileCase(.BaseCaseIndex).SuspendedShelfHeightSide2 <= 0 Then
                            .Placeable = clsPatterns.PlaceMent.Ok_Place
                            Return True
                        ElseIf _FileCase(.BaseCaseIndex).SuspendedShelfHeightSide2 <= 16 Then
                            If .ShelfHeight = ctlShelves.ShelfHeights.SH_8 Then
                                .Placeable = clsPatterns.PlaceMent.NotOk_Place
                                Return False
                            ElseIf .ShelfHeight = ctlShelves.ShelfHeights.SH_16 Then
                                .Placeable = clsPatterns.PlaceMent.Ok_Place
                                Return True
                            ElseIf .ShelfHeight = ctlShelves.ShelfHeights.SH_24 Then
                                .Placeable = clsPatterns.PlaceMent.NotOk_Place
                                Return False
                            End If
                        ElseIf _FileCase(.BaseCaseIndex).SuspendedShelfHeightSide2 >= 24 Then
                            .Placeable = clsPatterns.PlaceMent.NotOk_Place
                            Return False
                        End If
                    End If
                Case clsPatterns.CaseHeights.CH_60
                    If _FileCase(.BaseCaseIndex).SuspendedShelfHeightSide2 <= 0 Then
                        .Placeable = clsPatterns.PlaceMent.Ok_Place
                        Return True
                    ElseIf _FileCase(.BaseCaseIndex).SuspendedShelfHeightSide2 <= 16 Then
                        If .ShelfHeight = ctlShelves.ShelfHeights.SH_8 Then
                            .Placeable = clsPatterns.PlaceMent.NotOk_Place
                            Return False
                        ElseIf .ShelfHeight = ctlShelves.ShelfHeights.SH_16 Then
                            .Placeable = clsPatterns.PlaceMent.Ok_Place
                            Return True
                        ElseIf .ShelfHeight = ctlShelves.ShelfHeights.SH_24 Then
                            .Placeable = clsPatterns.PlaceMent.NotOk_Place
                            Return False
                        End If
                    ElseIf _FileCase(.BaseCaseIndex).SuspendedShelfHeightSide2 <= 24 Then
                        If _FileCase(.BaseCaseIndex).SuspendedShelfRows_Side2 = 1 Then
                            .Placeable = clsPatterns.PlaceMent.Ok_Place
                            Return True
                        Else
                            .Placeable = clsPatterns.PlaceMent.NotOk_Place
                            Return False
                        End If
                    Else
                        .Placeable = clsPatterns.PlaceMent.NotOk_Place
                        Return False
                    End If
                Case clsPatterns.CaseHeights.CH_76
                    If _FileCase(.BaseCaseIndex).SuspendedShelfHeightSide2 <= 0 Then
                        .Placeable = clsPatterns.PlaceMent.Ok_Place
                        Return True
                    ElseIf _FileCase(.BaseCaseIndex).SuspendedShelfHeightSide2 <= 16 Then
                        If .ShelfHeight = ctlShelves.ShelfHeights.SH_8 Then
                            .Placeable = clsPatterns.PlaceMent.NotOk_Place
                            Return False
                        ElseIf .ShelfHeight = ctlShelves.ShelfHeights.SH_16 Then
                            .Placeable = clsPatterns.PlaceMent.Ok_Place
                            Return True
                        ElseIf .ShelfHeight = ctlShelves.ShelfHeights.SH_24 Then
                            .Placeable = clsPatterns.PlaceMent.NotOk_Place
                            Return False
                        End If
                    Else
                        If _FileCase(.BaseCaseIndex).SuspendedShelfHeightSide2 <= 24 Then
                            If _FileCase(.BaseCaseIndex).SuspendedShelfRows_Side2 = 1 Then
                                .Placeable = clsPatterns.PlaceMent.Ok_Place
                                Return True
                            Else
                                .Placeable = clsPatterns.PlaceMent.NotOk_Place
                                Return False
                            End If
                        Else
                            .Placeable = clsPatterns.PlaceMent.NotOk_Place
                            Return False
                        End If
                    End If
                Case clsPatterns.CaseHeights.CH_92
                    If _FileCase(.BaseCaseIndex).SuspendedShelfRows_Side2 <= 0 Then
                        .Placeable = clsPatterns.PlaceMent.Ok_Place
                        Return True
                    ElseIf _FileCase(.BaseCaseIndex).SuspendedShelfRows_Side2 = 1 Then
                        If .ShelfHeight = ctlShelves.ShelfHeights.SH_8 Then
                            .Placeable = clsPatterns.PlaceMent.NotOk_Place
                            Return False
                        Else
                            .Placeable = clsPatterns.PlaceMent.Ok_Place
                            Return True
                        End If
                    ElseIf _FileCase(.BaseCaseIndex).SuspendedShelfRows_Side2 = 2 Then
                        If .ShelfHeight = ctlShelves.ShelfHeights.SH_8 Then
                            .Placeable = clsPatterns.PlaceMent.NotOk_Place
                            Return False
                        Else
                            .Placeable = clsPatterns.PlaceMent.Ok_Place
                            Return True
                        End If
                    Else
                        .Placeable = clsPatterns.PlaceMent.NotOk_Place
                        Return False
                    End If
                Case Else
                    .Placeable = clsPatterns.PlaceMent.NotOk_Place
                    Return False
            End Select
        End With
    End Function

    ''' <summary>
    ''' Tests a suspended shelf at a candidate top. A shelf with no base case, or one that would
    ''' overlap a placed shelf on the same case and side, is refused here; otherwise the side rule
    ''' table decides. Side 2 data is used only when side 2 is viewed on a 42 depth. On any other
    ''' depth, side 2 falls back to the side 1 table.
    ''' </summary>
    Private Function CheckShelfPlacement_Suspended(ByVal index As Integer, ByVal testtop As Integer) As Boolean
        With _Shelf(index)
            If (.BaseCaseIndex < 0) Then
                .Placeable = clsPatterns.PlaceMent.NotOk_Place
                Return False
            ElseIf CheckIfPlaceShelfOverShelf(index, testtop) Then
                .Placeable = clsPatterns.PlaceMent.NotOk_Place
                Return False
            End If
            If PatternSide = 1 Then
                Return PlaceShelves_Side1(index)
            Else
                ' Only a 42 depth keeps separate side 2 shelf data. This fits
                ' PlaceDrawerIntoPlace, which stores a side 2 drawer on a 22 depth as a flipped
                ' side 1 drawer.
                If NewDepth = clsPatterns.Depth.DP_42 Then
                    Return PlaceShelves_Side2(index)
                Else
                    Return PlaceShelves_Side1(index)
                End If
            End If
        End With
    End Function


    ''' <summary>
    ''' Reports whether a shelf of _Shelf(index).Height with its top at testtop would share vertical
    ''' space with a placed shelf on the same base case and the current PatternSide. Each shelf
    ''' spans Top up to but not including Top + Height, so touching edges do not count. Against an
    ''' existing shelf at Top 100, Height 20, a test top of 110 (height 20) overlaps, while tops of
    ''' 120 or 80 do not.
    ''' </summary>
    Private Function CheckIfPlaceShelfOverShelf(ByVal index As Integer, ByVal testtop As Integer) As Boolean
        Dim test_bottom As Integer
        Dim bottom As Integer
        Dim top As Integer

        ' The candidate span runs from testtop to test_bottom; the shelf's own Top is not used, so
        ' a shelf can be tested at a position it does not occupy yet.
        test_bottom = testtop + _Shelf(index).Height

        If _Shelf(index).BaseCaseIndex >= 0 Then
            ' Scans slots 0 to 39 and skips any shelf that is not Placed, then keeps only those on
            ' the same base case and on the side being viewed.
            For i As Integer = 0 To 39
                If _Shelf(i).Placed Then
                    With _Shelf(i)
                        If .BaseCaseIndex = _Shelf(index).BaseCaseIndex Then
                            If .Side = PatternSide Then
                                bottom = .Top + .Height
                                top = .Top

                                ' The three tests cover the candidate's bottom landing inside the
                                ' existing shelf, its top landing inside it, and the candidate
                                ' enclosing it. For an existing 100 to 120 and a candidate from 80
                                ' to 100: 100 > 100 fails, 80 >= 100 fails and 100 >= 120 fails,
                                ' so there is no overlap.
                                If test_bottom <= bottom And test_bottom > top Then
                                    Return True
                                ElseIf testtop >= top And testtop < bottom Then
                                    Return True
                                ElseIf testtop <= top And test_bottom >= bottom Then
                                    Return True
                                End If
                            End If
                        End If
                    End With
                End If
            Next
            Return False
        End If
    End Function
#End Region

    Private Sub picDrawer_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picDrawer.MouseLeave
        ' Clears the hint that picDrawer_MouseMove shows while the pointer is over the palette.
        StatusHelptext.Text = ""
    End Sub

    ''' <summary>
    ''' Maps a point to the index of the visible case under it, or -1. The vertical band comes from
    ''' case 0 only (its Top plus TopSurfaceDepth plus 6, down to its Bottom) and is applied to
    ''' every case. Horizontally, a full case excludes its left Depth + 6 strip, while other case
    ''' types use their whole width. Slots are tried from 0 to 9, and the first hit wins.
    ''' </summary>
    Private Function Getbasecaseindex(ByVal MouseX As Integer, ByVal mouseY As Integer) As Integer
        If CaseCount > 0 Then
            ' This top edge matches the Y that SnapDrawerIntoLocation gives a snapped drawer, so
            ' the drop zone starts where a placed drawer starts.
            If mouseY >= _FileCase(0).Top + TopSurfaceDepth + 6 And mouseY < _FileCase(0).Bottom Then
                For i As Integer = 0 To 9
                    If _FileCase(i).Visible Then
                        If _FileCase(i).Type = ctlFileCase.CaseTypes.FullCase Then
                            If MouseX >= _FileCase(i).Left + Depth + 6 And MouseX < _FileCase(i).Right Then
                                Return i
                            End If
                        Else
                            If MouseX >= _FileCase(i).Left And MouseX < _FileCase(i).Right Then
                                Return i
                            End If
                        End If

                    End If

                Next
            End If
        End If
        ' -1 is also returned when CaseCount is 0, so a caller tests for a negative index before
        ' indexing _FileCase, as picDrawer_MouseMove does before copying a width.
        Return -1
    End Function

    ''' <summary>
    ''' Returns the first hidden slot of the 20 drawer controls. A hidden slot counts as free, so
    ''' making a drawer visible in picDrawer_MouseDown claims it.
    ''' </summary>
    Private Function AvailableDrawer() As Integer
        For i As Integer = 0 To 19
            If _Drawer(i).Visible = False Then
                Return i
            End If
        Next
        ' 100 is the no-free-slot sentinel that picDrawer_MouseDown tests for; it is not a valid
        ' drawer index.
        Return 100
    End Function

    ''' <summary>
    ''' A palette drag starts only when at least one case exists and the left button is pressed.
    ''' </summary>
    Private Sub picDrawer_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picDrawer.MouseDown
        If CaseCount > 0 Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                CurrentDrawerIndex = AvailableDrawer()
                If CurrentDrawerIndex <> 100 Then
                    CType(sender, PictureBox).Cursor = cCursors.customCursors(0)

                    ' Deselects any case and hides its resize handle before the new drawer
                    ' appears.
                    CurrentCaseIndex = -1
                    HideResizeHandle()

                    If CurrentDrawerIndex <> 100 Then
                        ' The click offset inside picDrawer is stored negated so
                        ' picDrawer_MouseMove can add it to the client mouse position. This keeps
                        ' the drawer at the same spot relative to the pointer.
                        m_mouseX = -e.X
                        m_mouseY = -e.Y
                        m_Drag = True
                    End If
                    With _Drawer(CurrentDrawerIndex)
                        ' A new drawer starts at the 30 height and 60 width. MouseMove replaces
                        ' the width with the hovered case's width, and SetDrawerProperties copies
                        ' all three case dimensions on drop.
                        .DrawerHeight = clsPatterns.CaseHeights.CH_30
                        .DrawerWidth = clsPatterns.CaseWidths.CW_60
                        .Visible = True
                        .BringToFront()
                    End With
                Else
                    ' Reached when all 20 drawer slots are visible, so there is no drawer left to
                    ' drag out.
                    MsgBox("out of drawer", MsgBoxStyle.Information, "Zalvovex Patterns")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' While m_Drag is set, each move repositions the claimed drawer, resolves its base case again
    ''' and refreshes the red or green status. Outside a drag, it only sets the palette cursor and
    ''' hint.
    ''' </summary>
    Private Sub picDrawer_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picDrawer.MouseMove
        Dim MouseLeft As Integer
        Dim MouseTop As Integer

        If m_Drag Then

            CType(sender, PictureBox).Cursor = cCursors.customCursors(0)

            ' The drawer's Location is worked out in form client coordinates: the pointer is
            ' shifted by the negated click offset plus 2, then by 9 and 18.
            MPosition = Me.PointToClient(Control.MousePosition)
            MPosition.Offset(m_mouseX + 2, m_mouseY + 2)

            MouseLeft = MPosition.X + 9
            MouseTop = MPosition.Y + 18

            With _Drawer(CurrentDrawerIndex)
                .Location = New Point(MouseLeft, MouseTop)
                ' The case lookup is fed the screen cursor position reduced by the form, pnlRoom
                ' and pnlDesigner offsets. Vertically it is also reduced by SplitContainer.Top and
                ' a further 40, so it does not reuse the client point computed above.
                .BaseCaseIndex = Getbasecaseindex(Cursor.Position.X - Me.Left - pnlRoom.Left - pnlDesigner.Left, Cursor.Position.Y - Me.Top - pnlRoom.Top - pnlDesigner.Top - SplitContainer.Top - 40)
                ' Over a case, the dragged drawer takes that case's width; off every case it keeps
                ' the last width it had.
                If .BaseCaseIndex >= 0 Then .DrawerWidth = _FileCase(.BaseCaseIndex).CaseWidth
            End With
            ' Shows the resolved base case index, which is -1 when the pointer is off every case.
            StatusLocation.Text = _Drawer(CurrentDrawerIndex).BaseCaseIndex.ToString
            ' Ok_Place keeps the verdict from the most recent move of this drag. picDrawer_MouseUp
            ' places or discards the drawer based on it alone, then clears it.
            Ok_Place = CheckOkPlace(CurrentDrawerIndex, True)

            ' The green or red button shows the same verdict that picDrawer_MouseUp will act on.
            If Not Ok_Place Then
                StatusHelptext.Image = My.Resources.Button_Red
            Else
                StatusHelptext.Image = My.Resources.Button_Green
            End If
            StatusHelptext.Text = ""
        Else
            ' With no case yet, the palette shows a different cursor and asks for a case first,
            ' matching the CaseCount guard in picDrawer_MouseDown.
            If CaseCount > 0 Then
                picDrawer.Cursor = cCursors.customCursors(1)
                StatusHelptext.Text = "Click and hold the mouse to drag."
            Else
                picDrawer.Cursor = cCursors.customCursors(4)
                StatusHelptext.Text = "Select case first."
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves a drawer (or any UserControl) onto case bsIndex, which must be a valid index. Y is the
    ''' case top plus TopSurfaceDepth plus 6 for every case type. A full case starts X after its
    ''' NewDepth + 6 strip; any other type starts at its Left minus 1.
    ''' </summary>
    Private Sub SnapDrawerIntoLocation(ByVal obj As UserControl, ByVal bsIndex As Integer)
        With obj
            If _FileCase(bsIndex).Type = ctlFileCase.CaseTypes.FullCase Then
                .Location = New Point(_FileCase(bsIndex).Left + CInt(NewDepth) + 6, _FileCase(bsIndex).Top + TopSurfaceDepth + 6)
            Else
                .Location = New Point(_FileCase(bsIndex).Left - 1, _FileCase(bsIndex).Top + TopSurfaceDepth + 6)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Sizes the drawer to case caseIndex, marks it placed and runs the drawer options dialog
    ''' modally. The form-level values read after the dialog returns (NewPull, NewFront,
    ''' CancelOption, NewFEBacker) decide the outcome. On cancel the drawer is cleared; otherwise
    ''' the case records the backer and that it now holds a drawer.
    ''' </summary>
    Private Sub SetDrawerProperties(ByVal drawerIndex As Integer, ByVal caseIndex As Integer)
        With _Drawer(drawerIndex)
            .DrawerWidth = _FileCase(caseIndex).CaseWidth
            .DrawerHeight = _FileCase(caseIndex).CaseHeight
            .DrawerDepth = _FileCase(caseIndex).CaseDepth
            .Placed = True
            .Placeable = clsPatterns.PlaceMent.Default_Place

            Dim b As New frmDrawerOptions
            b.ShowDialog()
            b.Dispose()

            ' Pull and Front are assigned before the cancel test, so a cancelled drawer receives
            ' them just before ClearDrawer runs.
            .Pull = NewPull
            .Front = NewFront
            If CancelOption Then
                ClearDrawer(drawerIndex)
            Else
                _FileCase(caseIndex).FEBacker = NewFEBacker
                _FileCase(caseIndex).DrawerPlaced = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Finishes a drop. It reparents the drawer to pnlRoom, snaps it and runs SetDrawerProperties;
    ''' unless cancelled, it then counts the drawer, links it to its case, sets its side and part
    ''' number and adds the back copy. The body indexes CurrentDrawerIndex as well as dIndex, and
    ''' picDrawer_MouseUp passes CurrentDrawerIndex, so both name the same drawer.
    ''' </summary>
    Private Sub PlaceDrawerIntoPlace(ByVal dIndex As Integer)
        With _Drawer(dIndex)
            .Parent = pnlRoom
            .BringToFront()

            SnapDrawerIntoLocation(_Drawer(CurrentDrawerIndex), .BaseCaseIndex)

            SetDrawerProperties(CurrentDrawerIndex, .BaseCaseIndex)

            ' Leaving here on cancel keeps DrawerCount and the case's DrawerIndex1 unchanged for a
            ' drop that was abandoned in the dialog.
            If CancelOption Then Exit Sub

            DrawerCount += 1
            _FileCase(.BaseCaseIndex).DrawerIndex1 = CurrentDrawerIndex

            ' On a 22 depth viewed from side 2, the drawer is stored as a flipped side 1 drawer;
            ' otherwise it takes the viewed side.
            If (PatternSide = 2) And (NewDepth = clsPatterns.Depth.DP_22) Then
                .Fliped = True
                .Side = 1
            Else
                .Side = PatternSide
            End If
            .Partnumber = FindPartNumber_Drawer(CurrentDrawerIndex)

            ' Only a 42 depth calls InsertDrawerIntoBack, and only after the side and part number
            ' have been set.
            If NewDepth = clsPatterns.Depth.DP_42 Then
                InsertDrawerIntoBack(CurrentDrawerIndex)
            End If
            ' CheckHorizontalType runs last, once the drawer is linked to its case.
            CheckHorizontalType()
        End With
    End Sub

    ''' <summary>
    ''' Ends a palette drag. The Ok_Place verdict from the last move decides between placing and
    ''' clearing the drawer. Drag state, cursor and status are then reset whether or not the drop
    ''' succeeded.
    ''' </summary>
    Private Sub picDrawer_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picDrawer.MouseUp
        If m_Drag Then
            With _Drawer(CurrentDrawerIndex)
                If Ok_Place Then
                    PlaceDrawerIntoPlace(CurrentDrawerIndex)
                    storedIndex = CurrentDrawerIndex
                Else
                    ClearDrawer(CurrentDrawerIndex)
                End If
            End With

            m_Drag = False
            Ok_Place = False
            picDrawer.Cursor = cCursors.customCursors(1)
            StatusHelptext.Text = ""
            StatusHelptext.Image = My.Resources.Button_Default
        End If
    End Sub

    ''' <summary>
    ''' Handles a press on any of the 20 drawer controls. The drawer's slot number comes from its
    ''' control name, and its base case becomes CurrentCaseIndex. A right click attaches the lateral
    ''' file context menu; any other button selects the case for modification.
    ''' </summary>
    Private Sub Drawer_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Drawer0.MouseDown, Drawer1.MouseDown, Drawer2.MouseDown, Drawer3.MouseDown, Drawer4.MouseDown, Drawer5.MouseDown, Drawer6.MouseDown, Drawer7.MouseDown, Drawer8.MouseDown, Drawer9.MouseDown, Drawer10.MouseDown, Drawer11.MouseDown, Drawer12.MouseDown, Drawer13.MouseDown, Drawer14.MouseDown, Drawer15.MouseDown, Drawer16.MouseDown, Drawer17.MouseDown, Drawer18.MouseDown, Drawer19.MouseDown
        HideConfigurationDialog()

        ' Substring(6) drops the six letters of "Drawer", so Drawer12 yields 12. Renaming these
        ' controls would break this parse and the same parse in the move and hover handlers.
        CurrentDrawerIndex = CInt(CType(sender, ctlDrawer).Name.Substring(6))
        CurrentCaseIndex = _Drawer(CurrentDrawerIndex).BaseCaseIndex
        If e.Button = Windows.Forms.MouseButtons.Right Then
            _Drawer(CurrentDrawerIndex).ContextMenuStrip = ContextMenuLateralFiles
        Else
            SelectCaseToModify(_FileCase(CurrentCaseIndex))
        End If
    End Sub

    Private Sub Drawer_Mousemove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Drawer10.MouseMove, Drawer11.MouseMove, Drawer12.MouseMove, Drawer13.MouseMove, Drawer14.MouseMove, Drawer15.MouseMove, Drawer16.MouseMove, Drawer17.MouseMove, Drawer18.MouseMove, Drawer19.MouseMove, Drawer2.MouseMove, Drawer3.MouseMove, Drawer4.MouseMove, Drawer5.MouseMove, Drawer6.MouseMove, Drawer7.MouseMove, Drawer8.MouseMove, Drawer9.MouseMove, Drawer0.MouseMove, Drawer1.MouseMove
        ' Keeps CurrentDrawerIndex on the drawer under the pointer, so later handlers that read it
        ' act on that drawer.
        CurrentDrawerIndex = CInt(CType(sender, ctlDrawer).Name.Substring(6))
    End Sub

    Private Sub Drawer_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Drawer10.MouseLeave, Drawer11.MouseLeave, Drawer12.MouseLeave, Drawer13.MouseLeave, Drawer14.MouseLeave, Drawer15.MouseLeave, Drawer16.MouseLeave, Drawer17.MouseLeave, Drawer18.MouseLeave, Drawer19.MouseLeave, Drawer2.MouseLeave, Drawer3.MouseLeave, Drawer4.MouseLeave, Drawer5.MouseLeave, Drawer6.MouseLeave, Drawer7.MouseLeave, Drawer8.MouseLeave, Drawer9.MouseLeave, Drawer0.MouseLeave, Drawer1.MouseLeave
        CType(sender, ctlDrawer).Cursor = Cursors.Default
        StatusHelptext.Text = ""
    End Sub

    Private Sub Drawer_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Drawer10.MouseHover, Drawer11.MouseHover, Drawer12.MouseHover, Drawer13.MouseHover, Drawer14.MouseHover, Drawer15.MouseHover, Drawer16.MouseHover, Drawer17.MouseHover, Drawer18.MouseHover, Drawer19.MouseHover, Drawer9.MouseHover, Drawer8.MouseHover, Drawer7.MouseHover, Drawer6.MouseHover, Drawer5.MouseHover, Drawer4.MouseHover, Drawer3.MouseHover, Drawer2.MouseHover, Drawer1.MouseHover, Drawer0.MouseHover
        ' Sets the part-number tooltip and the status hint on hover. With ViewPartnumber on, side
        ' 2 of a case that has a backer shows the backer's part number; every other case shows the
        ' drawer's. With ViewPartnumber off, the tooltip is emptied.
        CurrentDrawerIndex = CInt(CType(sender, ctlDrawer).Name.Substring(6))
        If ViewPartnumber Then

            If _FileCase(_Drawer(CurrentDrawerIndex).BaseCaseIndex).FEBacker <> clsFileEnclosure.Backers.None Then
                If PatternSide = 2 Then
                    ToolTip.SetToolTip(sender, FindPartnumber_Backer(_Drawer(CurrentDrawerIndex).BaseCaseIndex))
                Else
                    ToolTip.SetToolTip(sender, FindPartNumber_Drawer(CurrentDrawerIndex))
                End If
            Else
                ToolTip.SetToolTip(sender, FindPartNumber_Drawer(CurrentDrawerIndex))
            End If
        Else
            ToolTip.SetToolTip(sender, "")
        End If
        ' Ctrl_OK_Place is reset on every hover. While Ctrl_Down is set, the drawer shows a red
        ' status and cursor 5 instead of the right-click hint.
        Ctrl_OK_Place = False
        If Ctrl_Down = True Then
            StatusHelptext.Text = ""
            StatusHelptext.Image = My.Resources.Button_Red
            _Drawer(CurrentDrawerIndex).Cursor = cCursors.customCursors(5)
        Else
            StatusHelptext.Text = "Right Click for Lateral File Options."
            StatusHelptext.Image = My.Resources.Button_Default
            _Drawer(CurrentDrawerIndex).Cursor = Cursors.Default
        End If

    End Sub


    ''' <summary>
    ''' Uses the same scan as AvailableDrawer over the 10 case slots: the first hidden slot is free,
    ''' and 100 means there is none.
    ''' </summary>
    Private Function AvailableCase() As Integer
        For i As Integer = 0 To 9
            If _FileCase(i).Visible = False Then
                Return i
            End If
        Next i
        Return 100
    End Function

    ''' <summary>
    ''' Fills and arranges the labels under case sender and returns where its size label should go;
    ''' the size label is shown and given text but not moved here. The power label is centred below
    ''' that point. The access labels are placed by PatternSide and CaseCount, and lblBaseAccess
    ''' always describes case 0's left vertical power.
    ''' </summary>
    Private Function CaseSizeLocation(ByVal sender As ctlFileCase, ByVal size_Label As Label, ByVal Power_label As Label, ByVal access_door As Label) As Point
        Dim caselabelLocation As Point

        ' Used to display case width
        With size_Label
            .Visible = True
            .Text = Patterns.ConverteCaseWidthToString(sender.CaseWidth) + " in. " + Patterns.ConverteSubtypeToString(sender.HorizontalType)
        End With
        'getting relative location of sizelabel in referrence to Sender
        If sender.Type = ctlFileCase.CaseTypes.FullCase Then
            ' A full case centres the label over the part to the right of its NewDepth + 6 strip,
            ' ending 6 short of the right edge. The divisions give Doubles that are narrowed
            ' implicitly to Integer, which rounds halves to even.
            caselabelLocation = New Point((sender.Left + CInt(NewDepth) + 6) + ((sender.Width - CInt(NewDepth) - 12 - size_Label.Width) / 2), sender.Bottom + 3)
        Else
            ' Other case types centre over Width - 6. Example: Left 100, Width 200 and label width
            ' 61 give 100 + 133 / 2 = 166.5, stored as X 166, with Y at Bottom + 3.
            caselabelLocation = New Point((sender.Left) + ((sender.Width - 6 - size_Label.Width) / 2), sender.Bottom + 3)
        End If
        '********************************************************************************************************
        ' Used to set the power label location and text
        'get relative location to size sizelabel for power label
        'actual location of the power label in the room depends on orientation
        With Power_label
            .Visible = ViewPower
            ' The power label is centred under the size label and 3 pixels below it; its
            ' visibility follows ViewPower, like both access labels.
            .Location = New Point(caselabelLocation.X + ((size_Label.Width - .Width) / 2), caselabelLocation.Y + size_Label.Height + 3)
            .Text = SetPowerLabelText(sender)
        End With
        '********************************************************************************************************
        ' Used to set the Access door location and text

        With access_door
            .Visible = ViewPower
            ' On side 1, the access label goes to the case's right edge and, for a full case,
            ' lblBaseAccess goes to the left margin at WHITE_SPACE + NewDepth. The other branches
            ' mirror this layout for side 2.
            If PatternSide = 1 Then
                ' Used to set the Access door orientation
                .Location = New Point(sender.Right - 6, Power_label.Bottom + 3)
                If sender.Type = ctlFileCase.CaseTypes.FullCase Then
                    lblBaseAccess.Visible = ViewPower
                    ' lblBaseAccess uses the access label's Top, which was set on the line above,
                    ' so that assignment has to come first.
                    lblBaseAccess.Location = New Point(WHITE_SPACE + CInt(NewDepth), .Top)
                End If
            ElseIf CaseCount = 1 Then
                ' With a single case on side 2, lblBaseAccess moves to the case's right edge and
                ' the access label to the left margin.
                lblBaseAccess.Visible = ViewPower
                lblBaseAccess.Location = New Point(sender.Right - 6, Power_label.Bottom + 3)
                .Location = New Point(WHITE_SPACE + CInt(NewDepth), Power_label.Bottom + 3)
            Else
                ' With several cases on side 2, a full case puts its access label at the left
                ' margin and other types put it just left of their own edge. lblBaseAccess sits at
                ' case 0's right edge.
                If sender.Type = ctlFileCase.CaseTypes.FullCase Then
                    .Location = New Point(WHITE_SPACE + CInt(NewDepth), Power_label.Bottom + 3)
                Else
                    .Location = New Point(sender.Left - 6, Power_label.Bottom + 3)
                End If
                lblBaseAccess.Visible = ViewPower
                lblBaseAccess.Location = New Point(_FileCase(0).Right - 6, Power_label.Bottom + 3)
            End If

            ' Both texts are rebuilt on every call, and lblBaseAccess is taken from case 0
            ' whichever case is passed in.
            lblBaseAccess.Text = SetPowerAccessLabelText(_FileCase(0).LeftVerticalPower, _FileCase(0).LeftVerticalPowerLocation)
            .Text = SetPowerAccessLabelText(sender.VerticalPower, sender.VerticalPowerLocation)
        End With
        '*****************************************************************************************
        Return caselabelLocation
    End Function

End Class
