' Validates and handles drag-and-drop of stanchion kits and storage tops onto base units in the
' builder's design room. A storage-top drag runs in three steps. MouseDown reserves a free
' storage-top control and sets m_Drag. Each MouseMove finds the base under the control, snaps its
' width, runs CheckIfOkPlaceBaseTop and clamps the control with KeepControlInsideForm. MouseUp
' places it. The two CheckIfOkPlaceStanchionKits functions return a verdict for the kit at
' currentStanchionIndex, set its Level and sometimes its Span, and show a red status message on
' rejection. StanchionKit_MouseUp reads the shared Ok_Place and FirstBaseIndex to place or clear
' the kit.
Option Strict On

Imports PBComm
Imports C1.Win.C1Command

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks whether the current stanchion kit fits where it is. Neighbouring bases are found by
    ''' following the NextIndex links from FirstBaseIndex rather than by array position. On success
    ''' Level becomes 1 on a bare base or one above the existing stack, and Span may be rewritten.
    ''' Some paths reach End Function without a Return; they yield False, the Boolean default, and
    ''' show no message. Examples are a base with hasStanchionKit set but a count of 0, or Span 1
    ''' with no placed linked neighbour.
    ''' </summary>
    Private Function CheckIfOkPlaceStanchionKits_2() As Boolean
        Dim SKLevelIndex As Integer
        Dim baseNextIndex As Integer
        Dim KitBaseNextIndex As Integer
        ' Starts at -1, so when the first base has no link, the Span 2 test below fails without
        ' ever reading cBase.
        Dim baseNext2Index As Integer = -1
        Dim SKWidth As Integer
        Dim boolOK As Boolean

        With cStanchionKit(currentStanchionIndex)
            ' A negative FirstBaseIndex means no base unit lies under the kit. This is tested
            ' first because every later check indexes cBase with it.
            If .FirstBaseIndex < 0 Then
                Status_Text_Icon("Drag the Stanchion Kit on top of a Base Unit or on top of a Stanchion Kit.", My.Resources.Button_Red)
                Return False
            Else
                ' The rules are tried in a fixed order: kit count, overhead, overlap with another
                ' kit, then storage top. Only the first failing rule's message is shown.
                If cBase(.FirstBaseIndex).baseStanchionKitsCount >= 3 Then
                    Status_Text_Icon("No more than 3 Stanchion Kits on the top. ", My.Resources.Button_Red)
                    Return False
                ElseIf cBase(.FirstBaseIndex).hasOverhead Then
                    Status_Text_Icon("Cannot place on Overhead. ", My.Resources.Button_Red)
                    Return False
                ElseIf CheckIfStanchionKitOverlap(currentStanchionIndex) Then
                    Status_Text_Icon("Cannot place on another stanchion kit. ", My.Resources.Button_Red)
                    Return False
                ElseIf cBase(.FirstBaseIndex).hasStorageTop = False Then
                    Status_Text_Icon("Must have a Storage Top on the Base Unit.", My.Resources.Button_Red)
                    Return False
                Else
                    ' Stacking case. SKLevelIndex is the current kit count, which is 1 or 2 here
                    ' because 3 or more was rejected above. The entry of StanchionKitsIndex at
                    ' that position is taken as the top kit to build on.
                    If cBase(.FirstBaseIndex).hasStanchionKit Then
                        SKLevelIndex = cBase(.FirstBaseIndex).baseStanchionKitsCount
                        If SKLevelIndex > 0 Then
                            KitBaseNextIndex = cBase(.FirstBaseIndex).StanchionKitsIndex(SKLevelIndex)
                            If cStanchionKit(KitBaseNextIndex).hasHutchShelf Then
                                ' A stacked kit may be as wide as the kit below or wider, but
                                ' never narrower.
                                If .Width < cStanchionKit(KitBaseNextIndex).Width Then
                                    Status_Text_Icon("Width of this stanchion kit does not match the Stanchion Kit.", My.Resources.Button_Red)
                                    Return False
                                ' The kit's bottom edge must land within 8 pixels of the lower
                                ' kit's top, measured in design-room coordinates via
                                ' DesignRoomTop. Its sides must lie within 8 pixels of the lower
                                ' kit's sides, shifted by NewScrollValue. Example: lower Top 100,
                                ' DesignRoomTop 50, Height 40 gives Top >= 102 and Bottom <= 158,
                                ' so the bottom edge falls between 142 and 158.
                                ElseIf .Top >= cStanchionKit(KitBaseNextIndex).Top + DesignRoomTop - .Height - 8 And .Bottom <= cStanchionKit(KitBaseNextIndex).Top + DesignRoomTop + 8 And .Left >= cStanchionKit(KitBaseNextIndex).Left - 8 - NewScrollValue And .Right <= cStanchionKit(KitBaseNextIndex).Right + 8 - NewScrollValue Then
                                    ' The "/" operator gives a Double, so a fifth of the kit's
                                    ' pixel height is added to the base's TotalHeight and compared
                                    ' with 58. Example: TotalHeight 40 and Height 100 give 60,
                                    ' which is rejected.
                                    If cBase(.FirstBaseIndex).TotalHeight + .Height / 5 > 58 Then
                                        Status_Text_Icon("Hutch applications not to exceed 58'' in height", My.Resources.Button_Red)
                                        Return False
                                    End If
                                    ' With one kit already on the base the new kit gets Level 2,
                                    ' and with two it gets Level 3.
                                    .Level = SKLevelIndex + 1
                                    Return True
                                Else
                                    Status_Text_Icon("Drag the Stanchion Kit on top of the Stanchion Kit.", My.Resources.Button_Red)
                                    Return False
                                End If
                            Else
                                Status_Text_Icon("Must have a Hutch Shelf on the Stanchion Kit.", My.Resources.Button_Red)
                                Return False
                            End If
                        End If
                    Else
                        ' First kit on this base. The required width depends on Span: Span 1
                        ' covers this base plus the next linked base, Span 2 covers up to three
                        ' bases, and any other Span covers a single base.
                        baseNextIndex = cBase(.FirstBaseIndex).NextIndex
                        If .Span = 1 Then
                            ' AndAlso stops a negative link from reaching cBase. The neighbour
                            ' counts only when its index is at most 9 and it is marked Placed.
                            If baseNextIndex >= 0 AndAlso (baseNextIndex <= 9 And cBase(baseNextIndex).Placed = True) Then
                                ' Example: linked bases 24 and 36 wide need a kit exactly 60 wide.
                                SKWidth = cBase(.FirstBaseIndex).Width + cBase(baseNextIndex).Width
                                If .Width <> SKWidth Then
                                    Status_Text_Icon("Width of this stanchion kit does not match base unit.", My.Resources.Button_Red)
                                    ' Level is cleared on every rejection in this branch, so a kit
                                    ' that fails carries no stack level.
                                    .Level = 0
                                    Return False
                                ' The vertical window also subtracts StorageTopHeight because the
                                ' kit sits above the storage top. Example: base Top 200,
                                ' DesignRoomTop 50, Height 40, StorageTopHeight 10 gives Top >=
                                ' 192 and Bottom <= 258.
                                ElseIf .Top >= cBase(.FirstBaseIndex).Top + DesignRoomTop - .Height - StorageTopHeight - 8 And .Bottom <= cBase(.FirstBaseIndex).Top + DesignRoomTop + 8 Then
                                    .Level = 1
                                    Return True
                                Else
                                    .Level = 0
                                    Status_Text_Icon("Drag the Stanchion Kit on top of a Base Unit or on top of a Stanchion Kit.", My.Resources.Button_Red)
                                    Return False
                                End If
                            End If
                        ' Span 2 first tries three linked bases, then two; a two-base match
                        ' changes Span to 1. Example: bases 24, 36 and 30 accept width 90 as Span
                        ' 2 and width 60 as Span 1, and reject any other width.
                        ElseIf .Span = 2 Then
                            boolOK = False
                            ' Follows two links, from FirstBaseIndex to its NextIndex and then to
                            ' that base's NextIndex.
                            If baseNextIndex >= 0 Then
                                baseNext2Index = cBase(baseNextIndex).NextIndex
                            End If
                            If baseNext2Index >= 0 AndAlso (baseNext2Index <= 9 And cBase(baseNext2Index).Placed = True) Then
                                If .Width = cBase(.FirstBaseIndex).Width + cBase(baseNextIndex).Width + cBase(baseNext2Index).Width Then
                                    SKWidth = cBase(.FirstBaseIndex).Width + cBase(baseNextIndex).Width + cBase(baseNext2Index).Width
                                    .Span = 2
                                    boolOK = True
                                ElseIf .Width = cBase(.FirstBaseIndex).Width + cBase(baseNextIndex).Width Then
                                    SKWidth = cBase(.FirstBaseIndex).Width + cBase(baseNextIndex).Width
                                    .Span = 1
                                    boolOK = True
                                Else
                                    Status_Text_Icon("Width of this stanchion kit does not match base unit.", My.Resources.Button_Red)
                                    .Level = 0
                                    Return False
                                End If
                                ' Both width matches share the same vertical test that a Span 1
                                ' kit uses.
                                If boolOK = True Then
                                    If .Top >= cBase(.FirstBaseIndex).Top + DesignRoomTop - .Height - StorageTopHeight - 8 And .Bottom <= cBase(.FirstBaseIndex).Top + DesignRoomTop + 8 Then
                                        .Level = 1
                                        Return True
                                    Else
                                        .Level = 0
                                        Status_Text_Icon("Drag the Stanchion Kit on top of a Base Unit or on top of a Stanchion Kit.", My.Resources.Button_Red)
                                        Return False
                                    End If
                                End If
                            End If
                        Else
                            ' Any other Span is compared with the single base's BUWidth. CInt
                            ' rounds both values first, so fractional widths that round alike
                            ' still match. This branch writes StatusHelptext.Text directly, so the
                            ' status icon is left unchanged.
                            If CInt(.Width) <> CInt(cBase(.FirstBaseIndex).BUWidth) Then
                                StatusHelptext.Text = "Width of this stanchion kit does not match base unit."
                                .Level = 0
                                Return False
                            ElseIf .Top >= cBase(.FirstBaseIndex).Top + DesignRoomTop - .Height - StorageTopHeight - 8 And .Bottom <= cBase(.FirstBaseIndex).Top + DesignRoomTop + 8 Then
                                .Level = 1
                                Return True
                            Else
                                .Level = 0
                                StatusHelptext.Text = "Drag the Stanchion Kit on top of a Base Unit or on top of a Stanchion Kit."
                                Return False
                            End If
                        End If
                    End If
                End If
            End If
        End With
    End Function


    ''' <summary>
    ''' Makes the same checks as CheckIfOkPlaceStanchionKits_2, but neighbours are taken by array
    ''' position. The direction depends on workingOnSide: the front view looks at higher indices and
    ''' the rear view at lower ones. Level and Span are set, and messages are shown, in the same way
    ''' as in that function.
    ''' </summary>
    Private Function CheckIfOkPlaceStanchionKits() As Boolean
        Dim SKLevelIndex As Integer
        Dim KitBaseNextIndex As Integer
        Dim SKWidth As Integer
        Dim boolOK As Boolean

        With cStanchionKit(currentStanchionIndex)
            If .FirstBaseIndex < 0 Then
                Status_Text_Icon("Drag the Stanchion Kit on top of a Base Unit or on top of a Stanchion Kit.", My.Resources.Button_Red)
                Return False
            Else
                If cBase(.FirstBaseIndex).baseStanchionKitsCount >= 3 Then
                    Status_Text_Icon("No more than 3 Stanchion Kits on the top. ", My.Resources.Button_Red)
                    Return False
                ElseIf cBase(.FirstBaseIndex).hasOverhead Then
                    Status_Text_Icon("Cannot place on Overhead. ", My.Resources.Button_Red)
                    Return False
                ElseIf CheckIfStanchionKitOverlap(currentStanchionIndex) Then
                    Status_Text_Icon("Cannot place on another stanchion kit. ", My.Resources.Button_Red)
                    Return False
                ElseIf cBase(.FirstBaseIndex).hasStorageTop = False Then
                    Status_Text_Icon("Must have a Storage Top on the Base Unit.", My.Resources.Button_Red)
                    Return False
                Else
                    If cBase(.FirstBaseIndex).hasStanchionKit Then
                        SKLevelIndex = cBase(.FirstBaseIndex).baseStanchionKitsCount
                        If SKLevelIndex > 0 Then
                            KitBaseNextIndex = cBase(.FirstBaseIndex).StanchionKitsIndex(SKLevelIndex)
                            If cStanchionKit(KitBaseNextIndex).hasHutchShelf Then
                                If .Width < cStanchionKit(KitBaseNextIndex).Width Then
                                    Status_Text_Icon("Width of this stanchion kit does not match the Stanchion Kit.", My.Resources.Button_Red)
                                    Return False
                                ElseIf .Top >= cStanchionKit(KitBaseNextIndex).Top + DesignRoomTop - .Height - 8 And .Bottom <= cStanchionKit(KitBaseNextIndex).Top + DesignRoomTop + 8 And .Left >= cStanchionKit(KitBaseNextIndex).Left - 8 - NewScrollValue And .Right <= cStanchionKit(KitBaseNextIndex).Right + 8 - NewScrollValue Then
                                    If cBase(.FirstBaseIndex).TotalHeight + .Height / 5 > 58 Then
                                        Status_Text_Icon("Hutch applications not to exceed 58'' in height", My.Resources.Button_Red)
                                        Return False
                                    End If
                                    .Level = SKLevelIndex + 1
                                    Return True
                                Else
                                    Status_Text_Icon("Drag the Stanchion Kit on top of the Stanchion Kit.", My.Resources.Button_Red)
                                    Return False
                                End If
                            Else
                                Status_Text_Icon("Must have a Hutch Shelf on the Stanchion Kit.", My.Resources.Button_Red)
                                Return False
                            End If
                        End If
                    ElseIf workingOnSide = cStorage.StorageSide.Front Then ' Front View
                        If .Span = 1 Then
                            If .FirstBaseIndex + 1 <= 9 And cBase(.FirstBaseIndex + 1).Placed = True Then
                                ' Example: bases 0 and 1, 30 and 30 wide, need a kit exactly 60
                                ' wide; 48 or 72 is rejected.
                                SKWidth = cBase(.FirstBaseIndex).Width + cBase(.FirstBaseIndex + 1).Width '2018 May
                                If .Width <> SKWidth Then
                                    Status_Text_Icon("Width of this stanchion kit does not match base unit.", My.Resources.Button_Red)
                                    .Level = 0
                                    Return False
                                ElseIf .Top >= cBase(.FirstBaseIndex).Top + DesignRoomTop - .Height - StorageTopHeight - 8 And .Bottom <= cBase(.FirstBaseIndex).Top + DesignRoomTop + 8 Then
                                    .Level = 1
                                    Return True
                                Else
                                    .Level = 0
                                    Status_Text_Icon("Drag the Stanchion Kit on top of a Base Unit or on top of a Stanchion Kit.", My.Resources.Button_Red)
                                    Return False
                                End If
                            End If
                        ElseIf .Span = 2 Then
                            boolOK = False
                            ' Three bases are tried before two, so when both sums could match, the
                            ' wider reading wins and Span stays 2.
                            If .FirstBaseIndex + 2 <= 9 And cBase(.FirstBaseIndex + 2).Placed = True Then
                                If .Width = cBase(.FirstBaseIndex).Width + cBase(.FirstBaseIndex + 1).Width + cBase(.FirstBaseIndex + 2).Width Then '2018 May
                                    SKWidth = cBase(.FirstBaseIndex).Width + cBase(.FirstBaseIndex + 1).Width + cBase(.FirstBaseIndex + 2).Width '2018 May
                                    .Span = 2
                                    boolOK = True
                                ElseIf .Width = cBase(.FirstBaseIndex).Width + cBase(.FirstBaseIndex + 1).Width Then '2018 May
                                    SKWidth = cBase(.FirstBaseIndex).Width + cBase(.FirstBaseIndex + 1).Width  '2018 May
                                    .Span = 1
                                    boolOK = True
                                Else
                                    Status_Text_Icon("Width of this stanchion kit does not match base unit.", My.Resources.Button_Red)
                                    .Level = 0
                                    Return False
                                End If
                                If boolOK = True Then
                                    If .Top >= cBase(.FirstBaseIndex).Top + DesignRoomTop - .Height - StorageTopHeight - 8 And .Bottom <= cBase(.FirstBaseIndex).Top + DesignRoomTop + 8 Then
                                        .Level = 1
                                        Return True
                                    Else
                                        .Level = 0
                                        Status_Text_Icon("Drag the Stanchion Kit on top of a Base Unit or on top of a Stanchion Kit.", My.Resources.Button_Red)
                                        Return False
                                    End If
                                End If
                            End If
                        Else  'Add fullLength
                            ' Any Span other than 1 or 2 must match this one base's rounded
                            ' BUWidth.
                            If CInt(.Width) <> CInt(cBase(.FirstBaseIndex).BUWidth) Then
                                StatusHelptext.Text = "Width of this stanchion kit does not match base unit."
                                .Level = 0
                                Return False
                            ElseIf .Top >= cBase(.FirstBaseIndex).Top + DesignRoomTop - .Height - StorageTopHeight - 8 And .Bottom <= cBase(.FirstBaseIndex).Top + DesignRoomTop + 8 Then
                                .Level = 1
                                Return True
                            Else
                                .Level = 0
                                StatusHelptext.Text = "Drag the Stanchion Kit on top of a Base Unit or on top of a Stanchion Kit."
                                Return False
                            End If
                        End If
                    Else ' Rear View
                        If .Span = 1 Then
                            If .FirstBaseIndex - 1 >= 0 Then
                                ' Example: with FirstBaseIndex 3, bases 3 and 2 are summed.
                                SKWidth = cBase(.FirstBaseIndex).Width + cBase(.FirstBaseIndex - 1).Width '2018 May
                                If .Width <> SKWidth Then
                                    Status_Text_Icon("Width of this stanchion kit does not match base unit.", My.Resources.Button_Red)
                                    .Level = 0
                                    Return False
                                ElseIf .Top >= cBase(.FirstBaseIndex).Top + DesignRoomTop - .Height - StorageTopHeight - 8 And .Bottom <= cBase(.FirstBaseIndex).Top + DesignRoomTop + 8 Then
                                    .Level = 1
                                    Return True
                                Else
                                    .Level = 0
                                    Status_Text_Icon("Drag the Stanchion Kit on top of a Base Unit or on top of a Stanchion Kit.", My.Resources.Button_Red)
                                    Return False
                                End If
                            End If
                        ElseIf .Span = 2 Then
                            boolOK = False
                            ' Span 2 in the rear view needs FirstBaseIndex of at least 2.
                            If .FirstBaseIndex - 2 >= 0 Then
                                ' When the three-base sum matches, Span is left as it was (2);
                                ' only a two-base match sets it to 1.
                                If .Width = cBase(.FirstBaseIndex).Width + cBase(.FirstBaseIndex - 1).Width + cBase(.FirstBaseIndex - 2).Width Then '2018 May
                                    SKWidth = cBase(.FirstBaseIndex).Width + cBase(.FirstBaseIndex - 1).Width + cBase(.FirstBaseIndex - 2).Width  '2018 May
                                    boolOK = True
                                ElseIf .Width = cBase(.FirstBaseIndex).Width + cBase(.FirstBaseIndex - 1).Width Then '2018 May
                                    SKWidth = cBase(.FirstBaseIndex).Width + cBase(.FirstBaseIndex - 1).Width  '2018 May
                                    .Span = 1
                                    boolOK = True
                                Else
                                    Status_Text_Icon("Width of this stanchion kit does not match base unit.", My.Resources.Button_Red)
                                    .Level = 0
                                    Return False
                                End If
                                If boolOK = True Then
                                    If .Top >= cBase(.FirstBaseIndex).Top + DesignRoomTop - .Height - StorageTopHeight - 8 And .Bottom <= cBase(.FirstBaseIndex).Top + DesignRoomTop + 8 Then
                                        .Level = 1
                                        Return True
                                    Else
                                        .Level = 0
                                        Status_Text_Icon("Drag the Stanchion Kit on top of a Base Unit or on top of a Stanchion Kit.", My.Resources.Button_Red)
                                        Return False
                                    End If
                                End If
                            End If
                        Else  'Add fullLength
                            ' As in the front view, other spans fit one base by rounded width.
                            If CInt(.Width) <> CInt(cBase(.FirstBaseIndex).BUWidth) Then
                                StatusHelptext.Text = "Width of this stanchion kit does not match base unit."
                                .Level = 0
                                Return False
                            ElseIf .Top >= cBase(.FirstBaseIndex).Top + DesignRoomTop - .Height - StorageTopHeight - 8 And .Bottom <= cBase(.FirstBaseIndex).Top + DesignRoomTop + 8 Then
                                .Level = 1
                                Return True
                            Else
                                .Level = 0
                                StatusHelptext.Text = "Drag the Stanchion Kit on top of a Base Unit or on top of a Stanchion Kit."
                                Return False
                            End If
                        End If
                    End If
                End If
            End If
        End With
    End Function


    ''' <summary>
    ''' Clamps a dragged Storage control inside the area bounded by pnlContainer's left and top
    ''' edges, StatusBar's top and C1CommandDock1's right edge. Each test fires when either the
    ''' mouse point mDeclare.MPosition or the control's own position crosses an edge. The edges are
    ''' checked in order: left (deciding the top or bottom corner), top (deciding the right corner),
    ''' bottom (deciding the right corner), then right. The first match moves the control and exits.
    ''' </summary>
    Private Sub KeepControlInsideForm(ByVal sender As Storage)
        Dim BusinessUnit As Storage = sender
        With BusinessUnit
            ' Example: a control at Left -5 is moved to pnlContainer.Left, and its Y comes from
            ' the mouse unless the top or bottom edge is also crossed.
            If mDeclare.MPosition.X < pnlContainer.Left Or .Left < pnlContainer.Left Then
                If mDeclare.MPosition.Y < pnlContainer.Top Or .Top < pnlContainer.Top Then
                    .MoveTo(pnlContainer.Left, pnlContainer.Top)
                ElseIf mDeclare.MPosition.Y > StatusBar.Top - BusinessUnit.Height Or .Top > StatusBar.Top - BusinessUnit.Height Then
                    .MoveTo(pnlContainer.Left, StatusBar.Top - BusinessUnit.Height)
                Else
                    .MoveTo(pnlContainer.Left, mDeclare.MPosition.Y)
                End If
                Exit Sub
            End If

            If mDeclare.MPosition.Y < pnlContainer.Top Or .Top < pnlContainer.Top Then
                If mDeclare.MPosition.X < pnlContainer.Left Or .Left < pnlContainer.Left Then
                    .MoveTo(pnlContainer.Left, pnlContainer.Top)
                ElseIf mDeclare.MPosition.X > C1CommandDock1.Right - .Width Or .Left > C1CommandDock1.Right - .Width Then
                    .MoveTo(C1CommandDock1.Right - .Width, pnlContainer.Top)
                Else
                    .MoveTo(mDeclare.MPosition.X, pnlContainer.Top)
                End If
                Exit Sub
            End If

            ' The left and top edges have already been handled, so only the bottom-right corner
            ' still needs checking here.
            If mDeclare.MPosition.Y > StatusBar.Top - BusinessUnit.Height Or .Top > StatusBar.Top - BusinessUnit.Height Then
                If mDeclare.MPosition.X > C1CommandDock1.Right - .Width Or .Left > C1CommandDock1.Right - .Width Then
                    .MoveTo(C1CommandDock1.Right - .Width, StatusBar.Top - BusinessUnit.Height)
                Else
                    .MoveTo(mDeclare.MPosition.X, StatusBar.Top - BusinessUnit.Height)
                End If
                Exit Sub
            End If

            ' The right edge alone. The Y comes from the mouse point, not from the control.
            If mDeclare.MPosition.X > C1CommandDock1.Right - .Width Or .Left > C1CommandDock1.Right - .Width Then
                .MoveTo(C1CommandDock1.Right - .Width, mDeclare.MPosition.Y)
                Exit Sub
            End If
        End With
    End Sub

    ''' <summary>
    ''' Ends a stanchion-kit drag on any kit picker. m_Drag is cleared first, so a second MouseUp
    ''' does nothing. Ok_Place, from the placement check, decides whether the kit is placed or
    ''' cleared. The status text and icon are then reset.
    ''' </summary>
    Private Sub StanchionKit_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picKitP_FunctionOption1.MouseUp, picKitP_FunctionOption2.MouseUp, picKitP_FunctionOption3.MouseUp, picKitQ_FunctionOption1.MouseUp, picKitQ_FunctionOption2.MouseUp, picKitQ_FunctionOption3.MouseUp, picKitN_FunctionOption1.MouseUp, picKitM_FunctionOption1.MouseUp, picKitG_FunctionOption3.MouseUp, picKitG_FunctionOption2.MouseUp, picKitG_FunctionOption1.MouseUp, picKitH_FunctionOption3.MouseUp, picKitH_FunctionOption2.MouseUp, picKitH_FunctionOption1.MouseUp
        If m_Drag = True Then
            m_Drag = False

            With cStanchionKit(currentStanchionIndex)
                ' FirstBaseIndex is tested as well as Ok_Place, so a kit with no base under it is
                ' cleared even if Ok_Place is True.
                If Ok_Place And .FirstBaseIndex >= 0 Then
                    PlaceStanchionKits(currentStanchionIndex)
                    If boolCatalogView = True Then
                        ' The catalog is read for the placed kit's part number only in catalog
                        ' view.
                        CatalogReader(currentStanchionIndex, .Partnumber, False, False, True, False, False, False, False, False, False)
                    End If
                    SetPicOptionImage(-1, -1, currentStanchionIndex, -1, -1, -1, -1)
                Else
                    ClearStanchionKits(currentStanchionIndex)
                End If
            End With
            ' The cursor returns to the drag-up cursor whether the kit was placed or cleared.
            DirectCast(sender, Control).Cursor = cCursors.dragUp

            StatusHelptext.Text = ""
            StatusHelptext.Image = My.Resources.Button_Default
        End If
    End Sub

    ''' <summary>
    ''' Starts a storage-top drag. It needs at least one base, the left button, and RunCatalog
    ''' False. AvailableBaseTop supplies a free control index, and -1 means none is left, which
    ''' brings up a message box. The control starts 120 by 30 and is brought to front so it draws
    ''' above the design.
    ''' </summary>
    Private Sub picStorageTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles StorageTop_LJS.MouseDown, StorageTop_LJG.MouseDown, StorageTop_LKS.MouseDown, StorageTop_LKG.MouseDown, StorageTop_WJS.MouseDown, StorageTop_WJG.MouseDown, StorageTop_WKS.MouseDown, StorageTop_WKG.MouseDown
        If baseCount > 0 Then
            If e.Button = System.Windows.Forms.MouseButtons.Left And RunCatalog = False Then
                DirectCast(sender, Control).Cursor = cCursors.DragDown

                ' currentBaseTopIndex is shared with MouseMove and MouseUp, which work on this
                ' same control.
                currentBaseTopIndex = AvailableBaseTop()
                If currentBaseTopIndex <> -1 Then
                    ' Hides the resize handle before the drag begins.
                    HideResizeHandle()

                    ' The click point is stored negated. MouseMove adds it to the cursor so the
                    ' grab point stays under the cursor, with a further -10/+10 shift. Example: a
                    ' click at (15, 5) with the cursor later at (300, 200) puts the control at
                    ' (275, 205).
                    m_mouseX = -e.X
                    m_mouseY = -e.Y
                    m_Drag = True

                    With cStorageTop(currentBaseTopIndex)
                        .Height = 30
                        .Width = 120
                        .Visible = True
                        .BringToFront()
                    End With
                Else
                    MsgBox("out of storage top", MsgBoxStyle.Information, sTITLE)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' While dragging, this follows the cursor and re-checks placement on every move. When not
    ''' dragging it only sets the hover cursor and a hint.
    ''' </summary>
    Private Sub picStorageTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles StorageTop_LJS.MouseMove, StorageTop_LJG.MouseMove, StorageTop_LKS.MouseMove, StorageTop_LKG.MouseMove, StorageTop_WJS.MouseMove, StorageTop_WJG.MouseMove, StorageTop_WKS.MouseMove, StorageTop_WKG.MouseMove
        If m_Drag = True Then
            DirectCast(sender, Control).Cursor = cCursors.DragDown

            ' The mouse's screen position is converted to form client coordinates before the grab
            ' offsets are applied.
            MPosition = Me.PointToClient(Control.MousePosition)
            MPosition.Offset(m_mouseX - 10, m_mouseY + 10)

            With cStorageTop(currentBaseTopIndex)
                ' Both coordinates are turned into design-room terms before the base lookup. X is
                ' the control's left edge plus the horizontal scroll, minus DesignRoomLeft. Y is
                ' the screen cursor Y minus the form's Top and DesignRoomTop.
                .FirstBaseIndex = Me.Getbasecaseindex(.Left + NewScrollValue - DesignRoomLeft, System.Windows.Forms.Cursor.Position.Y - Me.Top - DesignRoomTop)
                If .FirstBaseIndex >= 0 Then
                    ' Over a base, the width snaps to the base's rounded BUWidth. Off any base,
                    ' the previous width is kept, which is 120 at first.
                    .Width = CInt(cBase(.FirstBaseIndex).BUWidth)
                    StatusBaseIndex.Text = "On Base Unit " & (.FirstBaseIndex + 1).ToString
                End If
                ' The verdict is kept in the shared Ok_Place and mirrored in both the status icon
                ' and the control's Placeable state.
                Ok_Place = CheckIfOkPlaceBaseTop(currentBaseTopIndex)
                If Ok_Place = False Then
                    StatusHelptext.Image = My.Resources.Button_Red
                    .Placeable = cStorage.PlaceMent.NotOk_Place
                Else
                    StatusHelptext.Image = My.Resources.Button_Green
                    .Placeable = cStorage.PlaceMent.Ok_Place
                End If
                ' Location changes only after the lookup and check, so both used the control's
                ' position from the previous move event.
                .Location = MPosition
                ' Clamping runs last, so it may override the position just set.
                KeepControlInsideForm(cStorageTop(currentBaseTopIndex))
            End With
            ' Clears the text but keeps the red or green icon showing the verdict.
            StatusHelptext.Text = ""
        Else ' (is not draging and mouse move out of handler)
            ' Hover feedback: with no base units the cursor shows that dragging is unavailable,
            ' and catalog mode uses the default cursor.
            If baseCount > 0 Then
                If RunCatalog = True Then
                    Cursor = Cursors.Default
                Else
                    DirectCast(sender, Control).Cursor = cCursors.dragUp
                    StatusHelptext.Text = "Click and hold the mouse to drag."
                End If
            Else
                DirectCast(sender, Control).Cursor = cCursors.noDragUp
                StatusHelptext.Text = "Select base unit first."
            End If
        End If
    End Sub

    Private Sub picStorageTop_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles StorageTop_LJS.MouseUp, StorageTop_LJG.MouseUp, StorageTop_LKS.MouseUp, StorageTop_LKG.MouseUp, StorageTop_WJS.MouseUp, StorageTop_WJG.MouseUp, StorageTop_WKS.MouseUp, StorageTop_WKG.MouseUp
        ' Each handled control's Tag holds the part number passed to PlaceStorageTopOnBase. It is
        ' read on every MouseUp, even when no drag is in progress.
        Dim partNumber As String = DirectCast(sender, Control).Tag.ToString

        ' The storage top is placed only while a drag from MouseDown is active.
        If m_Drag Then
            PlaceStorageTopOnBase(currentBaseTopIndex, partNumber)

            DirectCast(sender, Control).Cursor = cCursors.dragUp
        End If
    End Sub

    ''' <summary>
    ''' Clears the hint set by MouseMove when the cursor leaves any storage-top picker.
    ''' </summary>
    Private Sub picStorageTop_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles StorageTop_LJS.MouseLeave, StorageTop_LJG.MouseLeave, StorageTop_LKS.MouseLeave, StorageTop_LKG.MouseLeave, StorageTop_WJS.MouseLeave, StorageTop_WJG.MouseLeave, StorageTop_WKS.MouseLeave, StorageTop_WKG.MouseLeave
        StatusHelptext.Text = ""
    End Sub

End Class
