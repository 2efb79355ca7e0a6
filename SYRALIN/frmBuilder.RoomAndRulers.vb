' Builds catalogue part-number strings for shelves, credenza tops, sliding doors and backers from
' the _Shelf controls, and handles mouse and paint work on the room panel. MouseMove decides
' whether the pointer is in the zone just right of the last case where a stored case can be
' inserted, and MouseDown passes the click on to InsertCase. Paint draws dimension lines for the
' defined run length, the case height and depth, and the true length, keeping the gaps aligned
' with their labels. The rulers and the two draggable guide lines share the AllowMeasure flag and
' report positions at 2 pixels per inch. The rest covers the new-run flow through the frmNew
' dialog and the hover and click handlers for the length, size and group labels.
Imports System.Drawing.Drawing2D

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared font for the height, depth and true-length text drawn straight onto pnlRoom; being
    ''' Shared, it is made once and is not disposed on each paint.
    ''' </summary>
    Private Shared ReadOnly LineLabelFont As New Font("Arial", 6.75)

    ''' <summary>
    ''' Credenza tops join a fixed prefix, the width code from PN_WidthString, the finish letter
    ''' from Workwall, then option, height and grommet letters; floor-supported shelves use a
    ''' shorter form ending in "N". For example, a grommeted credenza with SH_2 height and Laminate
    ''' surface ends in "JMG" after the finish letter.
    ''' </summary>
    Private Function FindPartNumber_Shelf_FC(ByVal i As Integer) As String

        Dim PN As String
        Dim PN_OptionLetter As String
        Dim PN_HeightLetter As String
        Dim PN_GrommetLetter As String

        With _Shelf(i)
            If .ShelfType = ctlShelves.ShelfTypes.Credenza_Top Then
                'Credenza
                If .CredenzaGrommet = True Then
                    PN_GrommetLetter = "G"
                Else
                    PN_GrommetLetter = "C"
                End If
                'shelf height
                PN_HeightLetter = "S"
                If .ShelfHeight = ctlShelves.ShelfHeights.SH_1 Then
                    PN_HeightLetter = "S"
                ElseIf .ShelfHeight = ctlShelves.ShelfHeights.SH_2 Then
                    PN_HeightLetter = "M"
                End If
                'shelf option
                PN_OptionLetter = "K"
                If .ShelfOption = ctlShelves.ShelfSurfaceOptions.Laminate Then
                    PN_OptionLetter = "J"
                ElseIf .ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer Then
                    PN_OptionLetter = "k"
                End If
                PN = "RQCA-00" + PN_WidthString(.BaseCaseIndex) + "-00" + Workwall.ConverteShelfOptionToLetter(.ShelfOption) + PN_OptionLetter + PN_HeightLetter + PN_GrommetLetter
            ElseIf .ShelfType = ctlShelves.ShelfTypes.Floor_Supported Then 'Floor Supported  
                PN = "RQSC-00" + PN_WidthString(.BaseCaseIndex) + "-00" + Workwall.ConverteShelfOptionToLetter(.ShelfOption) + "N"
            Else
                ' Any other shelf type yields an empty string, so callers can test for "" to skip
                ' it.
                PN = ""
            End If
        End With

        Return PN

    End Function

    ''' <summary>
    ''' The width code comes from the base case index BaseI, while the finish comes from the shelf
    ''' at ShelfI, so the two indexes may differ. Cnt and Tp are inserted as given, without any
    ''' checks.
    ''' </summary>
    Public Function FindParnumber_SuspendedShelves(ByVal BaseI As Short, ByVal ShelfI As Short, ByVal Cnt As String, ByVal Tp As String) As String

        Return "RQS" + Cnt + "-00" + PN_WidthString(BaseI) + "-00" + Workwall.ConverteShelfOptionToLetter(_Shelf(ShelfI).ShelfOption) + Tp

    End Function

    ''' <summary>
    ''' Returns "" when the shelf has no door; otherwise the lock sets L or N, 24-wide door sets
    ''' give M and other sets 2, and level 1 shelves get T where all other levels get U.
    ''' </summary>
    Private Function FindPartnumber_SlidingDoors(ByVal I As Integer) As String

        Dim P As ctlShelves
        Dim PN As String
        Dim PN_DoorFinish As String
        Dim PN_DoorHeight As String

        P = _Shelf(I)

        If P.ShelfDoor = ctlShelves.ShelfDoorOptions.None Then
            ' Returning early here keeps the lock and door-set letters from being worked out for a
            ' door that does not exist.
            P = Nothing
            PN = ""
            Return PN
        End If

        If P.DoorLock = True Then
            PN_DoorHeight = "L"
        Else
            PN_DoorHeight = "N"
        End If

        If P.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths Then
            PN_DoorFinish = "M"
        Else
            PN_DoorFinish = "2"
        End If

        If P.Level = 1 Then
            PN = "RQDL-16" + PN_WidthString(P.BaseCaseIndex) + "-00" + Workwall.ConverteShelfDoorToLetter(P.ShelfDoor) + "T" + PN_DoorHeight + "B" + PN_DoorFinish
        Else
            PN = "RQDL-16" + PN_WidthString(P.BaseCaseIndex) + "-00" + Workwall.ConverteShelfDoorToLetter(P.ShelfDoor) + "U" + PN_DoorHeight + "B" + PN_DoorFinish
        End If

        Return PN

    End Function

    ''' <summary>
    ''' Returns "" when there is no backer; otherwise the height string comes straight after the
    ''' prefix and before the width, and level 1 gets T where other levels get U.
    ''' </summary>
    Public Function FindPartnumber_SuspendedBacker(ByVal i As Integer) As String

        Dim P As ctlShelves
        Dim PN As String

        P = _Shelf(i)

        If P.ShelfBacker = ctlShelves.ShelfBackers.None Then
            P = Nothing
            PN = ""
        Else
            If P.Level = 1 Then
                PN = "RQBM-" + Workwall.ConverteShelfHeightToString(P.ShelfHeight) + PN_WidthString(P.BaseCaseIndex) + "-40" + Workwall.ConverteShelfOptionToLetter(P.ShelfOption) + "T"
            Else
                PN = "RQBM-" + Workwall.ConverteShelfHeightToString(P.ShelfHeight) + PN_WidthString(P.BaseCaseIndex) + "-40" + Workwall.ConverteShelfOptionToLetter(P.ShelfOption) + "U"
            End If
        End If

        Return PN

    End Function

    ''' <summary>
    ''' Every mouse-down on the room, whatever the button, goes straight to InsertCase; this handler
    ''' checks neither the button nor Ok_Insert_Case.
    ''' </summary>
    Private Sub pnlRoom_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlRoom.MouseDown

        InsertCase()

    End Sub

    ''' <summary>
    ''' The loop walks a fixed 40 slots, so _Shelf must hold at least indices 0 to 39. Only placed
    ''' shelves on the current PatternSide are raised, which puts them on top in the z-order over
    ''' the case controls.
    ''' </summary>
    Private Sub BringShelvesToFront()
        Dim i As Integer

        ' Put all shelves/doors at the front
        For i = 0 To 39
            If _Shelf(i).Placed = True Then
                If _Shelf(i).Side = PatternSide Then
                    _Shelf(i).BringToFront()
                End If
            End If
        Next

    End Sub

    Private Sub pnlRoom_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlRoom.MouseLeave

        ' Clearing the flag when the pointer leaves means a stale insert zone cannot survive until
        ' the pointer comes back.
        Ok_Insert_Case = False
        pnlRoom.Cursor = Cursors.Default
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' The insert zone exists only while a case is stored (storedCaseIndex of 0 or more) on pattern
    ''' side 1, that case is Shell or Horizontal, Y lies within its top-to-bottom span, and X is 15
    ''' to 39 pixels right of LastCaseRight. For example, with LastCaseRight at 300, X from 315 to
    ''' 339 qualifies.
    ''' </summary>
    Private Sub pnlRoom_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlRoom.MouseMove

        ' Diplay Auto Hide Window
        If boolAutoHide = True Then
            pnlDockWindow.Visible = False
        Else
            pnlDockWindow.Visible = True
        End If

        ' Mouse X Position
        Dim X As Integer = Cursor.Position.X - Me.Left - pnlRoom.Left - pnlDesigner.Left - SplitContainer.Left
        'Mouse Y Position
        Dim Y As Integer = Cursor.Position.Y - Me.Top - pnlRoom.Top - pnlDesigner.Top - SplitContainer.Top - 40

        If (storedCaseIndex >= 0) And (PatternSide = 1) Then
            If (_FileCase(storedCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Shell) Or _
               (_FileCase(storedCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Horizontal) Then
                If (Y >= _FileCase(storedCaseIndex).Top) And (Y < _FileCase(storedCaseIndex).Bottom) Then
                    If X >= LastCaseRight + 15 And X < (LastCaseRight + 40) Then
                        Ok_Insert_Case = True
                    Else
                        Ok_Insert_Case = False
                    End If
                Else
                    Ok_Insert_Case = False
                End If
            Else
                Ok_Insert_Case = False
            End If
        Else
            Ok_Insert_Case = False
        End If

        ' Cursor 7, the status text, the tooltip (worded by PatternType) and a green status image
        ' all signal a valid drop spot; the Else branch restores every one of them.
        If Ok_Insert_Case = True Then
            pnlRoom.Cursor = cCursors.customCursors(7)
            StatusHelptext.Text = "Click to Insert/Paste."
            If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                ToolTip.SetToolTip(sender, "Click to Insert/Paste File Enclosure.")
            Else
                ToolTip.SetToolTip(sender, "Click to Insert/Paste Workwall.")
            End If
            StatusHelptext.Image = My.Resources.Button_Green

        Else
            pnlRoom.Cursor = Cursors.Default
            StatusHelptext.Text = ""
            ToolTip.SetToolTip(sender, "")
            StatusHelptext.Image = My.Resources.Button_Default
        End If

    End Sub

    Private Sub pnlRoom_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles pnlRoom.PreviewKeyDown

        ' Escape clears the stored case, so MouseMove's first test fails and no insert zone shows
        ' until a case is stored again.
        If e.KeyCode = Keys.Escape Then
            storedCaseIndex = -1
            Ok_Insert_Case = False
            StatusHelptext.Text = "*Canceled"
            ToolTip.SetToolTip(sender, "*Canceled")
        End If

    End Sub

    ''' <summary>
    ''' Blue lines for the defined length and the height and depth come first; the plum true-length
    ''' line is drawn only when TrueLength is positive and differs from DefinedLength. Each pen is
    ''' disposed before it is replaced, while e.Graphics stays owned by the paint event.
    ''' </summary>
    Private Sub pnlRoom_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlRoom.Paint

        ' Define new pen
        Dim mypen As New Pen(System.Drawing.Color.CornflowerBlue, 1)
        ' Create graphics object
        Dim g As System.Drawing.Graphics
        g = e.Graphics()

        ' Define Lines
        DrawDefinedLengthLine(g, mypen, Drawing2D.LineCap.ArrowAnchor, Drawing2D.LineCap.NoAnchor)
        DrawHeight_DepthLines(g, mypen, Drawing2D.LineCap.ArrowAnchor, Drawing2D.LineCap.NoAnchor)

        mypen.Dispose()
        mypen = New Pen(System.Drawing.Color.Plum, 1)

        ' Draw Trulength Lines 
        If (TrueLength > 0) And (TrueLength <> DefinedLength) Then
            DrawTrulengthLine(g, mypen, Drawing2D.LineCap.ArrowAnchor, Drawing2D.LineCap.NoAnchor)
        End If

        mypen.Dispose()

    End Sub

    ''' <summary>
    ''' Draws a line at y 450 from EndLength (WHITE_SPACE plus NewDepth) to DefinedLength plus that
    ''' offset, leaving a gap the width of lblLength centred on its midpoint. WhiteSpace is half the
    ''' right end, so WhiteSpace plus EndLength/2 is the midpoint. For example, EndLength 100 and
    ''' DefinedLength 400 give a right end of 500 and a midpoint of 300; a 40-pixel label then
    ''' leaves the gap from 280 to 320.
    ''' </summary>
    Private Sub DrawDefinedLengthLine(ByVal g As System.Drawing.Graphics, ByVal mypen As Pen, ByVal diamondCap As Drawing2D.LineCap, ByVal noneCap As Drawing2D.LineCap)

        Dim StartLength As Integer
        Dim EndLength As Integer
        Dim WhiteSpace As Integer

        StartLength = (lblLength.Width) / 2

        WhiteSpace = ((DefinedLength + WHITE_SPACE + NewDepth) / 2)
        EndLength = WHITE_SPACE + NewDepth

        Dim BeginSpacer2 As Integer = WhiteSpace + EndLength / 2 - StartLength

        ' Draw Label and Define Label Position as label is clickable to change lengths
        mypen.StartCap = diamondCap
        g.DrawLine(mypen, EndLength, 450, BeginSpacer2, 450)
        mypen.EndCap = diamondCap
        mypen.StartCap = noneCap
        g.DrawLine(mypen, CSng(WhiteSpace + (EndLength) / 2 + StartLength), 450, CSng(DefinedLength + WHITE_SPACE + NewDepth), 450)

        ' The label is moved into the gap, 5 pixels above the line, and stays clickable through
        ' lblLength_Click.
        With lblLength
            .Text = DefinedLengthLabel
            .Location = New System.Drawing.Point(BeginSpacer2, 445)
        End With

    End Sub

    Private Sub DrawHeight_DepthLines(ByVal g As System.Drawing.Graphics, ByVal mypen As Pen, ByVal diamondCap As Drawing2D.LineCap, ByVal noneCap As Drawing2D.LineCap)

        ' Nothing is drawn while the height is being resized or when there are no cases.
        If resizeHeight = False Then
            If CaseCount > 0 Then

                Dim HalfDoorDepth As Integer
                Dim DoorDepth As Integer

                ' Define dimensions for pattern lines
                If NewDepth = clsPatterns.Depth.DP_22 Then
                    HalfDoorDepth = 11
                    DoorDepth = 19
                Else
                    HalfDoorDepth = 22
                    DoorDepth = 38
                End If
                Dim WhiteSpace As Integer = 28 ' Whitespace between height and depth lines
                Dim dLineBegin As Integer
                Dim dLineEnd As Integer ' End point of vertical door depth line
                Dim yLineBegin As Integer
                Dim yLineEnd As Integer
                dLineBegin = TOPPOINT
                ' The depth line ends DoorDepth plus 6 pixels below the case bottom, and the
                ' height line ends DoorDepth above that. For DP_22, vLineEnd is TOPPOINT plus
                ' NewHeight plus 6 and yLineEnd is 19 pixels lower.
                yLineEnd = TOPPOINT + NewHeight + (DoorDepth) + 6
                dLineEnd = HalfDoorDepth + WhiteSpace
                Dim vLineEnd As Integer ' End point of vertical height line
                vLineEnd = yLineEnd - DoorDepth
                Dim yBreak As Integer
                ' yBreak, dBreak and xBreak are the midpoints of the two lines, where they break
                ' for their text. The half-pixel results round to even when assigned to Integer;
                ' for DP_22, dBreak is 28 plus 5.5, which becomes 34.
                yBreak = dLineBegin + (vLineEnd - dLineBegin) / 2
                Dim dBreak As Integer
                dBreak = (WhiteSpace) + (dLineEnd - WhiteSpace) / 2
                Dim xBreak As Integer
                xBreak = vLineEnd + (yLineEnd - vLineEnd) / 2
                mypen.StartCap = diamondCap
                mypen.EndCap = noneCap
                ' The height line is split 5 pixels either side of yBreak, with the height text
                ' drawn at x 23 inside the gap.
                g.DrawLine(mypen, WhiteSpace, dLineBegin, WhiteSpace, yBreak - 5)
                g.DrawString(Patterns.ConverteCaseHeightToString(NewHeight), LineLabelFont, Brushes.CornflowerBlue, 23, yBreak - 5)
                mypen.StartCap = noneCap
                mypen.EndCap = diamondCap
                g.DrawLine(mypen, WhiteSpace, yBreak + 5, WhiteSpace, vLineEnd - 2)
                ' The two depth branches differ only by one or two pixels in the gap and label
                ' offsets for the diagonal.
                If NewDepth = clsPatterns.Depth.DP_42 Then
                    mypen.StartCap = diamondCap
                    mypen.EndCap = noneCap
                    g.DrawLine(mypen, WhiteSpace, vLineEnd, dBreak - 3, xBreak - 3)
                    g.DrawString(Patterns.ConverteDepthToString(NewDepth), LineLabelFont, Brushes.CornflowerBlue, dBreak - 5, xBreak - 4)
                    mypen.StartCap = noneCap
                    mypen.EndCap = diamondCap
                    g.DrawLine(mypen, dBreak, xBreak + 3, dLineEnd - 2, yLineEnd)
                Else
                    mypen.StartCap = diamondCap
                    mypen.EndCap = noneCap
                    g.DrawLine(mypen, WhiteSpace, vLineEnd, dBreak - 2, xBreak - 3)
                    g.DrawString(Patterns.ConverteDepthToString(NewDepth), LineLabelFont, Brushes.CornflowerBlue, dBreak - 6, xBreak - 5)
                    mypen.StartCap = noneCap
                    mypen.EndCap = diamondCap
                    g.DrawLine(mypen, dBreak, xBreak + 2, dLineEnd - 1, yLineEnd)
                End If

            End If
        End If


    End Sub

    Private Sub DrawTrulengthLine(ByVal g As System.Drawing.Graphics, ByVal mypen As Pen, ByVal diamondCap As Drawing2D.LineCap, ByVal noneCap As Drawing2D.LineCap)

        ' On Error Resume Next makes any runtime error in this routine skip the failing statement
        ' and carry on drawing.
        On Error Resume Next
        Dim StartTruLength, EndTruLength As Integer
        Dim WhiteSpace As Integer

        ' There is no label control here, so the gap is estimated at 5 pixels per character; a
        ' 7-character label gives 35/2, which rounds to 18 pixels either side of the midpoint.
        StartTruLength = (TrueLengthLabel.Length * 5) / 2

        WhiteSpace = ((TrueLength + WHITE_SPACE + NewDepth) / 2)
        EndTruLength = WHITE_SPACE + NewDepth

        ' Same midpoint arithmetic as the defined-length line, using TrueLength and drawing at y
        ' 470 so the two lines do not overlap.
        Dim BeginSpacer1 As Integer = WhiteSpace + EndTruLength / 2 - StartTruLength

        ' Draw Trulength Arrow Lines
        mypen.StartCap = diamondCap
        g.DrawLine(mypen, EndTruLength, 470, BeginSpacer1, 470)
        mypen.EndCap = diamondCap
        mypen.StartCap = noneCap
        g.DrawLine(mypen, CSng(WhiteSpace + (EndTruLength) / 2 + StartTruLength), 470, CSng(TrueLength + WHITE_SPACE + NewDepth), 470)

        g.DrawString(TrueLengthLabel, LineLabelFont, Brushes.Plum, BeginSpacer1, 465)

    End Sub

    Private Sub vtRuler_mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles vtRuler.MouseDown

        ' A left press starts a measurement: the horizontal guide line is widened across the room
        ' and placed at the press point, converted from ruler coordinates by adding vtRuler.Top.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            AllowMeasure = True
            With picHrLine
                .Visible = True
                .Top = e.Y + vtRuler.Top
                .Width = pnlRoom.Width
                .BringToFront()
            End With
        End If

    End Sub

    Private Sub vtRuler_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles vtRuler.MouseMove

        If AllowMeasure = True Then
            With picHrLine
                .Top = e.Y + vtRuler.Top
                ' The readout is 0.5 inch per pixel below a 20-pixel origin, so a Top of 120 reads
                ' 50 in.; the other readout is cleared so only one shows.
                StatusPanel3.Text = ((.Top - 20) * 0.5) & " in."
                StatusPanel2.Text = ""
            End With
        End If

    End Sub

    Private Sub vtRuler_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles vtRuler.MouseUp

        ' A release ends the measurement and shrinks the guide back to a hidden 20-pixel stub at
        ' Top 10.
        If AllowMeasure = True Then
            AllowMeasure = False
            With picHrLine
                .Visible = False
                .Width = 20
                .Top = 10
                StatusPanel3.Text = ""
            End With
        End If

    End Sub

    Private Sub hrRuler_mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hrRuler.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Left Then
            AllowMeasure = True
            With picVtLine
                .Visible = True
                ' The press places the vertical guide at e.X plus the drawing origin, WHITE_SPACE
                ' plus NewDepth, which is where the dimension lines start.
                .Left = e.X + WHITE_SPACE + NewDepth
                .Height = pnlRoom.Height
                .BringToFront()
            End With
        End If

    End Sub

    Private Sub hrRuler_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hrRuler.MouseMove

        If AllowMeasure = True Then
            With picVtLine
                .Left = e.X + hrRuler.Left
                ' The origin is taken off before halving, so the reading matches the run drawn by
                ' the dimension lines; 100 pixels past the origin reads 50 in.
                StatusPanel2.Text = ((.Left - WHITE_SPACE - NewDepth) * 0.5) & " in."
                StatusPanel3.Text = ""
            End With
        End If

    End Sub

    Private Sub hrRuler_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hrRuler.MouseUp

        If AllowMeasure = True Then
            AllowMeasure = False
            With picVtLine
                .Visible = False
                .Height = 20
                .Left = 10
                StatusPanel2.Text = ""
            End With
        End If

    End Sub

    Private Sub toolRuler_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tblRuler.Click

        ' Hide/Display Rulers
        If boolViewRuler = True Then
            hrRuler.Visible = False
            vtRuler.Visible = False
            lblRulerHeader.Visible = False
            pnlWhite.Visible = False
        Else
            hrRuler.Visible = True
            vtRuler.Visible = True
            lblRulerHeader.Visible = True
            pnlWhite.Visible = True
        End If
        boolViewRuler = hrRuler.Visible
        cmm.INI_Write("Options", "Ruler", boolViewRuler.ToString, iniPath)

    End Sub

    Private Sub picHrLine_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picHrLine.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            With picHrLine
                .Width = pnlRoom.Width
                .BringToFront()
            End With
            AllowMeasure = True
            ' The grab point is stored negated, so the Offset in MouseMove takes away where inside
            ' the line the user pressed.
            mouseX = e.X * -1
            mouseY = e.Y * -1
        End If


    End Sub

    Private Sub picHrLine_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picHrLine.MouseMove

        If AllowMeasure = True Then
            ' The screen pointer is mapped into pnlRoom client coordinates, and only Y is
            ' followed; X is pinned to 0. Both rulers are invalidated so they repaint during the
            ' drag.
            MPosition = Me.pnlRoom.PointToClient(Control.MousePosition)
            MPosition.Offset(mouseX + 2, mouseY + 2) ' Add an offset so it doesn't disappear off the line
            With picHrLine
                .Location = New Drawing.Point(0, MPosition.Y)
                StatusPanel3.Text = ((.Top - 20) * 0.5) & " in."
                StatusPanel2.Text = ""
            End With
            vtRuler.Invalidate()
            hrRuler.Invalidate()
        End If

    End Sub

    Private Sub picHrLine_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picHrLine.MouseUp

        ' Unlike the ruler release, this runs for any button and does not change visibility; it
        ' parks the line as a 20-pixel stub at Top 8 and keeps it on top so it can be grabbed
        ' again.
        AllowMeasure = False
        With picHrLine
            .Width = 20
            .Top = 8
            .BringToFront()
            StatusPanel3.Text = ""
        End With

    End Sub

    Private Sub picVtLine_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picVtLine.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Left Then
            With picVtLine
                .Height = pnlRoom.Height
                .BringToFront()
            End With
            AllowMeasure = True
            ' Same negated grab offset as the horizontal line, used by picVtLine_MouseMove.
            mouseX = e.X * -1
            mouseY = e.Y * -1
        End If

    End Sub

    Private Sub picVtLine_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picVtLine.MouseMove

        If AllowMeasure = True Then
            MPosition = Me.pnlRoom.PointToClient(Control.MousePosition)
            MPosition.Offset(mouseX + 2, mouseY + 2) ' Add an offset so it doesn't disappear off the line
            With picVtLine
                ' Only X is followed and Y is pinned to 0; the readout uses the same origin as
                ' hrRuler_MouseMove.
                .Location = New Drawing.Point(MPosition.X, 0)
            End With
            StatusPanel2.Text = ((picVtLine.Left - WHITE_SPACE - NewDepth) * 0.5) & " in."
            StatusPanel3.Text = ""
            hrRuler.Invalidate()
            vtRuler.Invalidate()
            ' DoEvents processes pending messages, so the ruler repaints show during the drag
            ' rather than after it.
            Application.DoEvents()
        End If

    End Sub

    Private Sub picVtLine_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picVtLine.MouseUp

        AllowMeasure = False
        ' Parks the vertical line as a 20-pixel stub at Left 10, for any button.
        With picVtLine
            .Height = 20
            .Left = 10
            .BringToFront()
            StatusPanel2.Text = ""
        End With
    End Sub

    Private Function AvailableWidth(ByVal wid As String) As Boolean

        ' The comparison is on trimmed text, so only these exact spellings pass; "48.0" or "048"
        ' return False.
        Select Case Trim(wid)
            Case "48", "60", "72", "84", "90", "96", "108", "120", "126", "144", "168"
                AvailableWidth = True
            Case Else
                AvailableWidth = False
        End Select

    End Function

    Private Function AvailableHeight(ByVal H As String) As Boolean

        ' Exact text match after Trim; "42" without ".5" returns False.
        Select Case Trim(H)
            Case "30.5", "42.5", "54.5", "66.5", "44.5", "60.5", "76.5", "92.5"
                AvailableHeight = True
            Case Else
                AvailableHeight = False
        End Select

    End Function

    Private Function WidthOK(ByVal i As Integer, ByVal workwall As Boolean) As Boolean

        ' For workwalls the function exits without setting a result, so it returns the Boolean
        ' default, False.
        If workwall = True Then Exit Function

        With _FileCase(i)
            Select Case .HorizontalType
                Case clsPatterns.HorizontalTypes.Shell
                    ' A Shell passes only when wider than 96, so 108 passes and 96 fails.
                    If .CaseWidth > 96 Then
                        WidthOK = True
                    Else
                        WidthOK = False
                    End If
                ' Reference types accept only CW_48, CW_60 and CW_72; horizontal types not listed
                ' in this Select also return False.
                Case clsPatterns.HorizontalTypes.ReferenceReturn_L, clsPatterns.HorizontalTypes.ReferenceReturn_R, clsPatterns.HorizontalTypes.ReferenceTop
                    Select Case .CaseWidth
                        Case clsPatterns.CaseWidths.CW_48, clsPatterns.CaseWidths.CW_60, clsPatterns.CaseWidths.CW_72
                            WidthOK = True
                        Case Else
                            WidthOK = False
                    End Select
            End Select
        End With

    End Function

    Private Function HeightOK(ByVal i As Integer, ByVal workwall As Boolean) As Boolean

        ' As in WidthOK, a workwall exits with False.
        If workwall = True Then Exit Function

        With _FileCase(i)
            Select Case .HorizontalType
                Case clsPatterns.HorizontalTypes.Shell
                    ' A Shell passes on height whatever its value; reference types need CH_30 or
                    ' CH_42, and unlisted types return False.
                    HeightOK = True
                Case clsPatterns.HorizontalTypes.ReferenceReturn_L, clsPatterns.HorizontalTypes.ReferenceReturn_R, clsPatterns.HorizontalTypes.ReferenceTop
                    Select Case .CaseHeight
                        Case clsPatterns.CaseHeights.CH_30, clsPatterns.CaseHeights.CH_42
                            HeightOK = True
                        Case Else
                            HeightOK = False
                    End Select
            End Select
        End With

    End Function

    Private Sub NewRunTypes()

        ' Shows the length dialog and asks for TypeName to be cleared; if the dialog sets
        ' CancelMe, that call returns early and TypeName is left as it was.
        NewTotalLength(True, True)

        PatternType = clsPatterns.PatternTypes.NoneType
        Me.Text = GetFormText(TypeName)
        ' A cancelled dialog stops here, so the current design is not cleared even though
        ' PatternType and the title have already been reset.
        If CancelMe = True Then Exit Sub

        ClearAll()

    End Sub

    Private Sub toolNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlbNew.Click

        ' The user is asked about saving before NewRunType is forced to True and the run is reset;
        ' menuFileNew_Click repeats this same sequence.
        PromptForSaving()
        If NewRunType = False Then
            NewRunType = True
        End If
        NewRunTypes()

    End Sub

    Private Sub menuFileNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFileNew.Click

        PromptForSaving()
        If NewRunType = False Then
            NewRunType = True
        End If
        NewRunTypes()

    End Sub

    Private Sub NewTotalLength(ByVal showForm As Boolean, Optional ByVal newPanel As Boolean = False)

        Dim frmNewPanel As frmNew
        Dim TempActiveWall As Double

        ' The old DefinedLength is kept, so ConfigurationChanged fires only when the length really
        ' changed.
        TempActiveWall = DefinedLength

        If showForm = True Then
            frmNewPanel = New frmNew
            ' A modal dialog; CancelMe is read straight after it is disposed.
            frmNewPanel.ShowDialog()
            frmNewPanel.Dispose()
        End If

        Dim CurrentLength As String

        If CancelMe = True Then Exit Sub

        Dim PreviousLength As Double

        If GetDistFromACAD = True Then
            Me.Visible = False
            PreviousLength = DefinedLength

            If CurrentLength <> "" Then
                ' DefinedLength is held in pixels at 2 per inch, so the entered inches are divided
                ' by 0.5; the Else branch turns the previous pixel length back into inches, so 240
                ' pixels gives 120.
                DefinedLength = Trim(CurrentLength) / 0.5
            Else
                CurrentLength = PreviousLength * 0.5
                CancelMe = True
            End If

            DefinedLengthLabel = Trim(CurrentLength) & " in."

            Me.Visible = True
            GetDistFromACAD = False

            If CancelMe = True Then
                MsgBox("Process canceled.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Zalvovex Patterns - Patterns run length")
                CancelMe = False
            End If
        End If

        If DefinedLength > TrueLength Then
            ' The designer panel is widened only when the defined run is longer than the true
            ' length.
            pnlDesigner.Width = DesignerWidth()
        End If

        ' Refresh repaints pnlRoom at once, which redraws the dimension lines with the new length.
        pnlRoom.Refresh()

        If TempActiveWall <> DefinedLength Then
            ConfigurationChanged()
        End If

        If newPanel = True Then TypeName = ""

    End Sub

    Private Sub lblLength_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblLength.Click

        HideConfigurationDialog()
        ' NewRunType is set to False so the dialog is treated as a length change; TypeName is kept
        ' because newPanel is left False.
        NewRunType = False
        NewTotalLength(True)

    End Sub

    Private Sub lblLength_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblLength.MouseLeave

        ' ToolTip.Active applies to the whole ToolTip component, so this turns off tooltips for
        ' every control until something reactivates it.
        ShowToolTip(False, "")
        StatusHelptext.Text = ""

    End Sub

    Private Sub lblLength_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblLength.MouseMove

        ' ShowToolTip also writes its text to the status bar, but the next line overwrites it with
        ' different status wording.
        ShowToolTip(True, "Click to change run length.")
        StatusHelptext.Text = "Click to Change Total Length."

    End Sub

    ''' <summary>
    ''' Turns the tooltips on or off and shows the hint in the status bar.
    ''' </summary>
    Private Sub ShowToolTip(ByVal show As Boolean, ByVal text As String)
        ToolTip.Active = show
        StatusHelptext.Text = text
    End Sub

    Private Sub pnlDesigner_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlDesigner.SizeChanged

        ' When the designer is at least as wide as Panel1, auto-scroll is turned on and the form
        ' grows by 20 pixels to make room for the scrollbar. ScrollVisible makes sure those 20
        ' pixels are added or removed only once for each change.
        If pnlDesigner.Width >= SplitContainer.Panel1.Width Then
            If ScrollVisible = False Then
                SplitContainer.Panel1.AutoScroll = True
                Me.Height = Me.Height + 20
                ScrollVisible = True
            End If
        Else
            If ScrollVisible = True Then
                SplitContainer.Panel1.AutoScroll = False
                Me.Height = Me.Height - 20
                ScrollVisible = False
            End If
        End If

    End Sub

    Private Sub Sizelabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblReturnSize3.Click, lblReturnSize2.Click, lblReturnSize1.Click, lblReturnSize4.Click, lblReturnSize0.Click, lblReturnSize5.Click, lblReturnSize8.Click, lblReturnSize7.Click, lblReturnSize6.Click, lblReturnSize9.Click

        HideConfigurationDialog()

        Dim Index As Integer
        ' The 13-character prefix "lblReturnSize" is cut off, so "lblReturnSize7" gives 7.
        Index = CInt(DirectCast(sender, Label).Name.Substring(13))

        ' CurrentCaseIndex is set to the label number when any visible case claims that label;
        ' with no match it keeps its previous value, and ChangeType runs either way.
        For i As Integer = 0 To 9
            If _FileCase(i).Visible Then
                If _FileCase(i).SizeLabelIndex = Index Then
                    CurrentCaseIndex = Index
                    Exit For
                End If
            End If
        Next

        ChangeType()
    End Sub

    Private Sub lblReturnSize0_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblReturnSize3.MouseLeave, lblReturnSize2.MouseLeave, lblReturnSize1.MouseLeave, lblReturnSize4.MouseLeave, lblReturnSize0.MouseLeave, lblReturnSize5.MouseLeave, lblReturnSize8.MouseLeave, lblReturnSize7.MouseLeave, lblReturnSize6.MouseLeave, lblReturnSize9.MouseLeave

        ' Only the status text is cleared; the tooltip state is left alone.
        StatusHelptext.Text = ""

    End Sub

    Private Sub Sizelabel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblReturnSize3.MouseMove, lblReturnSize2.MouseMove, lblReturnSize1.MouseMove, lblReturnSize4.MouseMove, lblReturnSize0.MouseMove, lblReturnSize5.MouseMove, lblReturnSize8.MouseMove, lblReturnSize7.MouseMove, lblReturnSize6.MouseMove, lblReturnSize9.MouseMove

        StatusHelptext.Text = "Click to change this type."

    End Sub

    Private Sub lblGroupID0_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblGroupID0.MouseMove, lblGroupID3.MouseMove, lblGroupID2.MouseMove, lblGroupID1.MouseMove, lblGroupID4.MouseMove, lblGroupID9.MouseMove, lblGroupID7.MouseMove, lblGroupID8.MouseMove, lblGroupID6.MouseMove, lblGroupID5.MouseMove

        ' Reactivates the shared ToolTip, which lblLength_MouseLeave may have switched off, before
        ' setting the group ID hint.
        ToolTip.Active = True
        ToolTip.SetToolTip(sender, "Click to change the Group ID")

    End Sub

End Class
