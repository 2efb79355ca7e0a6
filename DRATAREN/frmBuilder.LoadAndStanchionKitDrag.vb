' Sets up the builder form, paints the room panel's rulers and grid, and runs drag-and-drop for
' hutch shelves and stanchion kits dragged from palette pictures onto placed base units. Each drag
' is a MouseDown, MouseMove, MouseUp sequence sharing m_Drag, the grab offsets m_mouseX/m_mouseY,
' the current element index and Ok_Place. MouseDown claims a free element from a fixed pool and
' shows it. MouseMove moves it under the cursor, finds the base unit or kit beneath it, resizes it
' and re-checks placement, and MouseUp commits or clears it from the last result. The overlap
' helpers compare a kit's top against the most recent kit on the same or a neighbouring base slot.
Imports System.Drawing.Drawing2D
Imports DRATAREN.mDeclare
Imports PBComm

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form


    'mouse cursors() for drag/drop

    Dim m_Drag As Boolean


#Region "load form"
    ''' <summary>
    ''' Order matters here: the form, floor label and panel sizes are fixed first, because
    ''' BOTTOMPOINT, DefaultRoomWidth and the room offsets below are all derived from them. Counters
    ''' are then reset, the palette of type files is filled, and a saved type is loaded last.
    ''' </summary>
    Private Sub frmStorageBuilder_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Dim dirs As String


        ' The fixed floor label top of 530 is the base for every vertical measure, both here and
        ' in pnlRoom_Paint.
        Me.Size = New Size(1040, 828)
        lblFloor.Top = 530
        lblFloor.Height = 190

        PanelBuilderClosed = False

        pnldesigner.Size = DesignRoomSize

        'size of white space on left side of room
        lblPnlRoomLeft.Width = WHITE_SPACE
        lblPnlRoomLeft.Height = lblFloor.Top

        pnlRoom.Top = 1

        Wait = False

        ' Top of the lower ruler strip, e.g. 530 - RulerHeight, the same y that pnlRoom_Paint uses
        ' for its lower gradient band.
        BOTTOMPOINT = (lblFloor.Top - RulerHeight)
        ' No case has been placed yet, so both right-edge trackers start at the left margin.
        LastCaseRight = WHITE_SPACE
        LastCaseRightSideOne = WHITE_SPACE

        ' DefinedLength is 60 less than the usable room width, e.g. a usable width of 900 gives
        ' 840.
        DefaultRoomWidth = pnlRoom.Width - RoomAllowance

        DefinedLength = DefaultRoomWidth - 60
        ' Summed offsets of the nested panels; the drag handlers subtract these from
        ' screen-derived positions to get coordinates inside the room.
        DesignRoomTop = pnldesigner.Top + pnlRoom.Top + pnlContainer.Top
        DesignRoomLeft = pnldesigner.Left + pnlRoom.Left + pnlContainer.Left

        'Set the height of the boardbuilder
        HeightStatusbar = Me.Height
        ' The two heights differ only by the status bar height, so the form can switch between
        ' them.
        HeightNoStatusbar = Me.Height - StatusBar.Height

        ' These counts gate dragging: hutch shelves need stanchionKitCount > 0, and stanchion kits
        ' need both baseCount and storageTopCount > 0.
        storageTopCount = 0
        baseCount = 0
        stanchionKitCount = 0
        HutchShelfCount = 0
        OverheadCount = 0

        ' An empty default means no saved type, so the Load_PTY branch below is skipped.
        CurrentSelectedType = cmm.INI_Read(iniFileName, "Current Selected Type", strPathINI, "")
        StorageTypeName = CurrentSelectedType

        SetControlArray()  ' Control Array

        'Retrieve settings from default project file
        GetPanelSettings()

        With Me.lstTypesList
            .Items.Clear()
            .Refresh()
            ' Dir with a pattern returns the first matching file name (name only, no path), and
            ' each Dir() without arguments returns the next one. VB treats Nothing and "" as equal
            ' in string comparison, so the loop stops when Dir returns an empty string.
            dirs = Dir(strTheProjectPath & "\" & "*.pty")
            Do While dirs <> Nothing
                .Items.Add(dirs)
                dirs = Dir()
                ' Processes pending window messages between entries so the form stays responsive
                ' while the list fills.
                Application.DoEvents()
            Loop
        End With

        cCursors.LoadCustomCursors()

        ' The type is loaded from the project folder by appending .pty, then the field is cleared;
        ' StorageTypeName still holds the name read above.
        If CurrentSelectedType <> "" Then
            Load_PTY(strTheProjectPath & "\" & CurrentSelectedType & ".pty")
            CurrentSelectedType = ""
        End If
        optOne.Checked = True
        ' The kit box was first filled while the kit panels were not yet in their group, so the
        ' kit it names is brought forward now.
        SetStanchionKitFunctionOption(cboKits.Text, cboAccessoryFun.Text)
        ' Started last, after the form and the saved type are fully set up.
        Timer1.Enabled = True

    End Sub

#End Region


    '**************************************************************
    'Application Name: Storage Builder 2
    '-------------------------------------------------------------
    'File Name: PNLROOM_PAINT
    '-------------------------------------------------------------
    'Brief Description:
    'This panel repesent the configuration room
    '***************************************************************
    Private Sub pnlRoom_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlRoom.Paint

        ' Redraws the whole room on every paint: gradient rulers at the top and just above the
        ' floor, a 30-pixel grid with tick marks and inch labels, a dimension line for each placed
        ' base, and a back-side marker line in one mode. The labels step by 6 per 30-pixel column,
        ' so one pixel stands for a fifth of an inch.
        Dim g As Graphics = e.Graphics
        Dim cnt As Integer = 0


        ' y of the base dimension lines, 10 pixels above the floor, e.g. 520 when the floor top is
        ' 530.
        Dim tmpWidth As Integer = lblFloor.Top - 10

        Dim tmpLine As Integer

        Dim tmpLeft As Integer
        Dim tmpRight As Integer
        Dim i As Integer
        Dim tmpMiddle As Integer

        Dim tmpSpace As Integer

        tmpSpace = 30
        'Ruler render
        Dim rectangle1 As Rectangle = New Rectangle(0, 0, pnlRoom.Width, RulerHeight)

        Dim brush1 As LinearGradientBrush = New LinearGradientBrush(rectangle1, _
        Color.DodgerBlue, Color.Beige, _
        LinearGradientMode.ForwardDiagonal)

        g.FillRectangle(brush1, rectangle1)
        ' Each brush is disposed right after use because the variable is reassigned to a new brush
        ' for the lower ruler.
        brush1.Dispose()

        rectangle1 = New Rectangle(0, (lblFloor.Top - RulerHeight), pnlRoom.Width, RulerHeight)

        brush1 = New LinearGradientBrush(rectangle1, _
        Color.Beige, Color.DodgerBlue, _
        LinearGradientMode.ForwardDiagonal)

        g.FillRectangle(brush1, rectangle1)
        brush1.Dispose()


        ' For each column, draws a full-height grid line, then ticks at a quarter, half and three
        ' quarters of the spacing on both rulers. With spacing 30 these fall at +7.5, +15 and
        ' +22.5; the middle tick is 8 pixels long and the others 3.
        For tmpLine = WHITE_SPACE To pnlRoom.Width Step tmpSpace
            g.DrawLine(Pens.Gainsboro, tmpLine, 0, tmpLine, lblFloor.Top)

            'draw small line
            g.DrawLine(Pens.Gainsboro, CSng(tmpLine + (tmpSpace / 4)), lblFloor.Top - 3, CSng(tmpLine + (tmpSpace / 4)), lblFloor.Top)
            'Draw bigger line middle
            g.DrawLine(Pens.Gainsboro, CSng(tmpLine + (tmpSpace / 2)), lblFloor.Top - 8, CSng(tmpLine + (tmpSpace / 2)), lblFloor.Top)
            'draw  small line
            g.DrawLine(Pens.Gainsboro, CSng(tmpLine + ((tmpSpace / 4) * 3)), lblFloor.Top - 3, CSng(tmpLine + ((tmpSpace / 4) * 3)), lblFloor.Top)

            'draw small line
            g.DrawLine(Pens.Gainsboro, CSng(tmpLine + (tmpSpace / 4)), 0, CSng(tmpLine + (tmpSpace / 4)), 3)
            'Draw bigger line middle
            g.DrawLine(Pens.Gainsboro, CSng(tmpLine + (tmpSpace / 2)), 0, CSng(tmpLine + (tmpSpace / 2)), 8)
            'draw  small line
            g.DrawLine(Pens.Gainsboro, CSng(tmpLine + ((tmpSpace / 4) * 3)), 0, CSng(tmpLine + ((tmpSpace / 4) * 3)), 3)

            'draw inches
            g.DrawString(cnt, Me.Font, Brushes.Fuchsia, New Point(tmpLine, 12))
            ' Labels read 0, 6, 12, 18 … across the columns starting at WHITE_SPACE.
            cnt = cnt + 6

            ' Base slots 0 to 9 are scanned inside the column loop, so each placed base's
            ' dimension line and text are drawn again on every column. The line is split to leave
            ' a gap for the text. For example, with Left 100 and Width 120, the line runs 103 to
            ' 123 and 198 to 217, and the text starts at x 123.
            For i = 0 To 9
                If cBase(i).Placed Then
                    tmpLeft = cBase(i).Left + 3
                    tmpMiddle = tmpLeft + (cBase(i).Width / 2)
                    tmpRight = cBase(i).Right - 3

                    g.DrawLine(Pens.Fuchsia, tmpLeft, tmpWidth, tmpMiddle - 40, tmpWidth)
                    g.DrawLine(Pens.Fuchsia, tmpMiddle + 35, tmpWidth, tmpRight, tmpWidth)


                    g.DrawString(ConvertBaseunitHeight_BH_str(cBase(i).BUHeight) & "'' H x " & _
                                 cBase(i).StrBUWidth & "'' W", _
                                 Me.Font, Brushes.Magenta, _
                                 New Point(tmpMiddle - 40, lblFloor.Top - 17))
                End If
            Next

        Next tmpLine

        'draw line across
        For tmpLine = RulerHeight To (lblFloor.Top - RulerHeight) Step tmpSpace
            ' Horizontal grid lines run only between the two ruler strips, starting at the left
            ' margin.
            g.DrawLine(Pens.Gainsboro, WHITE_SPACE, tmpLine, pnlRoom.Width, tmpLine)
        Next

        ' The marker is drawn only when the planning model is back-to-back and the top view is on.
        If AppPlanningModel = cStorage.PlanningModel.BackToBack Then
            'draw line indicating we are putting stuff on the back
            If boolShowTopView Then
                Dim Pen1 As New System.Drawing.Pen(Brushes.Silver, 3.0F)
                g.DrawLine(Pen1, 0, 172, pnlRoom.Width, 172)
                Pen1.Dispose()
            End If
        End If
    End Sub

#Region "Hutch Shelf"
    ''' <summary>
    ''' Starts a hutch shelf drag only when at least one stanchion kit exists, the left button is
    ''' used and catalog mode is off. Both palette pictures share this handler; the picture's Tag
    ''' picks the material.
    ''' </summary>
    Private Sub Hutch_Shelf_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
                                    Hutch_Shelf_L.MouseDown, _
                                    Hutch_Shelf_W.MouseDown

        If stanchionKitCount > 0 Then
            If e.Button = MouseButtons.Left And Not RunCatalog Then
                CType(sender, Control).Cursor = cCursors.DragDown
                ' A returned index of 100 is treated as no free shelf left, which leads to the
                ' message below.
                currentHutchShelfIndex = AvailableHutchShelf()
                HideResizeHandle()

                If currentHutchShelfIndex <> 100 Then
                    ' The negated grab point is stored so that MouseMove's Offset keeps the same
                    ' point of the shelf under the cursor.
                    m_mouseX = (0 - e.X)
                    m_mouseY = (0 - e.Y)

                    m_Drag = True

                    Dim ct As HutchShelf = cHutchShelf(currentHutchShelfIndex)
                    With ct

                        ' Tag "W" selects wood; any other tag selects laminate.
                        If CType(sender, PictureBox).Tag.ToString = "W" Then
                            .Material = HutchShelf.HutchshelfMaterial.Wood
                        Else
                            .Material = HutchShelf.HutchshelfMaterial.Laminate
                        End If

                        ' Every new shelf starts at 120 by 24 pixels before MouseMove adjusts its
                        ' data.
                        .Height = 24
                        .Width = 120

                        .Visible = True
                        .BringToFront()

                    End With
                Else
                    MsgBox("out of hutch shelf", MsgBoxStyle.Information, mDeclare.sTITLE)

                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' While dragging, this places the shelf under the cursor, finds the base and stanchion kit
    ''' beneath it and re-checks placement. Without a drag, it only sets the hover cursor and help
    ''' text.
    ''' </summary>
    Private Sub Hutch_Shelf_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Hutch_Shelf_W.MouseMove, Hutch_Shelf_L.MouseMove

        If m_Drag Then
            CType(sender, Control).Cursor = cCursors.DragDown
            MPosition = Me.PointToClient(Control.MousePosition)

            ' Adds the grab offset plus a fixed nudge of 2 pixels left and 10 down to the cursor's
            ' client position.
            MPosition.Offset((m_mouseX - 2), (m_mouseY + 10))
            With cHutchShelf(currentHutchShelfIndex)
                ' The lookups use the shelf's Left from the previous move, because Location is
                ' only updated at the end of this block. The room x adds the scroll value and
                ' subtracts the room's left offset.
                .FirstBaseIndex = GetBasecaseindex(.Left + NewScrollValue - DesignRoomLeft, Cursor.Position.Y - Me.Top - DesignRoomTop)
                .StanchionKitIndex = GetStanchionKitindex(.Left + NewScrollValue - DesignRoomLeft, Cursor.Position.Y - Me.Top - DesignRoomTop, True)
                ' A negative kit index means no kit is under the shelf, so HutchWidth keeps its
                ' last value.
                If .StanchionKitIndex >= 0 Then
                    .HutchWidth = cStanchionKit(.StanchionKitIndex).kitWidth
                End If

                ' Indexes are shown one-based, so -1 (none) shows as 0.
                StatusBaseIndex.Text = "On Base Unit " & (.FirstBaseIndex + 1).ToString
                StatusStanchion.Text = "On Stanchion Kit " & (.StanchionKitIndex + 1).ToString

                ' The result is kept in the form-level Ok_Place so MouseUp acts on the last check
                ' made during the drag.
                Ok_Place = CheckIfOkPlaceHutchShelf(currentHutchShelfIndex)

                If Ok_Place = False Then
                    .Placeable = cStorage.PlaceMent.NotOk_Place
                Else
                    ' Only the accepted branch updates the status icon.
                    Status_Text_Icon("", My.Resources.Button_Green)
                    .Placeable = cStorage.PlaceMent.Ok_Place
                End If

                .Location = MPosition
                KeepControlInsideForm(cHutchShelf(currentHutchShelfIndex))
            End With
            ' Skips the hover feedback below while a drag is in progress.
            Exit Sub
        End If

        'with read catalog .....
        If stanchionKitCount > 0 Then
            If RunCatalog Then
                Me.Cursor = Cursors.Default
            Else
                CType(sender, Control).Cursor = cCursors.dragUp
                StatusHelptext.Text = "Click and hold the mouse to drag."
            End If
        Else
            CType(sender, Control).Cursor = cCursors.noDragUp
            StatusHelptext.Text = "Select Stanchion Kit First."
        End If

    End Sub
    ''' <summary>
    ''' Ends a shelf drag. A valid drop is attached to its stanchion kit, read from the catalog when
    ''' the catalog view is on, and selected; an invalid drop clears the shelf. The cursor and icon
    ''' are reset in both cases.
    ''' </summary>
    Private Sub Hutch_Shelf_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Hutch_Shelf_W.MouseUp, Hutch_Shelf_L.MouseUp


        If m_Drag Then
            m_Drag = False
            With cHutchShelf(currentHutchShelfIndex)
                If Ok_Place Then
                    PlaceHutchShelfOnStanchionKit(currentHutchShelfIndex)
                    If boolCatalogView Then
                        CatalogReader(currentHutchShelfIndex, .Partnumber, False, False, False, True, False, False, False, False, False)
                    End If

                    'start working with this hutch shelf
                    SetPicOptionImage(-1, -1, -1, currentHutchShelfIndex, -1, -1, -1)
                Else
                    ClearHutchShelf(currentHutchShelfIndex)
                End If
            End With

            CType(sender, Control).Cursor = cCursors.dragUp

            Status_Text_Icon("", My.Resources.Button_Default)

        End If
    End Sub
#End Region

#Region "StanchionKit"

    ''' <summary>
    ''' Starts a stanchion kit drag from one of the kit pictures. The picture's Tag gives the kit
    ''' letter, and the last character of its Name gives the function option digit. The drag needs
    ''' at least one base and one storage top placed.
    ''' </summary>
    Private Sub StanchionKit_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
                                       picKitG_FunctionOption1.MouseDown, _
                                       picKitG_FunctionOption2.MouseDown, _
                                       picKitG_FunctionOption3.MouseDown, _
                                       picKitH_FunctionOption1.MouseDown, _
                                       picKitH_FunctionOption2.MouseDown, _
                                       picKitH_FunctionOption3.MouseDown, _
                                       picKitM_FunctionOption1.MouseDown, _
                                       picKitN_FunctionOption1.MouseDown, _
                                       picKitP_FunctionOption1.MouseDown, _
                                       picKitP_FunctionOption2.MouseDown, _
                                       picKitP_FunctionOption3.MouseDown, _
                                       picKitQ_FunctionOption1.MouseDown, _
                                       picKitQ_FunctionOption2.MouseDown, _
                                       picKitQ_FunctionOption3.MouseDown


        Dim configNumStr As String
        Dim configNum As Integer

        configNumStr = CType(sender, Control).Tag.ToString
        'Defined Functionoption Inline, Side By Side 1 and Side By Side 2 with 0, 1 and 2
        configNum = CType(CType(sender, Control).Name.Substring(CType(sender, Control).Name.Length - 1, 1), Integer)

        If baseCount > 0 And storageTopCount > 0 Then
            If e.Button = MouseButtons.Left And Not RunCatalog Then

                CType(sender, Control).Cursor = cCursors.DragDown
                currentStanchionIndex = AvailableStanchionKits()

                ' As with hutch shelves, 100 from the pool lookup means no free kit remains.
                If currentStanchionIndex <> 100 Then
                    m_mouseX = (0 - e.X)
                    m_mouseY = (0 - e.Y)

                    m_Drag = True

                    With cStanchionKit(currentStanchionIndex)

                        .Orientation = configNum
                        ' The kit starts from the current width and height settings; MouseMove may
                        ' then change its Width and Span to fit the base beneath it.
                        .kitWidth = newStanchionkitWidth
                        .KitHeight = NewStanchionHeight

                        'Set Configuration of the STANCHION KIT
                        Select Case configNumStr
                            Case "G"
                                .Configuration = cStorage.StanchionKits.G
                            Case "H"
                                .Configuration = cStorage.StanchionKits.H
                            Case "M"
                                .Configuration = cStorage.StanchionKits.M
                            Case "N"
                                .Configuration = cStorage.StanchionKits.N
                            Case "P"
                                .Configuration = cStorage.StanchionKits.P
                            Case "Q"
                                .Configuration = cStorage.StanchionKits.Q
                        End Select

                        ' The accessory setting comes from the combo box text, not from the
                        ' dragged picture; text matching none of the nine cases leaves
                        ' AccessoryFunctionality unchanged.
                        Select Case cboAccessoryFun.Text
                            Case "SNG ACCY RT"
                                .AccessoryFunctionality = StanchionKit.AccessorySlotFunctionality.A
                            Case "SNG ACCY LF"
                                .AccessoryFunctionality = StanchionKit.AccessorySlotFunctionality.B
                            Case "DBL ACCY RT"
                                .AccessoryFunctionality = StanchionKit.AccessorySlotFunctionality.D
                            Case "DBL ACCY LF"
                                .AccessoryFunctionality = StanchionKit.AccessorySlotFunctionality.E
                            Case "SNG ACCY PR"
                                .AccessoryFunctionality = StanchionKit.AccessorySlotFunctionality.C
                            Case "DBL ACCY PR"
                                .AccessoryFunctionality = StanchionKit.AccessorySlotFunctionality.F
                            Case "NO ACCY LF"
                                .AccessoryFunctionality = StanchionKit.AccessorySlotFunctionality.L
                            Case "NO ACCY RT"
                                .AccessoryFunctionality = StanchionKit.AccessorySlotFunctionality.R
                            Case "NO ACCY"
                                .AccessoryFunctionality = StanchionKit.AccessorySlotFunctionality.N
                        End Select

                        ' Brought to front before being shown so it draws above the room's other
                        ' controls.
                        .BringToFront()
                        .Visible = True

                    End With
                Else
                    MsgBox("out of stanchion kits", MsgBoxStyle.Information, mDeclare.sTITLE)

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the help text that the MouseMove hover branch sets.
    ''' </summary>
    Private Sub StanchionKit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                                       picKitG_FunctionOption1.MouseLeave, _
                                       picKitG_FunctionOption2.MouseLeave, _
                                       picKitG_FunctionOption3.MouseLeave, _
                                       picKitH_FunctionOption1.MouseLeave, _
                                       picKitH_FunctionOption2.MouseLeave, _
                                       picKitH_FunctionOption3.MouseLeave, _
                                       picKitM_FunctionOption1.MouseLeave, _
                                       picKitN_FunctionOption1.MouseLeave, _
                                       picKitP_FunctionOption1.MouseLeave, _
                                       picKitP_FunctionOption2.MouseLeave, _
                                       picKitP_FunctionOption3.MouseLeave, _
                                       picKitQ_FunctionOption1.MouseLeave, _
                                       picKitQ_FunctionOption2.MouseLeave, _
                                       picKitQ_FunctionOption3.MouseLeave

        StatusHelptext.Text = ""
    End Sub

    ''' <summary>
    ''' Sizes the dragged kit for kit letters G and M (and P when inline), where n is the last kit
    ''' index found on the base beneath it. On a base that already has kits, it copies kit n's
    ''' kitWidth when that is 210 or less, otherwise the base width when that is 210 or less;
    ''' otherwise it sets the control Width instead.
    ''' </summary>
    Private Sub ResizeKitGMP(ByVal n As Integer)
        Dim tmpWidth As Integer

        With cStanchionKit(currentStanchionIndex)

            tmpWidth = .Width

            If cBase(.FirstBaseIndex).hasStanchionKit Then
                If cStanchionKit(n).kitWidth <= 210 Then
                    .kitWidth = cStanchionKit(n).kitWidth
                Else
                    If cBase(.FirstBaseIndex).BUWidth <= 210 Then
                        .kitWidth = cBase(.FirstBaseIndex).BUWidth
                    Else
                        .Width = newStanchionkitWidth
                    End If
                End If
            Else
                ' On a base with no kit yet, the base width is adopted only when the kit's left
                ' edge lies between the base's Left + 10 and three quarters of its width. For a
                ' base at Left 100 and Width 120 that window is 110 up to 190; outside it,
                ' kitWidth is left as is.
                If cBase(.FirstBaseIndex).BUWidth <= 210 Then
                    If (.Left >= (cBase(.FirstBaseIndex).Left + 10)) And _
                    (.Left < cBase(.FirstBaseIndex).Right - (cBase(.FirstBaseIndex).Width / 4)) Then
                        .kitWidth = cBase(.FirstBaseIndex).BUWidth
                    End If
                Else
                    .Width = newStanchionkitWidth
                End If

            End If

            Application.DoEvents()
            ' These sizes never span more than one base, so Span is forced to 0.
            .Span = 0
        End With

    End Sub

    ''' <summary>
    ''' While dragging, this moves the kit under the cursor, finds the base beneath it, chooses
    ''' Width and Span by kit letter and function option, then runs the placement check for the
    ''' current planning model. Without a drag, it only gives hover feedback.
    ''' </summary>
    Private Sub StanchionKit_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
                                       picKitG_FunctionOption1.MouseMove, _
                                       picKitG_FunctionOption2.MouseMove, _
                                       picKitG_FunctionOption3.MouseMove, _
                                       picKitH_FunctionOption1.MouseMove, _
                                       picKitH_FunctionOption2.MouseMove, _
                                       picKitH_FunctionOption3.MouseMove, _
                                       picKitM_FunctionOption1.MouseMove, _
                                       picKitN_FunctionOption1.MouseMove, _
                                       picKitP_FunctionOption1.MouseMove, _
                                       picKitP_FunctionOption2.MouseMove, _
                                       picKitP_FunctionOption3.MouseMove, _
                                       picKitQ_FunctionOption1.MouseMove, _
                                       picKitQ_FunctionOption2.MouseMove, _
                                       picKitQ_FunctionOption3.MouseMove

        If m_Drag Then

            Dim stanchonKitTotal As Integer
            Dim Temp As Integer
            Dim lastKitIndex As Integer
            With cStanchionKit(currentStanchionIndex)
                CType(sender, Control).Cursor = cCursors.DragDown
                MPosition = Me.PointToClient(Control.MousePosition)

                ' Horizontal grab shift: RulerHeight for narrow kits, plus a quarter of the
                ' control width plus RulerHeight again when kitWidth is 210 or more. For example,
                ' RulerHeight 20 and Width 120 give a shift of 20, or 70 for a wide kit.
                Dim WillSmallerW As Integer = RulerHeight
                Dim ShifteddecimalW As Integer = (.Width / 4) + WillSmallerW

                If .kitWidth >= 210 Then
                    WillSmallerW += ShifteddecimalW
                End If
                MPosition.Offset(m_mouseX - WillSmallerW, (m_mouseY + 10))

                ' Cleared first so a stale result from an earlier move cannot carry over.
                Ok_Place = False 'reset value for placement

                ' The base lookup uses the kit's Left from the previous move and the cursor's
                ' current y, both converted to room coordinates.
                .FirstBaseIndex = GetBasecaseindex(.Left + NewScrollValue - DesignRoomLeft, Cursor.Position.Y - Me.Top - DesignRoomTop)
                If .FirstBaseIndex >= 0 Then
                    StatusBaseIndex.Text = "On Base Unit " & (.FirstBaseIndex + 1).ToString
                    ' if .FirstBaseIndex >= 0 Then I need to check to determine if there is any stanchion kit has already been counted

                    If cBase(.FirstBaseIndex).hasStanchionKit Then
                        ' Entries 0 through the count are scanned, and lastKitIndex keeps the last
                        ' entry greater than 0. When none is greater than 0, it stays 0.
                        stanchonKitTotal = cBase(.FirstBaseIndex).baseStanchionKitsCount

                        For Temp = 0 To stanchonKitTotal
                            If cBase(.FirstBaseIndex).StanchionKitsIndex(Temp) > 0 Then
                                lastKitIndex = cBase(.FirstBaseIndex).StanchionKitsIndex(Temp)
                            End If
                        Next
                        ' The entry at position count, the same one StanchionKitOverLaped treats
                        ' as the newest kit on that base.
                        .firstStanchionkitIndex = cBase(.FirstBaseIndex).StanchionKitsIndex(stanchonKitTotal)
                    Else
                        .firstStanchionkitIndex = -1
                    End If

                    ' Unlike the hutch shelf status, this index is shown unadjusted, so -1 appears
                    ' when the base has no kit.
                    StatusStanchion.Text = "On Stanchion Kit " & (.firstStanchionkitIndex).ToString

                    ' All sizing below runs only when a base lies beneath the kit, so cBase is
                    ' never indexed with -1 here.
                    Select Case .Configuration

                        Case cStorage.StanchionKits.G, cStorage.StanchionKits.M
                            ResizeKitGMP(lastKitIndex)
                        Case cStorage.StanchionKits.P
                            If .Orientation = StanchionKit.FunctionOption.InLine Then
                                ResizeKitGMP(lastKitIndex)
                            Else
                                ' For side-by-side P kits, an existing kit on the base is matched
                                ' exactly. Otherwise a width of 240 or more spans: a width from
                                ' 240 to 359 gets Span 0 if the base is also in that range, else
                                ' 1, and a width equal to BW_72 gets Span 0 on a BW_72 base, else
                                ' 2. For example, a width of 240 on a 180 base gives Span 1.
                                If cBase(.FirstBaseIndex).hasStanchionKit Then
                                    .Width = cStanchionKit(lastKitIndex).Width
                                    .Span = cStanchionKit(lastKitIndex).Span
                                Else
                                    If newStanchionkitWidth >= 240 Then
                                        .Width = newStanchionkitWidth
                                        If newStanchionkitWidth >= 240 And newStanchionkitWidth < 360 Then
                                            If (cBase(.FirstBaseIndex).BUWidth >= 240 And cBase(.FirstBaseIndex).BUWidth < 360) Then
                                                .Span = 0
                                            Else
                                                .Span = 1 'span 1
                                            End If
                                        ElseIf newStanchionkitWidth = cStorage.StorageWidth.BW_72 Then
                                            If cBase(.FirstBaseIndex).BUWidth = cStorage.StorageWidth.BW_72 Then
                                                .Span = 0 'Span 0
                                            Else
                                                .Span = 2
                                            End If
                                        End If
                                    Else
                                        ' A width under 240 fits a single base, so the kit takes
                                        ' the base's width with no span.
                                        .Width = cBase(.FirstBaseIndex).BUWidth
                                        .Span = 0
                                    End If

                                End If
                            End If
                        ' For N, H and Q, an existing kit on the base that is 240 to 360 wide is
                        ' copied. On an empty base that is 240 to 360 wide, the kit takes the base
                        ' width with Span 0. Otherwise a width of 240 or more gets Span 1 below
                        ' 360 or Span 2 at BW_72; a width under 240 leaves Width and Span
                        ' unchanged.
                        Case cStorage.StanchionKits.N, cStorage.StanchionKits.H, cStorage.StanchionKits.Q

                            If cBase(.FirstBaseIndex).hasStanchionKit Then
                                If (cStanchionKit(lastKitIndex).kitWidth >= 240 And cStanchionKit(lastKitIndex).kitWidth <= 360) Then

                                    .Width = cStanchionKit(lastKitIndex).Width
                                    .Span = cStanchionKit(lastKitIndex).Span

                                Else
                                    .Width = newStanchionkitWidth
                                    .Span = 0 ' span 0
                                End If
                            Else
                                If cBase(.FirstBaseIndex).BUWidth >= 240 And cBase(.FirstBaseIndex).BUWidth <= 360 Then
                                    .Width = cBase(.FirstBaseIndex).BUWidth
                                    .Span = 0
                                Else
                                    If newStanchionkitWidth >= 240 Then
                                        .Width = newStanchionkitWidth
                                        If newStanchionkitWidth >= 240 And newStanchionkitWidth < 360 Then
                                            .Span = 1 'span 1

                                        ElseIf newStanchionkitWidth = cStorage.StorageWidth.BW_72 Then
                                            .Span = 2 ' fill in 2 of the tables
                                        End If
                                    End If
                                End If
                            End If
                    End Select

                End If

                ' The in-line planning model uses one checker; every other model uses the second
                ' one.
                If AppPlanningModel = cStorage.PlanningModel.InLine Then
                    Ok_Place = CheckIfOkPlaceStanchionKits()
                Else
                    Ok_Place = CheckIfOkPlaceStanchionKits_2()
                End If

                If Ok_Place = False Then
                    .Placeable = cStorage.PlaceMent.NotOk_Place
                    ' A rejected position drops any span set above, so a span is only kept where
                    ' placement is accepted.
                    .Span = 0
                Else
                    Status_Text_Icon("", My.Resources.Button_Green)

                    .Placeable = cStorage.PlaceMent.Ok_Place
                End If

                'Finally update the location of the stanchion kit
                .Location = MPosition
                ' Runs after the new location is set so the kit is brought back within the form's
                ' bounds.
                KeepControlInsideForm(cStanchionKit(currentStanchionIndex))
            End With
        Else
            ' Hover feedback: dragging needs a base and a storage top; catalog mode shows the
            ' default cursor.
            If baseCount > 0 And storageTopCount > 0 Then
                If RunCatalog Then
                    Me.Cursor = Cursors.Default
                Else
                    CType(sender, Control).Cursor = cCursors.dragUp
                    StatusHelptext.Text = "Drag and Move....."
                End If

            Else
                CType(sender, Control).Cursor = cCursors.noDragUp
                StatusHelptext.Text = "Select Base Unitand Storage Top First."

            End If

        End If

    End Sub


    ''' <summary>
    ''' True when kit index sits on base f and its Top is at or below the newest kit on f, where the
    ''' newest kit's Top is shifted by DesignRoomTop. For example, if that kit's Top is 200 and
    ''' DesignRoomTop is 50, this is true for a Top of 250 or more. A base with a count of 0 or a
    ''' negative entry gives False.
    ''' </summary>
    Private Function StanchionKitOverLaped(ByVal index As Integer, ByVal f As Integer) As Boolean

        Dim g As Integer = cBase(f).baseStanchionKitsCount

        If g > 0 Then
            Dim t As Integer = cBase(f).StanchionKitsIndex(g)
            If t >= 0 Then
                If cStanchionKit(index).FirstBaseIndex = f Then
                    If cStanchionKit(index).Top >= (cStanchionKit(t).Top + DesignRoomTop) Then
                        Return True
                    End If
                End If
            End If
        End If

        Return False

    End Function

    ''' <summary>
    ''' Looks for a kit overlap for the kit being dragged. If its base already has kits, that base
    ''' is tested. Otherwise, on the front side it looks right, testing slot i+2 when both i+1 and
    ''' i+2 are placed, and i+1 when i+2 is unplaced or past slot 9. On the other side it looks left
    ''' with the same rule, using i-1 and i-2. When no tested base has a kit, the result is False.
    ''' </summary>
    Private Function CheckIfStanchionKitOverlap(ByVal index As Integer) As Boolean
        Dim i As Integer = cStanchionKit(index).FirstBaseIndex

        ' A kit not over any base (index -1) never counts as overlapping.
        If i >= 0 Then
            With cStanchionKit(index)

                If cBase(i).hasStanchionKit Then

                    Return StanchionKitOverLaped(index, i)

                Else
                    ' When both neighbours are placed but the farther one has no kit, the nearer
                    ' one is not tested and the result falls through to False.
                    If workingOnSide = cStorage.StorageSide.Front Then
                        If (i + 1 <= 9) Then
                            If cBase(i + 1).Placed Then
                                If (i + 2 <= 9) Then
                                    If cBase(i + 2).Placed Then
                                        If cBase(i + 2).hasStanchionKit Then
                                            Return StanchionKitOverLaped(index, i + 2)

                                        End If
                                    Else
                                        If cBase(i + 1).hasStanchionKit Then

                                            Return StanchionKitOverLaped(index, i + 1)
                                        End If
                                    End If
                                Else
                                    If cBase(i + 1).hasStanchionKit Then
                                        Return StanchionKitOverLaped(index, i + 1)
                                    End If
                                End If
                            End If
                        End If
                    Else
                        ' Slot 0 has nothing to its left, so it is skipped.
                        If i > 0 Then
                            If (i - 1 >= 0) Then
                                If cBase(i - 1).Placed Then
                                    If (i - 2 >= 0) Then
                                        If cBase(i - 2).Placed Then
                                            If cBase(i - 2).hasStanchionKit Then

                                                Return StanchionKitOverLaped(index, i - 2)
                                            End If
                                        Else
                                            If cBase(i - 1).hasStanchionKit Then

                                                Return StanchionKitOverLaped(index, i - 1)
                                            End If
                                        End If
                                    Else
                                        If cBase(i - 1).hasStanchionKit Then
                                            Return StanchionKitOverLaped(index, i - 1)
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If

                End If
            End With
        End If
        Return False
    End Function
#End Region

End Class
