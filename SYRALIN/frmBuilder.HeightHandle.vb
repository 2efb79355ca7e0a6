' Handles the builder form's drag work for shelves and for the case-height handle, and snaps the
' results to allowed positions and sizes. A dropped shelf goes through picShelf_MouseUp, which
' gets its vertical pixel position from FindShelfTopInPixel and its horizontal snap from
' SnapShelfIntolocation, and may ask for extra shelves. The vertical handle works as a MouseDown,
' MouseMove, MouseUp sequence gated by the shared AllowDragResize flag. MouseDown sets it,
' MouseMove resizes every placed case in raw pixels, and MouseUp snaps to a CaseHeights value and
' restacks drawers or shelves. The height combo box uses the same snap-and-restack steps through
' ChangeCaseHeight, and the status text shows pixels times 0.5 as inches.
#Region "Imports"
Imports SYRALIN.clsPatterns
#End Region

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region "Design Constants"

#End Region

    ''' <summary>
    ''' Returns the pixel Top for a shelf on case bsindex. Floor-supported and credenza-top shelves
    ''' are measured up from the case bottom, with WorkSurfaceHeight doubled by the division by 0.5.
    ''' For example, Bottom 500 and WorkSurfaceHeight 29 give 500 - 19 - 58 + 1 = 424. Every other
    ''' shelf type hangs from the case top plus the shelfTop offset.
    ''' </summary>
    Private Function FindShelfTopInPixel(ByVal shelfIndex As Integer, ByVal bsindex As Integer,
            ByVal shelfTop As Integer) As Integer
        Dim topInPixel As Integer
        Dim shelf As ctlShelves = _Shelf(shelfIndex)

        If shelf.ShelfType = ctlShelves.ShelfTypes.Floor_Supported Then
            topInPixel = CInt(_FileCase(bsindex).Bottom - 19 - shelf.WorkSurfaceHeight / 0.5 + 1)
        ElseIf shelf.ShelfType = ctlShelves.ShelfTypes.Credenza_Top Then
            topInPixel = CInt(_FileCase(bsindex).Bottom - 19 - shelf.WorkSurfaceHeight / 0.5 + 1)
        Else
            ' Same base offset (TopSurfaceDepth + 7 below the case top) that MoveShelvesToTheTop
            ' uses for a level 1 suspended shelf.
            topInPixel = _FileCase(bsindex).Top + TopSurfaceDepth + 6 + 1
            topInPixel = topInPixel + shelfTop
        End If
        ' Only clears the local reference; the control in _Shelf is untouched.
        shelf = Nothing
        Return topInPixel
    End Function

    ''' <summary>
    ''' Parents, sizes and shows the shelf, and returns the snapped point; the caller must assign it
    ''' to Location. Every call increments ShelfCount, so each snapped shelf is counted once here.
    ''' </summary>
    Private Function SnapShelfIntolocation(ByVal shelfIndex As Integer, ByVal bsIndex As Integer,
            ByVal y As Integer) As Point
        Dim shelfLeft As Integer

        With _Shelf(shelfIndex)
            .Parent = pnlRoom
            ' A full case offsets the shelf right by the case depth plus 7 px. Other case types
            ' leave it flush with the case's left edge.
            If _FileCase(bsIndex).Type = ctlFileCase.CaseTypes.FullCase Then
                shelfLeft = _FileCase(bsIndex).Left + NewDepth + 6 + 1
            Else
                shelfLeft = _FileCase(bsIndex).Left
            End If
            ShelfCount += 1
            .ShelfWidth = _FileCase(bsIndex).CaseWidth
            .Placeable = PlaceMent.Default_Place
            .Visible = True
            .BringToFront()
        End With
        Return New Point(shelfLeft, y)
    End Function

    ''' <summary>
    ''' Finishes a shelf drag. Ok_Place is decided before this runs; it chooses between snapping the
    ''' shelf onto its base case and discarding it.
    ''' </summary>
    Private Sub picShelf_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picShelf0.MouseUp,
            picShelf1.MouseUp, picShelf2.MouseUp
        ' Release the mouse pointer to the default shape and reset the control
        ' flags. Set the picture box back to its normal image.

        If m_Drag Then
            CType(sender, PictureBox).Cursor = cCursors.customCursors(1)
            StatusHelptext.Text = ""
            StatusHelptext.Image = My.Resources.Button_Default
            Dim shelfIndex As Integer
            Dim shelf As ctlShelves

            ' Only the shelf being dragged (CurrentShelfIndex) is handled here. shelfIndex below
            ' holds the base case index, not a shelf index.
            shelf = _Shelf(CurrentShelfIndex)
            If Ok_Place Then
                shelf.Parent = pnlRoom
                shelfIndex = shelf.BaseCaseIndex
                ' TopLocation must be set before the next call, because FindShelfTopInPixel reads
                ' shelf.TopLocation as its offset.
                shelf.TopLocation = Me.FindShelfTopLocation(shelfIndex)
                shelf.Location = SnapShelfIntolocation(CurrentShelfIndex, shelfIndex,
                        Me.FindShelfTopInPixel(CurrentShelfIndex, shelfIndex, shelf.TopLocation))
                shelf.Side = PatternSide
                shelf.Refresh()
                storedIndex = CurrentShelfIndex
                SetShelfOptions(CurrentShelfIndex, shelfIndex)
                ' An 8-inch suspended shelf can't stand alone, so the user is asked to add a
                ' companion shelf on the same case.
                If (shelf.ShelfHeight = ctlShelves.ShelfHeights.SH_8) And (shelf.ShelfType =
                        ctlShelves.ShelfTypes.SUSPENDED_SHELF) Then AddAdditionalShelves_To_8InchShelves(shelfIndex)
                CheckHorizontalType()
            Else
                ' A rejected drop removes the shelf. The message is shown only for a 22-depth work
                ' wall on side 2; other rejections are silent.
                ClearShelf(CurrentShelfIndex)
                If (NewDepth = clsPatterns.Depth.DP_22) And (PatternSide = 2) And (PatternType = PatternTypes.Workwall) Then _
                    MsgBox("Cannot place shelves to the back side.", MsgBoxStyle.Information, "Zalvovex Patterns")
            End If
            Application.DoEvents()
            shelf = Nothing
        End If
        ' Both flags are cleared even when no drag was active, so the next drop starts with
        ' Ok_Place False.
        m_Drag = False ' Allow mouse-move events to move the picturebox.
        Ok_Place = False
    End Sub

    ''' <summary>
    ''' Handles the prompt for an 8-inch suspended shelf. OK adds a 16-inch suspended shelf on the
    ''' same case through the same placement steps as a normal drop. Cancel undoes the placement and
    ''' clears that case's suspended-shelf data for the current side.
    ''' </summary>
    Private Sub AddAdditionalShelves_To_8InchShelves(ByVal baseIndex As Integer)
        If MsgBox("Single shelves are not allowed in 8"" height." & vbCr &
                "Additional shelves are required.", vbOKCancel, "Zalvovex Patterns") = MsgBoxResult.Ok Then
            Dim intNewIndex As Integer = AvailableShelf()

            ' AvailableShelf returning 100 is treated as no free shelf slot, and then nothing is
            ' added.
            If (Not intNewIndex = 100) Then
                _Shelf(intNewIndex).ShelfType = ctlShelves.ShelfTypes.SUSPENDED_SHELF
                _Shelf(intNewIndex).BaseCaseIndex = baseIndex
                _Shelf(intNewIndex).ShelfHeight = ctlShelves.ShelfHeights.SH_16
                _Shelf(intNewIndex).ShelfWidth = _FileCase(baseIndex).CaseWidth
                _Shelf(intNewIndex).Parent = pnlRoom
                ' TopLocation is assigned before the pixel position is computed, as in
                ' picShelf_MouseUp.
                _Shelf(intNewIndex).TopLocation = FindShelfTopLocation(baseIndex)
                _Shelf(intNewIndex).Location = Me.SnapShelfIntolocation(intNewIndex, baseIndex,
                        Me.FindShelfTopInPixel(intNewIndex, baseIndex, _Shelf(intNewIndex).TopLocation))
                _Shelf(intNewIndex).Side = PatternSide
                SetShelfOptions(intNewIndex, baseIndex)
                CheckHorizontalType()
                _Shelf(intNewIndex).Refresh()
                ' The new shelf becomes the current one, so later steps act on it rather than on
                ' the 8-inch shelf.
                CurrentShelfIndex = intNewIndex
            End If
        Else
            ' CurrentShelfIndex still points at the 8-inch shelf just placed, so that shelf is the
            ' one cleared.
            ClearShelf(CurrentShelfIndex)
            If PatternSide = 1 Then
                _FileCase(baseIndex).SuspendedShelfRows_Side1 = 0
                _FileCase(baseIndex).SuspendedShelfHeightSide1 = 0
                _FileCase(baseIndex).SuspendedShelfStyle_side1 = ""
            Else
                _FileCase(baseIndex).SuspendedShelfRows_Side2 = 0
                _FileCase(baseIndex).SuspendedShelfHeightSide2 = 0
                _FileCase(baseIndex).SuspendedShelfStyle_side2 = ""
            End If
            ' Reverses the increment that SnapShelfIntolocation made when the rejected shelf was
            ' snapped.
            ShelfCount -= 1
            _FileCase(baseIndex).ShelfCounts -= 1
            ' When the case has no shelves left, it returns to its unshelved state with no
            ' horizontal subtype.
            If _FileCase(baseIndex).ShelfCounts = 0 Then
                _FileCase(baseIndex).ShelfPlaced = False
                _FileCase(baseIndex).HorizontalType = HorizontalTypes.NoneSubType
            End If
            CheckHorizontalType()
            PlaceShelvesError(baseIndex) = False
        End If
    End Sub

    Private Sub picShelf_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picShelf0.MouseLeave,
            picShelf1.MouseLeave, picShelf2.MouseLeave
        StatusHelptext.Text = ""
    End Sub

    Private Sub lblHandleVertical_MouseDown(ByVal sender As System.Object,
            ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblHandleVertical.MouseDown

        ' Starts a height drag. It sets AllowDragResize and resizeHeight, which MouseMove and
        ' MouseUp read. A work wall where FindShelves3() returns 3 falls into the empty branch, so
        ' no drag starts.
        If lblHandleVertical.Visible Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                If Not CurrentCaseIndex < 0 Then
                    If (PatternType = PatternTypes.Workwall) AndAlso (FindShelves3() = 3) Then
                    Else
                        AllowDragResize = True
                        resizeHeight = True
                        pnlRoom.Refresh()
                        With picHrLine ' Bring picHorizontal to the front.
                            .BringToFront()
                            ' The horizontal guide line is widened to span the case depth plus the
                            ' white margin while dragging.
                            .Width = WHITE_SPACE + NewDepth + 6
                        End With
                        ' Size labels and the timer are turned off during the drag. MouseUp turns
                        ' them back on.
                        If SizeLabel(CurrentCaseIndex).Visible = True Then
                            Me.LabelTextVisible(False, True)
                            Timer.Enabled = False
                        End If
                    End If
                End If
            End If
        End If
    End Sub

#Region "Control Variable Height"

    ''' <summary>
    ''' Restacks suspended shelves from the top of each placed case downward. Level 1 sits
    ''' TopSurfaceDepth + 7 px below the case top, and each later level sits one step below the
    ''' shelf handled just before it. Shelves are visited in index order, so a level 1 shelf must
    ''' come before the higher levels of the same case and side. lastShelfTop and shelfHeight are never
    ''' reset between cases or sides.
    ''' </summary>
    Private Sub MoveShelvesToTheTop()
        Dim i As Integer
        Dim j As Integer
        Dim lastShelfTop As Integer
        Dim shelfHeight As Integer

        If ShelfCount > 0 Then
            If PatternSide = 1 Then
                For j = 0 To 9
                    If _FileCase(j).Placed Then
                        For i = 0 To 39
                            If (_Shelf(i).Placed) And (_Shelf(i).BaseCaseIndex = j) And (_Shelf(i).ShelfType =
                                    ctlShelves.ShelfTypes.SUSPENDED_SHELF) Then
                                With _Shelf(i)
                                    If _Shelf(i).Side = 1 Then
                                        If .Level = 1 Then
                                            .Top = _FileCase(j).Top + TopSurfaceDepth + 6 + 1
                                            shelfHeight = .Height
                                            lastShelfTop = .Top
                                        Else
                                            .Top = lastShelfTop + shelfHeight
                                            shelfHeight = .Height
                                            lastShelfTop = .Top
                                        End If
                                    End If
                                End With
                            End If
                        Next i
                        For i = 0 To 39
                            If (_Shelf(i).Placed) And (_Shelf(i).BaseCaseIndex = j) And (_Shelf(i).ShelfType =
                                    ctlShelves.ShelfTypes.SUSPENDED_SHELF) Then
                                With _Shelf(i)
                                    If _Shelf(i).Side = 2 Then
                                        If .Level = 1 Then
                                            .Top = _FileCase(j).Top + TopSurfaceDepth + 6 + 1
                                            ' For back-side shelves seen from side 1, the step to
                                            ' the next level is twice the control's Height.
                                            shelfHeight = .Height * 2
                                            lastShelfTop = .Top
                                        Else
                                            .Top = lastShelfTop + shelfHeight
                                            shelfHeight = .Height * 2
                                            lastShelfTop = .Top
                                        End If
                                    End If
                                End With
                            End If
                        Next i
                    End If
                Next j
            Else
                For j = 0 To 9
                    If _FileCase(j).Placed Then
                        For i = 0 To 39
                            If _Shelf(i).Placed And _Shelf(i).BaseCaseIndex = j And _Shelf(i).ShelfType =
                                    ctlShelves.ShelfTypes.SUSPENDED_SHELF Then
                                With _Shelf(i)
                                    If _Shelf(i).Side = 1 Then
                                        ' On side 2, front-side shelves step by their own Height
                                        ' only at depth 22. At other depths they step by double
                                        ' the Height.
                                        If NewDepth = clsPatterns.Depth.DP_22 Then
                                            If .Level = 1 Then
                                                .Top = _FileCase(j).Top + TopSurfaceDepth + 6 + 1
                                                shelfHeight = .Height
                                                lastShelfTop = .Top
                                            Else
                                                .Top = lastShelfTop + shelfHeight
                                                shelfHeight = .Height
                                                lastShelfTop = .Top
                                            End If
                                        Else
                                            If .Level = 1 Then
                                                .Top = _FileCase(j).Top + TopSurfaceDepth + 6 + 1
                                                shelfHeight = .Height * 2
                                                lastShelfTop = .Top
                                            Else
                                                .Top = lastShelfTop + shelfHeight
                                                shelfHeight = .Height * 2
                                                lastShelfTop = .Top
                                            End If
                                        End If
                                    End If
                                End With
                            End If
                        Next i
                        For i = 0 To 39
                            If _Shelf(i).Placed And _Shelf(i).BaseCaseIndex = j And _Shelf(i).ShelfType =
                                    ctlShelves.ShelfTypes.SUSPENDED_SHELF Then
                                With _Shelf(i)
                                    If _Shelf(i).Side = 2 Then
                                        ' Back-side shelves on side 2 are restacked only at depth
                                        ' 42; at any other depth they keep their current Top.
                                        If NewDepth = clsPatterns.Depth.DP_42 Then
                                            If .Level = 1 Then
                                                .Top = _FileCase(j).Top + TopSurfaceDepth + 6 + 1
                                                shelfHeight = .Height
                                                lastShelfTop = .Top
                                            Else
                                                .Top = lastShelfTop + shelfHeight
                                                shelfHeight = .Height
                                                lastShelfTop = .Top
                                            End If
                                        End If
                                    End If
                                End With
                            End If
                        Next i
                    End If
                Next j
            End If
        End If
    End Sub

    Private Sub lblHandleVertical_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles lblHandleVertical.MouseHover

        ' While no drag is in progress, a work wall at its shelf limit shows a blocked cursor and
        ' an explanatory tooltip. In all other cases the tooltip is cleared.
        If Not AllowDragResize Then
            If (PatternType = PatternTypes.Workwall) AndAlso (FindShelves3() = 3) Then
                lblHandleVertical.Cursor = Cursors.No
                ToolTip.SetToolTip(lblHandleVertical, "Cannot resize the height." & vbCr &
                        "This work wall has the max height with shelves.")
                Exit Sub
            End If
        End If
        Me.ToolTip.SetToolTip(Me.lblHandleVertical, "")
    End Sub

    Private Sub lblHandleVertical_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles lblHandleVertical.MouseLeave
        StatusHelptext.Text = ""
    End Sub

    ''' <summary>
    ''' Resizes the current case live while the handle is dragged. e.Y is relative to the handle, so
    ''' a positive e.Y lowers the case Top and reduces its Height by the same amount, keeping the
    ''' bottom fixed.
    ''' </summary>
    Private Sub lblHandleVertical_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles lblHandleVertical.MouseMove

        ' Track the movement of the mouse pointer over the control.
        StatusHelptext.Text = "Hold Mouse and Drag to Resize."
        If AllowDragResize Then
            lblHandleVertical.Cursor = Cursors.SizeNS
            If Not CurrentCaseIndex < 0 Then
                ' Positive e.Y shrinks the case. This branch clamps Height at the minimum for the
                ' pattern type, which is H_CASE_30 for a file enclosure and H_CASE_44 +
                ' TopSurfaceDepth otherwise, and then stops.
                If e.Y > 0 Then ' Case Enlarge.
                    If PatternType = PatternTypes.FileEnclosure Then
                        If _FileCase(CurrentCaseIndex).Height <= H_CASE_30 Then
                            _FileCase(CurrentCaseIndex).Height = H_CASE_30
                            ' Turns the fixed bottom into pnlRoom coordinates. For example,
                            ' BOTTOMPOINT 700, panel tops 50, 30 and 20, and Height 230 give a Top
                            ' of 700 - 50 - 30 - 20 - 230 = 370.
                            Resize_XY = BOTTOMPOINT - pnlRoom.Top - pnlDesigner.Top - SplitContainer.Top -
                                    _FileCase(CurrentCaseIndex).Height
                            Call ResizeAllCaseToTheHeight(Resize_XY, _FileCase(CurrentCaseIndex).Height)
                            Exit Sub
                        End If
                    Else
                        ' All three shelf-count cases apply the same clamp. They differ only in
                        ' which FindShelves check is made first.
                        If FindShelves2() = 2 Then
                            If _FileCase(CurrentCaseIndex).Height <= H_CASE_44 + TopSurfaceDepth Then
                                _FileCase(CurrentCaseIndex).Height = H_CASE_44 + TopSurfaceDepth
                                Resize_XY = BOTTOMPOINT - pnlRoom.Top - pnlDesigner.Top - SplitContainer.Top -
                                        _FileCase(CurrentCaseIndex).Height
                                Call ResizeAllCaseToTheHeight(Resize_XY, _FileCase(CurrentCaseIndex).Height)
                                PreTop = _FileCase(CurrentCaseIndex).Top
                                Exit Sub
                            End If
                        Else
                            If FindShelves1() = 1 Then
                                If _FileCase(CurrentCaseIndex).Height <= H_CASE_44 + TopSurfaceDepth Then
                                    _FileCase(CurrentCaseIndex).Height = H_CASE_44 + TopSurfaceDepth
                                    Resize_XY = BOTTOMPOINT - pnlRoom.Top - pnlDesigner.Top - SplitContainer.Top -
                                            _FileCase(CurrentCaseIndex).Height
                                    Call ResizeAllCaseToTheHeight(Resize_XY, _FileCase(CurrentCaseIndex).Height)
                                    PreTop = _FileCase(CurrentCaseIndex).Top
                                    Exit Sub
                                End If
                            ElseIf (_FileCase(CurrentCaseIndex).Height <= H_CASE_44 + TopSurfaceDepth) Then
                                _FileCase(CurrentCaseIndex).Height = H_CASE_44 + TopSurfaceDepth
                                Resize_XY = BOTTOMPOINT - pnlRoom.Top - pnlDesigner.Top - SplitContainer.Top -
                                        _FileCase(CurrentCaseIndex).Height
                                Call ResizeAllCaseToTheHeight(Resize_XY, _FileCase(CurrentCaseIndex).Height)
                                PreTop = _FileCase(CurrentCaseIndex).Top
                                Exit Sub
                            End If
                        End If
                    End If
                Else ' Case Shrink.
                    If PatternType = PatternTypes.FileEnclosure Then
                        If _FileCase(CurrentCaseIndex).Height >= 177 Then
                            _FileCase(CurrentCaseIndex).Height = 177
                            Resize_XY = BOTTOMPOINT - pnlRoom.Top - pnlDesigner.Top - SplitContainer.Top -
                                    _FileCase(CurrentCaseIndex).Height
                            Call ResizeAllCaseToTheHeight(Resize_XY, _FileCase(CurrentCaseIndex).Height)
                            If DrawerCount > 0 Then Call ResizeAllDrawerHeight()
                            Exit Sub
                        End If
                    ElseIf _FileCase(CurrentCaseIndex).Height >= 230 Then
                        _FileCase(CurrentCaseIndex).Height = 230
                        Resize_XY = BOTTOMPOINT - pnlRoom.Top - pnlDesigner.Top - SplitContainer.Top -
                                    _FileCase(CurrentCaseIndex).Height
                        Call ResizeAllCaseToTheHeight(Resize_XY, _FileCase(CurrentCaseIndex).Height)
                        PreTop = _FileCase(CurrentCaseIndex).Top
                        If ShelfCount > 0 Then MoveShelvesToTheTop()
                        Exit Sub
                    End If
                End If
                ' Other placed cases are set to the current case's Top and Height before this move
                ' is applied. They therefore follow one mouse event behind the case being dragged.
                Resize_XY = _FileCase(CurrentCaseIndex).Top
                Call ResizeAllCaseToTheHeight(Resize_XY, _FileCase(CurrentCaseIndex).Height)
                ' Drawers take priority. Shelves are restacked only when there are no drawers.
                If DrawerCount > 0 Then
                    Call ResizeAllDrawerHeight()
                ElseIf ShelfCount > 0 Then
                    MoveShelvesToTheTop()
                End If
                _FileCase(CurrentCaseIndex).Top = _FileCase(CurrentCaseIndex).Top + e.Y
                _FileCase(CurrentCaseIndex).Height = _FileCase(CurrentCaseIndex).Height - e.Y

                _FileCase(CurrentCaseIndex).Refresh()

                With Me.picHrLine
                    .Top = _FileCase(CurrentCaseIndex).Top + TopSurfaceDepth + 6
                End With
                ' Shows the usable height in inches, without the top surface and the 6 px margin.
                ' For example, Height 100 with TopSurfaceDepth 10 gives (100 - 10 - 6) * 0.5 = 42
                ' in.
                StatusHelptext.Text = CType(((_FileCase(CurrentCaseIndex).Height - TopSurfaceDepth - 6) *
                        0.5), String) & " in."
                Application.DoEvents()
            End If
        End If
        ' Resets the cursor on every move, except while the work wall is at its shelf limit.
        If AllowDragResize OrElse Not ((PatternType = PatternTypes.Workwall) AndAlso (FindShelves3() = 3)) Then
            lblHandleVertical.Cursor = Cursors.SizeNS
        End If
    End Sub

    ''' <summary>
    ''' Ends a height drag. It snaps the pixel height to a CaseHeights value, applies that to every
    ''' placed case at a Top recomputed from the fixed bottom, then restacks drawers (file
    ''' enclosure) or shelves and restores the labels and timer turned off in MouseDown.
    ''' </summary>
    Private Sub lblHandleVertical_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles lblHandleVertical.MouseUp
        ' W = Workwall; F = File Enclosure
        ' Start Top 30 / Below 24 = (19 +12.54528);
        'Start Top 42 / Below 24 = (31 + 12.54528) 
        'Start Top 54 / Below 24 = (43 + 12.54528)
        'Start Top 66 / Below 24 = (55 + 12.54528)

        'Start Top 44 / Below 24 = (32 + 12.54528) third Base Change
        'Start Top 60 / Below 24 = (48 + 12.54528)
        'Start Top 76 / Below 24 = (64 + 12.54528)
        'Start Top 92 / Below 24 = (80 + 12.54528)
        If AllowDragResize Then
            AllowDragResize = False
            resizeHeight = False
            With _FileCase(CurrentCaseIndex)
                .CaseHeight = ResetCaseToTheValidHeight(.Height)
                NewHeight = .CaseHeight
                ' Reads .Height as it stands after CaseHeight is assigned, and keeps the bottom at
                ' BOTTOMPOINT in pnlRoom coordinates.
                TOPPOINT = BOTTOMPOINT - pnlRoom.Top - pnlDesigner.Top - SplitContainer.Top - .Height
                .Top = TOPPOINT
                Call ResizeAllCaseToTheCaseHeight(.Top, .CaseHeight)
                If PatternType = PatternTypes.FileEnclosure Then
                    ' Passing True makes drawers take the CaseHeights value instead of a raw pixel
                    ' height.
                    If DrawerCount > 0 Then Call ResizeAllDrawerHeight(True)
                ElseIf ShelfCount > 0 Then
                    MoveShelvesToTheTop()
                End If
                Me.StatusHelptext.Text = CType((.CaseHeight * 0.5), String) & " in."
            End With

            With picHrLine
                .Width = 20
                ' Places the guide line at the Top offset by the difference between the pixel
                ' Height and the CaseHeight value.
                .Top = _FileCase(CurrentCaseIndex).Top + (_FileCase(CurrentCaseIndex).Height -
                        _FileCase(CurrentCaseIndex).CaseHeight)
            End With

            LabelTextVisible(True, True)
            Timer.Enabled = True
            CheckHorizontalType()
            ConfigurationChanged()
            Me.pnlRoom.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Aligns every visible drawer (slots 0 to 19) to its base case. During a drag, finished is
    ''' False and the drawer gets the case's pixel Height minus the top surface and 6 px margin.
    ''' After the drop, it gets the snapped CaseHeight.
    ''' </summary>
    Private Sub ResizeAllDrawerHeight(Optional ByVal finished As Boolean = False)
        Dim i As Integer
        Dim j As Integer

        If DrawerCount > 0 Then
            For j = 0 To 9
                If _FileCase(j).Placed Then
                    For i = 0 To 19
                        If _Drawer(i).Visible AndAlso (_Drawer(i).BaseCaseIndex = j) Then
                            _Drawer(i).Top = _FileCase(j).Top + TopSurfaceDepth + 6
                            If Not finished Then
                                _Drawer(i).Height = _FileCase(j).Height - TopSurfaceDepth - 6
                            Else
                                _Drawer(i).DrawerHeight = _FileCase(j).CaseHeight
                            End If
                            _Drawer(i).Refresh()
                        End If
                    Next i
                End If
            Next j
        End If
    End Sub

    ''' <summary>
    ''' Sets every placed case (slots 0 to 9) to the same Top and pixel Height, so the row stays
    ''' uniform during a drag.
    ''' </summary>
    Private Sub ResizeAllCaseToTheHeight(ByVal T As Integer, ByVal H As Integer)
        Dim i As Integer

        For i = 0 To 9 ' SET TO THE H.
            If _FileCase(i).Placed Then
                _FileCase(i).Top = T
                _FileCase(i).Height = H
                _FileCase(i).Refresh()
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Same as ResizeAllCaseToTheHeight, but assigns the snapped CaseHeights value instead of a
    ''' pixel height.
    ''' </summary>
    Private Sub ResizeAllCaseToTheCaseHeight(ByVal T As Integer, ByVal H As CaseHeights)
        Dim i As Integer

        For i = 0 To 9 ' SET TO THE H.
            If _FileCase(i).Placed Then
                _FileCase(i).Top = T
                _FileCase(i).CaseHeight = H
                _FileCase(i).Refresh()
            End If
        Next i
    End Sub

    ''' <summary>
    ''' True when any placed case has a reference-top or left/right reference-return subtype. If the
    ''' loop finds none, the function ends without a Return and so gives False, the Boolean default.
    ''' </summary>
    Private Function FindReferenceTop() As Boolean
        Dim i As Integer

        For i = 0 To 9
            If _FileCase(i).Placed Then
                If ((_FileCase(i).HorizontalType = HorizontalTypes.ReferenceTop) Or (_FileCase(i).HorizontalType =
                        HorizontalTypes.ReferenceReturn_L) Or (_FileCase(i).HorizontalType =
                        HorizontalTypes.ReferenceReturn_R)) Then
                    Return True
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Snaps a pixel height to the nearest allowed CaseHeights value, with a tolerance of sfh / 2 =
    ''' 12 px above each step's top surface. Heights at or below the smallest step, and heights past
    ''' the largest, beep and clamp. If NewDepth is DP_0 or the pattern type is neither branch, no
    ''' Return runs and the enum default comes back.
    ''' </summary>
    Private Function ResetCaseToTheValidHeight(ByVal currentHeight As Integer) As CaseHeights

        If Not NewDepth = clsPatterns.Depth.DP_0 Then
            Dim sfh As Integer = 24
            If PatternType = PatternTypes.FileEnclosure Then
                If currentHeight <= H_CASE_30 Then
                    Beep()
                    Return CaseHeights.CH_30
                ElseIf (currentHeight > H_CASE_30) And (currentHeight <= H_CASE_30 + TopSurfaceDepth + sfh / 2) Then
                    Return CaseHeights.CH_30
                ElseIf (currentHeight > H_CASE_30 + TopSurfaceDepth + sfh / 2) And (currentHeight <= H_CASE_42 + TopSurfaceDepth) Then
                    Return CaseHeights.CH_42
                ElseIf (currentHeight > H_CASE_42 + TopSurfaceDepth) And (currentHeight <= H_CASE_42 + TopSurfaceDepth + sfh / 2) Then
                    Return CaseHeights.CH_42
                ElseIf (currentHeight > H_CASE_42 + TopSurfaceDepth + sfh / 2) And (currentHeight <= H_CASE_54 + TopSurfaceDepth) Then
                    Return CaseHeights.CH_54
                ElseIf (currentHeight > H_CASE_54 + TopSurfaceDepth) And (currentHeight <= H_CASE_54 + TopSurfaceDepth + sfh / 2) Then
                    Return CaseHeights.CH_54
                ElseIf (currentHeight > H_CASE_54 + TopSurfaceDepth + sfh / 2) And (currentHeight <= H_CASE_66 + TopSurfaceDepth) Then
                    Return CaseHeights.CH_66
                ElseIf (currentHeight > H_CASE_66 + TopSurfaceDepth) And (currentHeight <= H_CASE_66 + TopSurfaceDepth + sfh / 2) Then
                    Return CaseHeights.CH_66 'New case height
                ElseIf (currentHeight >= H_CASE_66) Then
                    Beep()
                    Return CaseHeights.CH_66
                Else
                    MsgBox("This is invalid Height.", MsgBoxStyle.Critical, "Zalvovex Patterns")
                    ' Returns the raw pixel height converted to the enum when no range matched.
                    Return currentHeight
                End If
            ElseIf PatternType = PatternTypes.Workwall Then
                If currentHeight <= H_CASE_44 Then
                    Beep()
                    Return CaseHeights.CH_44
                ElseIf (currentHeight > H_CASE_44) And (currentHeight <= H_CASE_44 + TopSurfaceDepth + sfh / 2) Then
                    Return CaseHeights.CH_44
                ElseIf (currentHeight > H_CASE_44 + TopSurfaceDepth + sfh / 2) And
                        (currentHeight <= H_CASE_60 + TopSurfaceDepth + sfh / 2) Then
                    Return CaseHeights.CH_60
                ElseIf (currentHeight > H_CASE_60 + TopSurfaceDepth + sfh / 2) And
                        (currentHeight <= H_CASE_76 + TopSurfaceDepth + sfh / 2) Then
                    Return CaseHeights.CH_76
                ElseIf (currentHeight > H_CASE_76 + TopSurfaceDepth + sfh / 2) And
                        (currentHeight < H_CASE_92 + TopSurfaceDepth + sfh / 2) Then
                    Return CaseHeights.CH_92 'New case height
                ElseIf (currentHeight >= H_CASE_92) Then
                    Beep()
                    Return CaseHeights.CH_92
                Else
                    MsgBox("This is invalid Height.", MsgBoxStyle.Critical, "Zalvovex Patterns")
                    Return currentHeight
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Applies a height picked from the combo box by the same steps MouseUp uses. It returns True
    ''' only when the height actually changes. It returns False when the text fails AvailableHeight,
    ''' when no case is current, or when the case is hidden or already at that height; in those last
    ''' cases Exit Function gives the Boolean default.
    ''' </summary>
    Private Function ChangeCaseHeight(ByVal stringHeight As String) As Boolean
        If AvailableHeight(stringHeight) Then
            If Not CurrentCaseIndex < 0 Then
                With _FileCase(CurrentCaseIndex)
                    If Not .Visible Then Exit Function
                    ' Leaves early when the chosen text matches the current height, so the repeat
                    ' call from cboHeight_MouseUp does nothing.
                    If stringHeight = Patterns.ConverteCaseHeightToString(.CaseHeight) Then Exit Function
                    .CaseHeight = Patterns.ConverteStringToCaseHeight(stringHeight)
                    NewHeight = .CaseHeight
                    ' Keeps the case bottom fixed, as in MouseUp, before every placed case is set
                    ' to the new height.
                    TOPPOINT = BOTTOMPOINT - pnlRoom.Top - pnlDesigner.Top - SplitContainer.Top - .Height
                    .Top = TOPPOINT
                    Call ResizeAllCaseToTheCaseHeight(.Top, .CaseHeight)
                    If PatternType = PatternTypes.FileEnclosure Then
                        If DrawerCount > 0 Then Call ResizeAllDrawerHeight(True)
                    ElseIf ShelfCount > 0 Then
                        MoveShelvesToTheTop()
                    End If
                    Me.StatusHelptext.Text = CType((.CaseHeight * 0.5), String) & " in."
                    LabelTextVisible(True, True)
                    CheckHorizontalType()
                    Me.pnlRoom.Refresh()
                    ConfigurationChanged()
                    Return True
                End With
            End If
        Else
            Return False
        End If
    End Function

    Private Sub cboHeight_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) _
            Handles cboHeight.KeyPress
        ' Blocks typed input, so the height can change only by choosing from the list.
        e.Handled = True
    End Sub

    Private Sub cboHeight_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles cboHeight.TextChanged
        ' Both TextChanged and MouseUp trigger this. The unchanged-height check in
        ' ChangeCaseHeight turns the second call into a no-op.
        ChangeCaseHeight(NewSubString(cboHeight.Text))
    End Sub

    Private Sub cboHeight_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles cboHeight.MouseUp
        ChangeCaseHeight(NewSubString(cboHeight.Text))
    End Sub

#End Region

#Region "Control Variable side width"

    ''' <summary>
    ''' Starts a width drag for the current case and stores its width before resizing in
    ''' BeforResizeCase. It does not set resizeHeight, unlike the height handle.
    ''' </summary>
    Private Sub lblHandleHorizontal_MouseDown(ByVal sender As System.Object,
            ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblHandleHorizontal.MouseDown

        If lblHandleHorizontal.Visible Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                If Not CurrentCaseIndex < 0 Then
                    AllowDragResize = True
                    BeforResizeCase = _FileCase(CurrentCaseIndex).Width
                    With picVtLine ' display vertical line. 
                        .BringToFront()
                        ' The vertical guide line runs from the panel's top down to the current
                        ' case's work surface.
                        .Height = _FileCase(CurrentCaseIndex).Top + TopSurfaceDepth + 6
                    End With
                    ' As with the height handle, size labels and the timer are hidden while the
                    ' drag is in progress.
                    If SizeLabel(CurrentCaseIndex).Visible = True Then
                        Me.LabelTextVisible(False, False)
                        Timer.Enabled = False
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub lblHandleHorizontal_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles lblHandleHorizontal.MouseLeave
        ' Clears the drag hint when the pointer leaves the width handle.
        StatusHelptext.Text = ""
    End Sub

#End Region

End Class
