' Handles placing file cases and shelves on the room designer of frmBuilder. A mouse-down on a
' case or shell picture calls Placecase, which takes a free slot of _FileCase, shows frmSelections
' modally and lays the case out from values such as NewDepth, NewWidth and CancelOption. On side
' 2, cases already placed are shifted right after the new one. Shelves are dragged from the shelf
' pictures into a free _Shelf slot, and SetShelfOptions commits the options chosen and updates the
' host case's shelf counters. PatternSide, NewDepth, CaseCount, TrueLength and LastCaseRight are
' form-wide state that these methods read and change.
Imports System.Math
Imports PBComm
Imports Ruler

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region "Variables and Property"

#End Region

#Region "Methods"

    ''' <summary>
    ''' Shows or hides the group label by ViewGroupName and returns where it should go: centred over
    ''' the case's width less one depth for a full case or two depths otherwise, 60 pixels above the
    ''' case. Example: Left 100, Width 200, NewDepth 44, label width 40 on a full case gives X = 100
    ''' + (200 - 44 - 40) / 2 = 158. The "/" yields a Double that is converted back to Integer for
    ''' the Point.
    ''' </summary>
    Private Function GroupIDLocation(ByVal baseCase As ctlFileCase, ByVal group_Label As Label) As Point


        With group_Label
            .Visible = ViewGroupName
            .Text = baseCase.GroupName
        End With

        If baseCase.Type = ctlFileCase.CaseTypes.FullCase Then
            Return New Point(baseCase.Left + ((baseCase.Width - NewDepth - group_Label.Width) / 2), baseCase.Top - 60)
        Else
            Return New Point(baseCase.Left + ((baseCase.Width - (NewDepth * 2) - group_Label.Width) / 2), baseCase.Top - 60)
        End If

    End Function

    ''' <summary>
    ''' Finds the first placed case whose right edge touches the left edge of the given case, which
    ''' is its left neighbour, and clears its IsLastCase flag. Only the first match among the 10
    ''' slots is changed.
    ''' </summary>
    Private Sub ChangeLastCaseIndex(ByVal currentindex As Integer)
        Dim i As Integer

        For i = 0 To 9
            If _FileCase(i).Placed Then
                If _FileCase(i).Right = _FileCase(currentindex).Left Then
                    _FileCase(i).IsLastCase = False
                    _FileCase(i).Invalidate()
                    Exit For
                End If
            End If
        Next i


    End Sub
    ''' <summary>
    ''' On side 1, sets IsLastCase on the left neighbour of the given case. On other sides, sets the
    ''' flag on the given case itself: always True when it is the only case, otherwise lastIndex.
    ''' Nothing changes unless at least one slot is placed.
    ''' </summary>
    Private Sub ChangeUpperRightLegPicture(ByVal CurrentIndex As Integer, ByVal lastIndex As Boolean)
        Dim i As Integer

        For i = 0 To 9
            If _FileCase(i).Placed Then
                If PatternSide = 1 Then
                    If _FileCase(i).Right = _FileCase(CurrentIndex).Left Then
                        _FileCase(i).IsLastCase = lastIndex
                        _FileCase(i).Invalidate()
                        Exit For
                    End If
                Else
                    ' Reached only for the first placed slot found; the loop exits right after.
                    If CaseCount = 1 Then
                        _FileCase(CurrentIndex).IsLastCase = True
                    Else
                        _FileCase(CurrentIndex).IsLastCase = lastIndex
                    End If

                    _FileCase(CurrentIndex).Invalidate()
                    Exit For
                End If
            End If
        Next i


    End Sub
    ''' <summary>
    ''' Shows TrueLength as inches at half an inch per unit, so 144 gives "72 in.". The designer
    ''' panel is widened once the pattern grows past DefinedLength and is never narrowed here. A
    ''' zero or negative length leaves both the label and the panel unchanged.
    ''' </summary>
    Private Sub SetTrueLengthLabel()
        If TrueLength > 0 Then
            TrueLengthLabel = CStr(TrueLength * 0.5) & " in."
            If TrueLength > DefinedLength Then
                pnlDesigner.Width = TrueLength + WHITE_SPACE + NewDepth + _
            9 + _
            AccessDoorLabelLength
            End If
        End If
    End Sub
    ''' <summary>
    ''' Places one new case of the given pattern type. The case is configured only if a free slot
    ''' exists and the selection dialog was not cancelled.
    ''' </summary>
    Private Sub Placecase(ByVal PT As clsPatterns.PatternTypes)
        Dim i As Integer
        Dim frm2 As frmSelections


        CurrentCaseIndex = -1

        DoChangeType = False

        ' AvailableCase reports 100 when no slot is free, and that value is tested below.
        CurrentCaseIndex = AvailableCase()
        PatternType = PT


        If CurrentCaseIndex <> 100 Then


            ' Modal; NewDepth, NewWidth, NewHeight, NewType and CancelOption are read only after
            ' it closes.
            frm2 = New frmSelections
            frm2.ShowDialog()
            frm2.Dispose()

            ' The defined wall length and the ruler position are refreshed even when the dialog
            ' was cancelled.
            DefinedLength = DefaultRoomWidth - (WHITE_SPACE + NewDepth)
            'Lenght of Define Wall For section
            DefinedLengthLabel = CStr(DefinedLength * 0.5) & " in."
            'Adjust Ruler Right Position '
            hrRuler.Location = New Point(WHITE_SPACE + NewDepth, 0)
            ' Leaves before the slot is touched, so a cancel does not change CaseCount or
            ' TrueLength.
            If CancelOption Then
                CheckConfigurationError()
                Exit Sub
            End If

            With _FileCase(CurrentCaseIndex)



                ' CaseCount still holds the count before this case, so the first case gets index
                ' 0. The group name gets a 1-based suffix, so the second case ends in "_2".
                .CaseIndex = CaseCount
                .Parent = pnlRoom
                .CaseDepth = NewDepth
                .GroupName = .GroupName & "_" & CStr(CaseCount + 1)
                pnlRoom.Invalidate()

                If PatternSide = 1 Then
                    If CaseCount = 0 Then
                        .Type = ctlFileCase.CaseTypes.FullCase
                    Else
                        .Type = ctlFileCase.CaseTypes.ReturnCase
                    End If
                Else
                    ' Side 2 starts every new case at the left margin; the cases placed earlier
                    ' are moved to its right by the loop further down.
                    LastCaseRight = WHITE_SPACE

                    .Type = ctlFileCase.CaseTypes.FullCase
                    If CaseCount > 0 Then
                        ' Passes the previous case's left vertical power location on to the new
                        ' case and clears it on the previous case. The previous case is taken from
                        ' slot CaseCount - 1.
                        .VerticalPowerLocation = _FileCase(CaseCount - 1).LeftVerticalPowerLocation
                        _FileCase(CaseCount - 1).LeftVerticalPowerLocation = clsPatterns.PowerVerticalLocations.NoneAccess
                    End If

                End If

                .CaseWidth = NewWidth
                .CaseHeight = NewHeight
                .HorizontalType = NewType


                ' Tops are computed from a shared bottom baseline less the container offsets and
                ' the case height, so cases of different heights line up at the bottom.
                TOPPOINT = BOTTOMPOINT - pnlRoom.Top - pnlDesigner.Top _
                - SplitContainer.Top - .Height ' 438 this is the base line

                .TopSurfaceMaterial = PatternMaterial
                .LeftLegMaterial = PatternMaterial
                .RightLegMaterial = PatternMaterial
                If CurrentCaseIndex > 0 Then
                    If .TopSurfaceMaterial = clsPatterns.Material.Laminate Then
                        ' Colours the triangle of the slot just before this one by the top surface
                        ' material; other materials leave it unchanged.
                        _FileCase(CurrentCaseIndex - 1).TriangleBrush = Brushes.Gainsboro
                    ElseIf .TopSurfaceMaterial = clsPatterns.Material.Veneer Then
                        _FileCase(CurrentCaseIndex - 1).TriangleBrush = Brushes.Sienna
                    End If
                End If

                .Location = New Point(LastCaseRight, TOPPOINT)

                ' On side 1 this makes the next case abut this one.
                LastCaseRight = .Right

                .Visible = True
                .BringToFront()
                .Placed = True
                SizeLabel(CurrentCaseIndex).Location = CaseSizeLocation(_FileCase(CurrentCaseIndex), _
                SizeLabel(CurrentCaseIndex), PowerLabel(CurrentCaseIndex), _
                verticalLabel(CurrentCaseIndex))
                ' Each index is parsed from the label's Name after a fixed number of leading
                ' characters, so the label names must keep those prefixes.
                .SizeLabelIndex = cmm.ConvertStrToInt(SizeLabel(CurrentCaseIndex).Name.Substring(13))
                .PowerLabelIndex = cmm.ConvertStrToInt(PowerLabel(CurrentCaseIndex).Name.Substring(8))
                .AccessDoorIndex = cmm.ConvertStrToInt(verticalLabel(CurrentCaseIndex).Name.Substring(13))
                GroupId(CurrentCaseIndex).Location = GroupIDLocation(_FileCase(CurrentCaseIndex), GroupId(CurrentCaseIndex))
                .GroupLabelIndex = cmm.ConvertStrToInt(GroupId(CurrentCaseIndex).Name.Substring(10))


                ' The first case contributes its width less one depth; later cases add their full
                ' width. Example: a first case of width 120 at depth 44 adds 76, and a next case
                ' of width 96 brings TrueLength to 172, shown as "86 in.".
                If CaseCount = 0 Then
                    TrueLength = TrueLength + (.Width - NewDepth)
                Else
                    TrueLength = TrueLength + .Width
                End If
                SetTrueLengthLabel()
                ' Incremented after the length update. The menu is refreshed only on the first
                ' case, because its visibility changes only between zero and non-zero cases.
                CaseCount = CaseCount + 1
                If CaseCount = 1 Then
                    UpdateMenuView()
                End If

                Text = GetFormText(TypeName)

                ' CaseLocation is 1-based, since CaseCount has already been incremented.
                .CaseLocation = CaseCount
                ChangeUpperRightLegPicture(CurrentCaseIndex, False)

                If PatternSide = 2 Then
                    ' Walks backwards from the case placed just before the new one and lines each
                    ' up to the right of the last one positioned, so the newest case is leftmost.
                    ' Example: with three cases, the new one sits at the margin, slot 1 follows it
                    ' and slot 0 ends at the far right. Only the case directly after the new one
                    ' becomes a return case.
                    For i = CaseCount - 2 To 0 Step -1

                        If i = CaseCount - 2 Then
                            _FileCase(i).Type = ctlFileCase.CaseTypes.ReturnCase
                        End If


                        _FileCase(i).Left = LastCaseRight
                        SizeLabel(i).Location = CaseSizeLocation(_FileCase(i), _
                        SizeLabel(i), PowerLabel(i), verticalLabel(i))
                        GroupId(i).Location = GroupIDLocation(_FileCase(i), GroupId(i))
                        LastCaseRight = _FileCase(i).Right

                        ' Drawers or shelves on a shifted case have to follow it, chosen by the
                        ' pattern type.
                        If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                            If _FileCase(i).DrawerPlaced Then
                                MoveDrawerToTheCase(i)

                            End If
                        Else
                            If _FileCase(i).ShelfPlaced Then
                                MoveShelvesToTheCase(i)

                            End If

                        End If


                    Next i
                End If

                CheckHorizontalType()

                ' Shell and horizontal cases keep their slot in storedCaseIndex and move focus to
                ' the room panel.
                If .HorizontalType = clsPatterns.HorizontalTypes.Shell _
                    Or .HorizontalType = clsPatterns.HorizontalTypes.Horizontal Then
                    storedCaseIndex = CurrentCaseIndex
                    pnlRoom.Focus()

                End If
            End With
            ShowResizeHandles(_FileCase(CurrentCaseIndex))

        Else
            Call MsgBox("Out of case", MsgBoxStyle.Information, "Zalvovex Patterns")
        End If

    End Sub
    ''' <summary>
    ''' With no cases, every clear menu is hidden. Otherwise "clear all" is shown and the pattern
    ''' type chooses which size control is enabled and which of the drawer or shelf clear menus is
    ''' shown. Pattern types other than these two leave those controls as they were.
    ''' </summary>
    Private Sub UpdateMenuView()

        If CaseCount <= 0 Then
            mnuEditClearAll.Visible = False
            mnuEditClearAllShelves.Visible = False
            mnuEditClearAllDrawer.Visible = False
        Else
            mnuEditClearAll.Visible = True
            If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                szWall.Enabled = False
                szFile.Enabled = True
                mnuEditClearAllDrawer.Visible = True
                mnuEditClearAllShelves.Visible = False

            ElseIf PatternType = clsPatterns.PatternTypes.Workwall Then
                szWall.Enabled = True
                szFile.Enabled = False
                mnuEditClearAllDrawer.Visible = False
                mnuEditClearAllShelves.Visible = True
            End If


        End If


    End Sub


    ''' <summary>
    ''' Keeps the pointer offset within the picture, so the next mouse-down can work out the pointer
    ''' position.
    ''' </summary>
    Private Sub picShell_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picShell.MouseMove
        m_mouseX = e.X
        m_mouseY = e.Y
    End Sub

    ''' <summary>
    ''' After placing a workwall case, the default shelf surface is taken from the pattern material;
    ''' other materials keep the earlier option.
    ''' </summary>
    Private Sub picShell_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picShell.MouseDown

        MPosition = Me.PointToClient(MousePosition)
        MPosition.Offset(m_mouseX + 2, m_mouseY + 2)
        Placecase(clsPatterns.PatternTypes.Workwall)
        If PatternMaterial = clsPatterns.Material.Laminate Then
            NewShelfOption = ctlShelves.ShelfSurfaceOptions.Laminate
        ElseIf PatternMaterial = clsPatterns.Material.Veneer Then
            NewShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        End If

    End Sub

    Private Sub picCase_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCase.MouseMove
        m_mouseX = e.X
        m_mouseY = e.Y
    End Sub

    Private Sub picCase_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCase.MouseDown

        MPosition = Me.PointToClient(MousePosition)
        MPosition.Offset(m_mouseX + 2, m_mouseY + 2)
        Placecase(clsPatterns.PatternTypes.FileEnclosure)

    End Sub

    ''' <summary>
    ''' Returns the first of the 40 shelf slots that is not visible, or 100 when every slot is in
    ''' use. Callers test for 100.
    ''' </summary>
    Private Function AvailableShelf() As Integer

        Dim i As Integer

        For i = 0 To 39
            If _Shelf(i).Visible = False Then
                Return i
            End If

        Next

        Return 100

    End Function

    ''' <summary>
    ''' Starts dragging a new shelf from one of the three shelf pictures. This needs at least one
    ''' placed case and the left button.
    ''' </summary>
    Private Sub picShelf_MouseDown(ByVal sender As Object, _
                                           ByVal e As System.Windows.Forms.MouseEventArgs) _
                                           Handles picShelf0.MouseDown, picShelf1.MouseDown, _
                                                picShelf2.MouseDown

        Dim picName As String

        picName = DirectCast(sender, PictureBox).Name


        If CaseCount > 0 AndAlso e.Button = Windows.Forms.MouseButtons.Left Then
            CurrentShelfIndex = AvailableShelf()
            If CurrentShelfIndex <> 100 Then

                DirectCast(sender, PictureBox).Cursor = cCursors.customCursors(0)

                ' Clears the case selection so that only the shelf is being handled during the
                ' drag.
                CurrentCaseIndex = -1
                HideResizeHandle()

                ' Stored negated, so that the Offset in MouseMove places the shelf's corner at the
                ' same spot relative to the pointer where it was grabbed.
                m_mouseX = -e.X
                m_mouseY = -e.Y

                m_Drag = True

                With _Shelf(CurrentShelfIndex)

                    ' The picture name chooses the shelf type and its starting height.
                    ' Floor-supported shelves start at a 25.5 work surface height; credenza tops
                    ' take NewWorksurfaceHeight.
                    Select Case picName

                        Case Is = "picShelf0"
                            .ShelfType = ctlShelves.ShelfTypes.suspended_shelf
                            .ShelfHeight = ctlShelves.ShelfHeights.SH_16

                        Case Is = "picShelf1"
                            .ShelfType = ctlShelves.ShelfTypes.Floor_Supported
                            .ShelfHeight = ctlShelves.ShelfHeights.SH_16
                            .WorkSurfaceHeight = 25.5
                            If PatternMaterial = clsPatterns.Material.Laminate Then
                                NewShelfOption = ctlShelves.ShelfSurfaceOptions.Laminate
                            Else
                                NewShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
                            End If

                        Case Is = "picShelf2"
                            .ShelfType = ctlShelves.ShelfTypes.Credenza_Top
                            .ShelfHeight = ctlShelves.ShelfHeights.SH_2
                            .WorkSurfaceHeight = NewWorksurfaceHeight
                            If PatternMaterial = clsPatterns.Material.Laminate Then
                                NewShelfOption = ctlShelves.ShelfSurfaceOptions.Laminate
                            Else
                                NewShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
                            End If

                    End Select
                    .ShelfOption = NewShelfOption
                    ' Every new shelf starts at width 72 until it is dragged over a case, which
                    ' then supplies its width.
                    .ShelfWidth = clsPatterns.CaseWidths.CW_72
                    .BringToFront()
                    .Visible = True


                End With

            Else
                MsgBox("out of shelves.", MsgBoxStyle.Information, "Zalvovex Patterns")

            End If
        End If

    End Sub

    ''' <summary>
    ''' During a drag, moves the shelf under the pointer, fits its width to the case below and shows
    ''' through a red or green status image whether CheckOkPlace accepts the spot. When not
    ''' dragging, it only sets the cursor and a hint.
    ''' </summary>
    Private Sub picShelf_MouseMove(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.MouseEventArgs) _
                                     Handles picShelf0.MouseMove, picShelf1.MouseMove, _
                                     picShelf2.MouseMove
        If m_Drag Then
            DirectCast(sender, PictureBox).Cursor = cCursors.customCursors(0)
            MPosition = Me.PointToClient(MousePosition)
            MPosition.Offset(m_mouseX, m_mouseY)
            With _Shelf(CurrentShelfIndex)

                Dim Mx As Integer = MPosition.X
                Dim MyY As Integer = MPosition.Y

                .Location = New Point(Mx, MyY)

                'find the basecase index
                .BaseCaseIndex = Getbasecaseindex(System.Windows.Forms.Cursor.Position.X - Me.Left - pnlRoom.Left - pnlDesigner.Left, _
                        Windows.Forms.Cursor.Position.Y - Me.Top - pnlRoom.Top - pnlDesigner.Top - SplitContainer.Top - 40)

                ' A negative index means no case is under the pointer, so the width is left as it
                ' was.
                If .BaseCaseIndex >= 0 Then
                    .ShelfWidth = _FileCase(.BaseCaseIndex).CaseWidth

                End If
                StatusLocation.Text = _Shelf(CurrentShelfIndex).BaseCaseIndex.ToString
                Ok_Place = CheckOkPlace(CurrentShelfIndex, False)

                If Ok_Place = False Then
                    StatusHelptext.Image = My.Resources.Button_Red
                Else
                    StatusHelptext.Image = My.Resources.Button_Green

                End If
                StatusHelptext.Text = ""
            End With
        ElseIf CaseCount > 0 Then
            DirectCast(sender, PictureBox).Cursor = cCursors.customCursors(1)
            StatusHelptext.Text = "Click and hold the mouse to drag."
        Else
            DirectCast(sender, PictureBox).Cursor = cCursors.customCursors(4)
            StatusHelptext.Text = "Select case first."
        End If

    End Sub


    ''' <summary>
    ''' Returns a comma-separated list of the shelf heights still allowed on the case, by the type
    ''' of the shelf at CurrentShelfIndex. Floor-supported and credenza shelves get fixed answers.
    ''' For suspended shelves, an existing 16 or 8 row leaves only "16 inch". An existing 24 row
    ''' allows 16 and 24, except that with a credenza or floor shelf present and a case height of at
    ''' most 165 only 16 is allowed. A case with none of these allows all three.
    ''' </summary>
    Private Function FindAvailabelShelfPlacement(ByVal caseIndex As Integer) As String

        If _Shelf(CurrentShelfIndex).ShelfType = ctlShelves.ShelfTypes.Floor_Supported Then
            Return "16 inch"
        ElseIf _Shelf(CurrentShelfIndex).ShelfType = ctlShelves.ShelfTypes.Credenza_Top Then

            Return "2 inch, 1 3/16 inch"

        Else

            If PatternSide = 1 Then
                If IsShelfPlacedFront_16(caseIndex) Then
                    Return "16 inch"
                ElseIf IsShelfPlacedFront_08(caseIndex) Then
                    Return "16 inch"
                ElseIf IsShelfPlacedFront_24(caseIndex) Then
                    If IsShelfPlacedfront_Credenza(caseIndex) Or _
                        IsShelfPlacedFront_Floor(caseIndex) Then
                        If _FileCase(caseIndex).CaseHeight <= 165 Then
                            Return "16 inch"
                        Else
                            Return "16 inch,24 inch"
                        End If
                    Else
                        Return "16 inch,24 inch"
                    End If

                Else
                    Return "8 inch,16 inch,24 inch"
                End If

            Else
                ' On side 2, depth 42 cases are checked on their back face and all other depths on
                ' their front face.
                If NewDepth = clsPatterns.Depth.DP_42 Then
                    If IsShelfPlacedBack_16(caseIndex) Then
                        Return "16 inch"
                    ElseIf IsShelfPlacedBack_08(caseIndex) Then
                        Return "16 inch"
                    ElseIf IsShelfPlacedBack_24(caseIndex) Then
                        If IsShelfPlacedBack_Credenza(caseIndex) Or _
                                            IsShelfPlacedBack_Floor(caseIndex) Then
                            If _FileCase(caseIndex).CaseHeight <= 165 Then
                                Return "16 inch"
                            Else
                                Return "16 inch,24 inch"
                            End If
                        Else
                            Return "16 inch,24 inch"
                        End If
                    Else
                        Return "8 inch,16 inch,24 inch"
                    End If

                Else
                    If IsShelfPlacedFront_16(caseIndex) Then
                        Return "16 inch"
                    ElseIf IsShelfPlacedFront_08(caseIndex) Then
                        Return "16 inch"
                    ElseIf IsShelfPlacedFront_24(caseIndex) Then
                        If IsShelfPlacedfront_Credenza(caseIndex) Or _
                                            IsShelfPlacedFront_Floor(caseIndex) Then
                            If _FileCase(caseIndex).CaseHeight <= 165 Then
                                Return "16 inch"
                            Else
                                Return "16 inch,24 inch"
                            End If
                        Else
                            Return "16 inch,24 inch"
                        End If
                    Else
                        Return "8 inch,16 inch,24 inch"
                    End If

                End If

            End If

        End If


    End Function
    ''' <summary>
    ''' Shows the shelf options form for a dropped shelf. If it is accepted, the chosen options are
    ''' copied onto the shelf and the host case's counters are updated; if it is cancelled, the
    ''' shelf is cleared. The allowed heights are stored in AvailableShelfPlacement before the form
    ''' opens.
    ''' </summary>
    Private Sub SetShelfOptions(ByVal shelfIndex As Integer, ByVal caseIndex As Integer)
        Dim t_SHS As ctlShelves

        t_SHS = _Shelf(shelfIndex)

        If PatternMaterial = clsPatterns.Material.Laminate Then
            t_SHS.BackColor = System.Drawing.Color.Silver
        Else
            t_SHS.BackColor = System.Drawing.Color.SaddleBrown
        End If

        AvailableShelfPlacement = FindAvailabelShelfPlacement(caseIndex)

        Dim frmS As New frmShelfOptions

        frmShelfOptionsResize(shelfIndex, True, frmS)
        If Not CancelMe Then
            t_SHS.ShelfOption = NewShelfOption
            t_SHS.ShelfBacker = NewShelfBacker
            t_SHS.ShelfHeight = NewShelfHeight
            t_SHS.ShelfDoor = NewDoor
            t_SHS.DoorSets = NewDoorSets
            t_SHS.DoorLock = NewDoorLock

            ' Credenza tops never carry doors or backers. Their top is set from the case bottom at
            ' two units per inch of work surface height: a height of 25.5 gives Bottom - 19 - 51 +
            ' 1 = Bottom - 69.
            If t_SHS.ShelfType = ctlShelves.ShelfTypes.Credenza_Top Then
                t_SHS.ShelfDoor = ctlShelves.ShelfDoorOptions.None
                t_SHS.DoorSets = ctlShelves.ShelfDoorSets.None
                t_SHS.ShelfBacker = ctlShelves.ShelfBackers.None
                t_SHS.WorkSurfaceHeight = NewWorksurfaceHeight
                t_SHS.Top = _FileCase(caseIndex).Bottom - 19 - _
                (t_SHS.WorkSurfaceHeight / 0.5) + 1
            End If

            t_SHS.Placed = True
            ' The part number is looked up for CurrentShelfIndex.
            t_SHS.Partnumber = FindPartNumber_Shelf_FC(CurrentShelfIndex)

            With _FileCase(caseIndex)
                .ShelfPlaced = True
                .ShelfCounts += 1

                ' The suspended row count is kept per PatternSide, and the level below reads it
                ' back.
                If _Shelf(shelfIndex).ShelfType = ctlShelves.ShelfTypes.suspended_shelf Then
                    If PatternSide = 1 Then
                        .SuspendedShelfRows_Side1 += 1
                    Else
                        .SuspendedShelfRows_Side2 += 1
                    End If

                End If
            End With

            If t_SHS.ShelfType = ctlShelves.ShelfTypes.Floor_Supported Then
                t_SHS.ShelfBacker = ctlShelves.ShelfBackers.None
                t_SHS.Level = 0

            ElseIf t_SHS.ShelfType = ctlShelves.ShelfTypes.Credenza_Top Then
                t_SHS.Level = 0
                ' Brings the suspended shelves on the same case and side in front of the new
                ' credenza so they stay visible.
                For K As Integer = 0 To 39
                    If _Shelf(K).Placed And _Shelf(K).BaseCaseIndex = caseIndex And _
                            _Shelf(K).ShelfType = ctlShelves.ShelfTypes.suspended_shelf And _
                            _Shelf(K).Side = PatternSide Then
                        _Shelf(K).BringToFront()
                    End If
                Next


                'PP-397
            ElseIf t_SHS.ShelfType = ctlShelves.ShelfTypes.suspended_shelf Then

                ' The level is the row count just incremented, so the first suspended row gets
                ' level 1. Each row appends "_" and its height text to the case's style string.
                If t_SHS.Side = 1 Then
                    t_SHS.Level = _FileCase(caseIndex).SuspendedShelfRows_Side1
                    _FileCase(caseIndex).SuspendedShelfStyle_side1 = _FileCase(caseIndex).SuspendedShelfStyle_side1 & "_" & _
                                                                            Workwall.ConverteShelfHeightToString(t_SHS.ShelfHeight)
                Else
                    t_SHS.Level = _FileCase(caseIndex).SuspendedShelfRows_Side2
                    _FileCase(caseIndex).SuspendedShelfStyle_side2 = _FileCase(caseIndex).SuspendedShelfStyle_side2 & "_" & _
                                                                        Workwall.ConverteShelfHeightToString(t_SHS.ShelfHeight)
                End If
                ' Only the first row sets the case's TopShelf letter, which depends on its height;
                ' other heights leave it unchanged.
                If t_SHS.Level = 1 Then
                    If t_SHS.ShelfHeight = ctlShelves.ShelfHeights.SH_8 Then
                        _FileCase(caseIndex).TopShelf = "D"
                    ElseIf t_SHS.ShelfHeight = ctlShelves.ShelfHeights.SH_16 Then
                        _FileCase(caseIndex).TopShelf = "G"
                    ElseIf t_SHS.ShelfHeight = ctlShelves.ShelfHeights.SH_24 Then
                        _FileCase(caseIndex).TopShelf = "J"
                    End If

                End If

                ' The suspended height total goes to the side-1 field on side 1 and for depth 22
                ' cases, and to the side-2 field only for side 2 on other depths.
                ' FindShelfTopLocation reads the same fields.
                If PatternSide = 1 Then
                    _FileCase(caseIndex).SuspendedShelfHeightSide1 = _
                                                _FileCase(caseIndex).SuspendedShelfHeightSide1 + _
                                                cmm.ConvertStrToInt(Workwall.ConverteShelfHeightToString( _
                                                            _Shelf(shelfIndex).ShelfHeight))
                ElseIf NewDepth = clsPatterns.Depth.DP_22 Then
                    _FileCase(caseIndex).SuspendedShelfHeightSide1 = _
                                                _FileCase(caseIndex).SuspendedShelfHeightSide1 + _
                                                cmm.ConvertStrToInt(Workwall.ConverteShelfHeightToString( _
                                                            _Shelf(shelfIndex).ShelfHeight))

                Else
                    _FileCase(caseIndex).SuspendedShelfHeightSide2 = _
                                           _FileCase(caseIndex).SuspendedShelfHeightSide2 + _
                                           cmm.ConvertStrToInt(Workwall.ConverteShelfHeightToString( _
                                                       _Shelf(shelfIndex).ShelfHeight))
                End If
            End If

        Else
            ClearShelf(shelfIndex)

        End If

    End Sub

    ''' <summary>
    ''' Depth 22 cases always pass. Otherwise the check fails when another placed shelf on the same
    ''' base case sits at the same Top on the other side with a different height. Example: a 16
    ''' shelf on side 1 level with an 8 shelf on side 2 returns False.
    ''' </summary>
    Private Function CheckOppositeShelves(ByVal shIndex As Integer, _
                                          ByVal bsIndex As Integer) _
                                                         As Boolean

        If NewDepth = clsPatterns.Depth.DP_22 Then
            Return True
        Else
            For i As Integer = 0 To 39
                If i <> shIndex AndAlso (_Shelf(i).Placed And _
                        _Shelf(i).BaseCaseIndex = bsIndex) AndAlso _
                            _Shelf(shIndex).Top = _Shelf(i).Top AndAlso _
                                _Shelf(i).Side <> PatternSide AndAlso _
                                    _Shelf(i).ShelfHeight <> _Shelf(shIndex).ShelfHeight _
                    Then

                    Return False
                End If

            Next i

            Return True
        End If
    End Function

    ''' <summary>
    ''' Turns the accumulated suspended height into a pixel offset at two units per inch, in steps
    ''' of 8 from 0 to 56. A total of 24 gives 48. Any other total returns -1. shtop starts at 0, so
    ''' each "+=" works as a plain assignment.
    ''' </summary>
    Private Function FindShelfTopLocation(ByVal bsindex As Integer) As Integer

        Dim shtop As Integer

        If PatternSide = 1 Then
            If _FileCase(bsindex).SuspendedShelfHeightSide1 = 0 Then
                shtop += 0
            ElseIf _FileCase(bsindex).SuspendedShelfHeightSide1 = 8 Then
                shtop += 16
            ElseIf _FileCase(bsindex).SuspendedShelfHeightSide1 = 16 Then
                shtop += 32
            ElseIf _FileCase(bsindex).SuspendedShelfHeightSide1 = 24 Then
                shtop += 48
            ElseIf _FileCase(bsindex).SuspendedShelfHeightSide1 = 32 Then
                shtop += 64
            ElseIf _FileCase(bsindex).SuspendedShelfHeightSide1 = 40 Then
                shtop += 80
            ElseIf _FileCase(bsindex).SuspendedShelfHeightSide1 = 48 Then
                shtop += 96
            ElseIf _FileCase(bsindex).SuspendedShelfHeightSide1 = 56 Then
                shtop += 112
            Else
                shtop = -1

            End If
        Else
            ' Depth 22 cases keep a single total in the side-1 field, matching how SetShelfOptions
            ' adds to it.
            If NewDepth = clsPatterns.Depth.DP_22 Then
                If _FileCase(bsindex).SuspendedShelfHeightSide1 = 0 Then
                    shtop += 0
                ElseIf _FileCase(bsindex).SuspendedShelfHeightSide1 = 8 Then
                    shtop += 16
                ElseIf _FileCase(bsindex).SuspendedShelfHeightSide1 = 16 Then
                    shtop += 32
                ElseIf _FileCase(bsindex).SuspendedShelfHeightSide1 = 24 Then
                    shtop += 48
                ElseIf _FileCase(bsindex).SuspendedShelfHeightSide1 = 32 Then
                    shtop += 64
                ElseIf _FileCase(bsindex).SuspendedShelfHeightSide1 = 40 Then
                    shtop += 80
                ElseIf _FileCase(bsindex).SuspendedShelfHeightSide1 = 48 Then
                    shtop += 96
                ElseIf _FileCase(bsindex).SuspendedShelfHeightSide1 = 56 Then
                    shtop += 112
                Else
                    shtop = -1

                End If

            Else

                If _FileCase(bsindex).SuspendedShelfHeightSide2 = 0 Then
                    shtop += 0
                ElseIf _FileCase(bsindex).SuspendedShelfHeightSide2 = 8 Then
                    shtop += 16
                ElseIf _FileCase(bsindex).SuspendedShelfHeightSide2 = 16 Then
                    shtop += 32
                ElseIf _FileCase(bsindex).SuspendedShelfHeightSide2 = 24 Then
                    shtop += 48
                ElseIf _FileCase(bsindex).SuspendedShelfHeightSide2 = 32 Then
                    shtop += 64
                ElseIf _FileCase(bsindex).SuspendedShelfHeightSide2 = 40 Then
                    shtop += 80
                ElseIf _FileCase(bsindex).SuspendedShelfHeightSide2 = 48 Then
                    shtop += 96
                ElseIf _FileCase(bsindex).SuspendedShelfHeightSide2 = 56 Then
                    shtop += 112
                Else
                    shtop = -1

                End If

            End If
        End If

        Return shtop
    End Function

#End Region

End Class
