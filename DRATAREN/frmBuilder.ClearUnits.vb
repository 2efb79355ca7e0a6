' Resets placed storage pieces on the builder form (base units, hutch shelves, overheads and
' stanchion kits) back to an unplaced, hidden state, and decides whether the horizontal resize
' handle may be shown on a selected control. Each Clear routine unlinks its piece from the pieces
' that point to it. It subtracts the piece from the form-wide counters and height or width totals,
' hides the labels and option pictures that share its index, and parks the control at (800, 200).
' The ClearAll loops walk the fixed-size arrays and call the single-item routine only for placed
' entries. Base clearing also repositions the remaining bases and their attachments, and it must
' read the link indices before it resets them. ShowResizeHandles always hides the handle first,
' then re-parents it to the chosen control only when the rules for that piece kind allow it.
Imports DRATAREN.cStorage
Imports System.Math
Imports PBComm.PBConstants

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form


    Private Sub ClearBaseUnit(ByVal I As Integer)
        Dim X As BaseUnit = cBase(I)
        Dim Y As Integer

        Dim J As Integer

        With X
            If cBase(I).Placed Then
                .hasOverhead = False
                .OverheadIndex = -1
                .BaseUnitConfigurationType = BaseUnitConfiguration.None
                .LockOption = LockOptions.None
                .FrontOption = MaterialOption.Steel
                .PullOption = PullOtions.Radius
                .LegOption = LegOptons.Straight
                .FinishedBack = MaterialOption.Steel
                .FinishedBackPartNumber = ""
                .FacingFront = True
                .IsLastCase = False
                .Placed = False
                .hasStorageTop = False
                .StorageTopIndex = -1
                .MouseOnCase = False
                .SelectCase = False
                .hasStanchionKit = False
                .baseStanchionKitsCount = 0
                ' All four index slots 0 through 3 are reset. The counted loops elsewhere read
                ' slots 1 through baseStanchionKitsCount, so a base holding two kits uses slots 1
                ' and 2.
                For J = 0 To 3
                    .StanchionKitsIndex(J) = -1
                Next
                .BeforeShort = False
                .BeforeTall = False
                .SetAtBack = False
                ' The base count is lowered here, before the neighbour and position bookkeeping
                ' below. The check on baseCount at the end of the back-to-back branch therefore
                ' sees the count without this base.
                baseCount -= 1
                ' The opposite base faces this one across the back-to-back layout. Only its back
                ' link is cut here; this base's own OppositeIndex is cleared further down, after
                ' the side-two branch has read it. Once the opposite base has no partner, its
                ' kits, hutch shelves, overhead and storage top lose their SetAtBack flag.
                If .OppositeIndex >= 0 Then
                    cBase(.OppositeIndex).OppositeIndex = -1
                    If cBase(.OppositeIndex).hasStanchionKit Then
                        Y = cBase(.OppositeIndex).baseStanchionKitsCount
                        ' The kits are read from slots 1 through the count. Example: with a count
                        ' of 2, kits in slots 1 and 2 are updated, along with any hutch shelf
                        ' hanging on either kit.
                        For J = 1 To Y
                            cStanchionKit(cBase(.OppositeIndex).StanchionKitsIndex(J)).SetAtBack = False
                            If cStanchionKit(cBase(.OppositeIndex).StanchionKitsIndex(J)).hasHutchShelf Then
                                cHutchShelf(cStanchionKit(cBase(.OppositeIndex).StanchionKitsIndex(J)).HutchShelfIndex).SetAtBack = False
                            End If
                        Next J
                    End If
                    If cBase(.OppositeIndex).hasOverhead Then
                        cOverhead(cBase(.OppositeIndex).OverheadIndex).SetAtBack = False
                    End If
                    If cBase(.OppositeIndex).hasStorageTop Then
                        cStorageTop(cBase(.OppositeIndex).StorageTopIndex).SetAtBack = False
                    End If
                End If
                Dim JN As Integer
                ' In the back-to-back model, each side keeps its own base count, right-edge
                ' tracker and last-index pointer. These must be updated from StorageLocation,
                ' NextIndex and PreviousIndex before those fields are reset later in this method.
                If AppPlanningModel = PlanningModel.BackToBack Then
                    If .StorageLocation = StorageLocations.SideOne Then
                        sideOnebaseCount -= 1
                        ' Side one grows to the right, so its right edge steps back by this base's
                        ' width. Example: an edge at 300 with a width of 300 reaches 0, which
                        ' falls back to WHITE_SPACE.
                        LastCaseRightSideOne -= .Width
                        If LastCaseRightSideOne <= 0 Then
                            LastCaseRightSideOne = WHITE_SPACE
                        End If
                        ' The previous base on side one becomes the last one on that side.
                        StorageSideOneLastIndex = .PreviousIndex
                    ElseIf .StorageLocation = StorageLocations.SideTwo Then
                        sideTwobaseCount -= 1
                        ' Side two is chained the other way: its last index follows NextIndex. Its
                        ' right edge is rebuilt from the next base, as that base's Left minus this
                        ' width (Left 500 and width 120 give 380). With no next base, the edge is
                        ' the opposite base's Left.
                        If .NextIndex >= 0 Then
                            LastCaseRightSideTwo = cBase(.NextIndex).Left - .Width
                        Else
                            LastCaseRightSideTwo = cBase(.OppositeIndex).Left
                        End If
                        StorageSideTwoLastIndex = .NextIndex
                    End If
                    ' Both neighbours drop their links to this base, so neither chain points at a
                    ' cleared slot.
                    If .NextIndex >= 0 Then cBase(.NextIndex).PreviousIndex = -1
                    If .PreviousIndex >= 0 Then cBase(.PreviousIndex).NextIndex = -1
                    If boolShowTopView Then ShowTopView()
                    ' With no bases left, both filler panels are hidden; the second simply copies
                    ' the first's visibility.
                    If baseCount <= 0 Then
                        cFillerPanel(0).Visible = False
                        cFillerPanel(1).Visible = cFillerPanel(0).Visible
                    End If
                Else
                    ' In the single-sided model, clearing a back-side base closes the gap by
                    ' laying every placed base out again, end to end. The layout starts at
                    ' WHITE_SPACE, walks indices 9 down to 0, and gives each base the Right of the
                    ' base placed before it. This base is already unplaced, so it is skipped.
                    If workingOnSide = StorageSide.Back Then
                        'showing rebasing for ordering back cases
                        LastCaseRight = WHITE_SPACE
                        Dim baseLeft As Integer = LastCaseRight
                        For J = 9 To 0 Step -1
                            If cBase(J).Placed Then
                                cBase(J).Left = baseLeft
                                baseLeft = cBase(J).Right
                            End If
                        Next

                        ' After the bases move, each storage top and stanchion kit is pulled to
                        ' the new Left of its FirstBaseIndex base. A kit's hutch shelf and
                        ' overhead then follow the kit's Left, so stacked pieces stay aligned.
                        For J = 0 To 9

                            If cBase(J).Placed Then

                                If cBase(J).hasStorageTop Then
                                    If cBase(J).StorageTopIndex >= 0 Then
                                        cStorageTop(cBase(J).StorageTopIndex).Left = cBase(cStorageTop(cBase(J).StorageTopIndex).FirstBaseIndex).Left
                                    End If
                                End If

                                If cBase(J).hasStanchionKit Then

                                    Y = cBase(J).baseStanchionKitsCount
                                    If Y > 0 Then
                                        'shifting Stanchion Kit for ordering back cases

                                        For JN = 1 To cBase(J).baseStanchionKitsCount
                                            cStanchionKit(cBase(J).StanchionKitsIndex(JN)).Left = cBase(cStanchionKit(cBase(J).StanchionKitsIndex(JN)).FirstBaseIndex).Left
                                            cStanchionKit(cBase(J).StanchionKitsIndex(JN)).Refresh()
                                            If cStanchionKit(cBase(J).StanchionKitsIndex(JN)).hasHutchShelf Then
                                                'shifting hutchShelf Kit for ordering back cases
                                                cHutchShelf(cStanchionKit(cBase(J).StanchionKitsIndex(JN)).HutchShelfIndex).Left = cStanchionKit(cBase(J).StanchionKitsIndex(JN)).Left
                                                cHutchShelf(cStanchionKit(cBase(J).StanchionKitsIndex(JN)).HutchShelfIndex).Refresh()
                                            End If
                                            If cStanchionKit(cBase(J).StanchionKitsIndex(JN)).hasOverhead Then
                                                'shifting Overhead Kit for ordering back cases
                                                cOverhead(cStanchionKit(cBase(J).StanchionKitsIndex(JN)).overheadIndex).Left = cStanchionKit(cBase(J).StanchionKitsIndex(JN)).Left
                                                cOverhead(cStanchionKit(cBase(J).StanchionKitsIndex(JN)).overheadIndex).Refresh()
                                            End If
                                        Next
                                    End If
                                End If
                            End If
                        Next
                        ' Part-number labels are positioned from the piece locations, so they are
                        ' placed again only after every shift above.
                        SetAlllblPartNumberLocation()
                    Else
                        ' On the front side the other bases are not moved; only the right-edge
                        ' tracker steps back by this width, with the same WHITE_SPACE floor as
                        ' side one.
                        LastCaseRight = LastCaseRight - .Width
                        If LastCaseRight <= 0 Then
                            LastCaseRight = WHITE_SPACE
                        End If
                    End If
                    ' In the single-sided model only the previous neighbour's forward link is cut.
                    If .PreviousIndex >= 0 Then cBase(.PreviousIndex).NextIndex = -1
                End If

                ' Widths are added into the total at one fifth of their value. Example: a base
                ' width of 180 removes 36 from TotalBaseWidth. The same divide-by-five scale is
                ' used for heights in the routines below.
                TotalBaseWidth = TotalBaseWidth - (.Width / 5)
                ' This is reset only now, because the side-two branch above may still index the
                ' opposite base through it.
                .OppositeIndex = -1

                ' The option and ordering data for the front and the back of the case are emptied,
                ' so a base placed again in this slot starts without the selections it had before.
                .ON_Counter = 0
                .ON_Level = Nothing
                .OptionDescriptions = ""
                .Options = ""
                .GTable_Counter = 0
                .sifData = Nothing
                .Complete = False

                .StorageBack_ON_Counter = 0
                .StorageBack_ON_Level = Nothing
                .StorageBack_OptionDescriptions = ""
                .StorageBack_Options = ""
                .StorageBack_GTable_Counter = 0
                .StorageBack_sifData = Nothing
                .StorageBack_Complete = False


                .AccessoryShelf1 = 0
                .AccessoryShelf2 = 0

                .AccessoryShelfPartNumber1 = ""
                .AccessoryShelfPartNumber2 = ""

                .TotalHeight = 0
                .PlanningError = False
                .attachmentType = BaseUnit.AttachmentTypes.N
                .Ganging2Visible = False
                .Ganging1Visible = False
                ' The link and location resets come last, because the back-to-back and
                ' single-sided logic above reads these values.
                .PreviousIndex = -1
                .NextIndex = -1
                .StorageLocation = StorageLocations.SideOne

                .Visible = False

                ' The top-view twin at the same index mirrors this base and is hidden with it.
                With cBaseTopView(I)
                    .Visible = False
                    .Placed = False
                End With

                'clear lable
                lblTotalStorageHeight(I).Visible = False
                lblBasePartNumber(I).Visible = False
                lblBackPartnumber(I).Visible = False
                picOptionBase(I).Visible = False
                picOptionBaseBack(I).Visible = False
                lblAccessoryShelf1Partnumber(I).Visible = False
                lblAccessoryShelf2Partnumber(I).Visible = False
                lblAccessoryShelf1QTY(I).Visible = False
                lblAccessoryShelf2QTY(I).Visible = False
                picOptAccessoryShelf1(I).Visible = False
                picOptAccessoryShelf2(I).Visible = False
            Else
                ' An unplaced slot takes no part in the counts or links, so only its visibility
                ' and configuration are reset.
                cBase(I).Visible = False
                cBase(I).BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.None
            End If

        End With
    End Sub

    ''' <summary>
    ''' Walks the ten base slots from 9 down to 0 and clears only the placed ones. Pieces attached
    ''' to those bases are not cleared by this loop.
    ''' </summary>
    Private Sub ClearAllBaseUnit()
        For I As Integer = 9 To 0 Step -1
            If cBase(I).Placed Then
                ClearBaseUnit(I)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Hutch shelves occupy slots 0 through 30; only placed ones are passed on.
    ''' </summary>
    Private Sub ClearAllHutchShelf()
        For I As Integer = 0 To 30
            If cHutchShelf(I).Placed Then
                ClearHutchShelf(I)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clears one hutch shelf. When the shelf sits on a base, it is detached from its stanchion
    ''' kit, and its height is taken off the base's stack total. Example: a shelf of Height 60
    ''' lowers TotalHeight by 12 and moves the height label down 60, onto the new top of the stack.
    ''' The parking and reset steps after the Placed block run for unplaced shelves too.
    ''' </summary>
    Private Sub ClearHutchShelf(ByVal i As Integer)

        Dim X As HutchShelf = cHutchShelf(i)
        With X

            If .Placed Then
                ' The shelf is moved back onto the form, so the parking position set below is in
                ' form coordinates.
                .Parent = Me
                ' Attachment is judged by FirstBaseIndex, but the kit link is cleared through
                ' StanchionKitIndex, so an attached shelf must also carry a valid kit index.
                If X.FirstBaseIndex >= 0 Then
                    cStanchionKit(.StanchionKitIndex).hasHutchShelf = False
                    cStanchionKit(.StanchionKitIndex).HutchShelfIndex = -1
                    cBase(.FirstBaseIndex).TotalHeight = cBase(.FirstBaseIndex).TotalHeight - (.Height / 5)
                    lblTotalStorageHeight(.FirstBaseIndex).Text = cBase(.FirstBaseIndex).TotalHeight & "'' H"
                    lblTotalStorageHeight(.FirstBaseIndex).Top += .Height
                End If

                .Placed = False
                .Partnumber = ""
                .inTheMeddle = False
                .IsLastCase = False
                .Material = HutchShelf.HutchshelfMaterial.Laminate
                .BeforeShort = False
                .BeforeTall = False
                .SetAtBack = False
                ' The count changes only inside the Placed block, so resetting an unplaced shelf
                ' leaves it alone.
                HutchShelfCount -= 1

                lblHutchShelfPartNumber(i).Visible = False
                picOptionHutchshelf(i).Visible = False
                .ON_Counter = 0
                .ON_Level = Nothing
                .OptionDescriptions = ""
                .Options = ""
                .GTable_Counter = 0
                .sifData = Nothing
                .Complete = False

            End If
            ' Every shelf, placed or not, is parked at the same spot and sent behind other
            ' controls.
            .Top = 200
            .Left = 800
            .Placeable = PlaceMent.Default_Place
            .Level = 0
            .FirstBaseIndex = -1
            .StanchionKitIndex = -1
            .Visible = False
            .SendToBack()
        End With
    End Sub

    ''' <summary>
    ''' Overheads have ten slots, 0 through 9, and only placed ones are cleared.
    ''' </summary>
    Private Sub clearAllOverhead()
        For i As Integer = 0 To 9
            If cOverhead(i).Placed Then
                ClearOverhead(i)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Clears one overhead. An overhead can be linked to a base, to a stanchion kit, or to both,
    ''' and each link is cut independently. The base's stack height and label move just as for a
    ''' hutch shelf. The door and surface options go back to Laminate, and the lock goes back to
    ''' Locking.
    ''' </summary>
    Private Sub ClearOverhead(ByVal I As Integer)
        Dim X As Overhead = cOverhead(I)
        ' The overhead is re-parented to the form before the Placed check, so even an unplaced
        ' overhead ends up parked on the form.
        X.Parent = Me

        With X
            If .Placed Then
                If X.FirstBaseIndex >= 0 Then
                    cBase(X.FirstBaseIndex).hasOverhead = False
                    cBase(X.FirstBaseIndex).OverheadIndex = -1
                    cBase(.FirstBaseIndex).TotalHeight = cBase(.FirstBaseIndex).TotalHeight - (.Height / 5)
                    lblTotalStorageHeight(.FirstBaseIndex).Text = cBase(.FirstBaseIndex).TotalHeight & "'' H"
                    lblTotalStorageHeight(.FirstBaseIndex).Top += .Height
                End If

                ' The kit link is checked separately from the base link, so an overhead hung only
                ' from a kit is still detached.
                If .StanchionKitIndex >= 0 Then
                    cStanchionKit(.StanchionKitIndex).hasOverhead = False
                    cStanchionKit(.StanchionKitIndex).overheadIndex = -1

                End If

                .Partnumber = ""
                .inTheMeddle = False
                .IsLastCase = False
                .DoorMaterial = cStorage.MaterialOption.Laminate
                .DoorLock = LockOptions.Locking
                .CaseSurfaceMaterial = Overhead.OverheadSurfaceMaterial.Laminate
                .BeforeShort = False
                .BeforeTall = False
                .SetAtBack = False
                ' The count is lowered only for a placed overhead.
                OverheadCount -= 1

                lblOverheadPartnumber(I).Visible = False
                picOptionOverhead(I).Visible = False
                .ON_Counter = 0
                .ON_Level = Nothing
                .OptionDescriptions = ""
                .Options = ""
                .GTable_Counter = 0
                .sifData = Nothing
                .Complete = False

            End If
            ' These link and position resets run for every overhead, placed or not.
            .StanchionKitIndex = -1
            .FirstBaseIndex = -1
            .Placed = False
            .Top = 200
            .Left = 800
            .Placeable = cStorage.PlaceMent.Default_Place
            .Visible = False
            .SendToBack()

        End With


    End Sub

    ''' <summary>
    ''' Kits occupy slots 0 through 30. Unlike the other ClearAll loops, this one is Public.
    ''' </summary>
    Public Sub clearallStanchionKits()
        For i As Integer = 0 To 30
            If cStanchionKit(i).Placed Then
                ClearStanchionKits(i)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clears one stanchion kit. It cuts the link from the kit before it, lowers the first base's
    ''' stack height and moves that base's height label. It then frees a kit slot on every base the
    ''' kit spans and copies the result to the first base's top-view twin.
    ''' </summary>
    Private Sub ClearStanchionKits(ByVal I As Integer)

        Dim J As Integer
        Dim X As StanchionKit = cStanchionKit(I)

        If X.Placed Then
            X.Parent = Me
            lblStanchionKitPartnumber(I).Visible = False
            picOptionStanchionKit(I).Visible = False
            ' firstStanchionkitIndex points to a kit whose forward link leads here; that forward
            ' link is cut.
            If X.firstStanchionkitIndex >= 0 Then cStanchionKit(X.firstStanchionkitIndex).nextStanchionKitIndex = -1

            ' FirstBaseIndex is used here without a check, so a placed kit must have a valid first
            ' base.
            lblTotalStorageHeight(X.FirstBaseIndex).Top += X.Height
            ' CInt rounds the fifth of the height. Example: a Height of 63 gives 12.6, so
            ' TotalHeight drops by 13. The hutch shelf and overhead routines subtract the
            ' unrounded value instead.
            cBase(X.FirstBaseIndex).TotalHeight -= CInt(X.Height / 5)
            lblTotalStorageHeight(X.FirstBaseIndex).Text = cBase(X.FirstBaseIndex).TotalHeight & "'' H"
            X.Level = 0
            X.Partnumber = ""
            X.inTheMeddle = False
            X.BeforeTall = False
            X.BeforeShort = False
            X.SetAtBack = False
            X.hasHutchShelf = False
            X.HutchShelfIndex = -1
            X.firstStanchionkitIndex = -1
            X.hasOverhead = False
            X.overheadIndex = -1
            ' J is the first base's current count, which is its highest occupied slot. That same
            ' slot number is cleared on every base the kit spans.
            If cBase(X.FirstBaseIndex).baseStanchionKitsCount > 0 Then
                J = cBase(X.FirstBaseIndex).baseStanchionKitsCount
                ' A kit with Span > 0 covers Span + 1 bases. Example: Span 1 visits
                ' spanBaseIndex(0) and (1), and each of those bases loses one slot and one count.
                ' A count that reaches zero is clamped at 0, and the base's hasStanchionKit flag
                ' is dropped.
                If X.Span > 0 Then
                    For Z As Integer = 0 To X.Span

                        If X.spanBaseIndex(Z) >= 0 Then
                            cBase(X.spanBaseIndex(Z)).StanchionKitsIndex(J) = -1
                            cBase(X.spanBaseIndex(Z)).baseStanchionKitsCount -= 1

                            If cBase(X.spanBaseIndex(Z)).baseStanchionKitsCount <= 0 Then
                                cBase(X.spanBaseIndex(Z)).hasStanchionKit = False
                                cBase(X.spanBaseIndex(Z)).baseStanchionKitsCount = 0
                            End If

                            X.spanBaseIndex(Z) = -1
                        End If

                    Next
                Else
                    ' An unspanned kit frees slot J on its first base only.
                    cBase(X.FirstBaseIndex).StanchionKitsIndex(J) = -1
                    cBase(X.FirstBaseIndex).baseStanchionKitsCount -= 1
                    If cBase(X.FirstBaseIndex).baseStanchionKitsCount <= 0 Then
                        cBase(X.FirstBaseIndex).hasStanchionKit = False
                    End If
                End If
                ' The top-view twin of the first base copies the slot, count and flag after the
                ' changes, so both views agree.
                cBaseTopView(X.FirstBaseIndex).StanchionKitsIndex(J) = cBase(X.FirstBaseIndex).StanchionKitsIndex(J)
                cBaseTopView(X.FirstBaseIndex).baseStanchionKitsCount = cBase(X.FirstBaseIndex).baseStanchionKitsCount
                cBaseTopView(X.FirstBaseIndex).hasStanchionKit = cBase(X.FirstBaseIndex).hasStanchionKit
            End If
            ' The count is lowered once per placed kit, inside the Placed block.
            stanchionKitCount -= 1

            X.Span = 0
            X.Fliped = False
            X.ON_Counter = 0
            X.ON_Level = Nothing
            X.OptionDescriptions = ""
            X.Options = ""
            X.GTable_Counter = 0
            X.sifData = Nothing
            X.Complete = False

            ' The kit's own top-view twin is hidden along with it.
            cStanchionKitTopView(I).Placed = False
            cStanchionKitTopView(I).Visible = False
        End If

        ' Every kit, placed or not, returns to the default placement, the parking spot and the N
        ' configuration.
        X.Placeable = PlaceMent.Default_Place
        X.Top = 200
        X.Left = 800
        X.Placed = False
        X.Visible = False
        X.FirstBaseIndex = -1
        X.Configuration = StanchionKits.N
        X.AccessoryFunctionality = StanchionKit.AccessorySlotFunctionality.N
        X.SendToBack()

    End Sub

    ''' <summary>
    ''' Puts the shared resize handle back on the room panel at the parking spot, hidden. Every show
    ''' attempt starts from this state.
    ''' </summary>
    Private Sub HideResizeHandle()
        With Me.lblHandleHorizontal
            .Parent = Me.pnlRoom
            .Location = New Point(800, 200)
            .Visible = False
        End With
    End Sub

    ''' <summary>
    ''' Returns True when the current base has no storage top. It also returns True when the top has
    ''' exactly the base's Left and Width and the kit in slot 1, if there is one, also has the
    ''' base's Width. Every other path leaves the result at its default of False, including a base
    ''' flagged with a top whose index is negative.
    ''' </summary>
    Private Function CheckOkShowResizeHandle() As Boolean
        If Not cBase(currentBaseIndex).hasStorageTop Then
            CheckOkShowResizeHandle = True

        ElseIf cBase(currentBaseIndex).StorageTopIndex >= 0 Then

            If cStorageTop(cBase(currentBaseIndex).StorageTopIndex).Left = cBase(currentBaseIndex).Left And
                cStorageTop(cBase(currentBaseIndex).StorageTopIndex).Width = cBase(currentBaseIndex).Width Then

                If cBase(currentBaseIndex).hasStanchionKit Then
                    If cStanchionKit(cBase(currentBaseIndex).StanchionKitsIndex(1)).Width = cBase(currentBaseIndex).Width Then
                        CheckOkShowResizeHandle = True
                        Exit Function
                    End If
                Else
                    CheckOkShowResizeHandle = True
                    Exit Function
                End If
            End If
        End If

    End Function

    ''' <summary>
    ''' Shows the resize handle on ctrl for the piece kind named by s ("Base", "Top" or
    ''' "StanchionKit"). Any other s leaves the handle hidden. The handle is always hidden first, so
    ''' an early Exit Sub leaves it hidden.
    ''' </summary>
    Private Sub ShowResizeHandles(ByVal ctrl As Control, ByVal s As String)
        Dim bolCanShow As Boolean
        Dim I As Integer
        Dim Z As Integer
        Dim HasActualAccessoryRight As Boolean
        Dim StopMessageAccessory As Boolean

        Try

            Call HideResizeHandle()
            With lblHandleHorizontal

                If s = "Base" Then
                    If AppPlanningModel = PlanningModel.BackToBack Then
                        ' While the user works on side two, a base may be resized only if side two
                        ' is empty or the current base sits on side two.
                        If workingOnLocation = StorageLocations.SideTwo Then
                            If sideTwobaseCount <= 0 Then
                                bolCanShow = CheckOkShowResizeHandle()
                            Else
                                ' show resize handle only if current base is placed on side two
                                If cBase(currentBaseIndex).StorageLocation = StorageLocations.SideTwo Then
                                    bolCanShow = CheckOkShowResizeHandle()
                                Else
                                    bolCanShow = False
                                End If
                            End If
                        Else
                            bolCanShow = CheckOkShowResizeHandle()
                        End If
                    Else
                        bolCanShow = CheckOkShowResizeHandle()
                    End If

                    If bolCanShow Then

                        .Parent = ctrl
                        .Tag = s
                        ' For a base, the handle hugs the right edge, starts 2 down and is 12
                        ' shorter than the control. Example: a control 100 high gets an 88-high
                        ' handle at y 2.
                        .Height = ctrl.Height - 2 - 10
                        .Location = New Point(ctrl.Width - .Width, 2)
                        .Visible = True
                    End If

                ElseIf s = "Top" Then

                    ' to prevent base from becoming too small
                    If cStorageTop(currentBaseTopIndex).Span <= 0 And cStorageTop(currentBaseTopIndex).BeforeTall Then
                        Exit Sub
                    End If

                    ' In this branch bolCanShow marks a blocking condition, because the handle is
                    ' shown only when it stays False.
                    If AppPlanningModel = PlanningModel.BackToBack Then
                        Z = cStorageTop(currentBaseTopIndex).FirstBaseIndex
                        ' With no first base, nothing blocks the handle.
                        If Z >= 0 Then
                            If cBase(Z).StorageLocation = workingOnLocation Then
                                ' For a base on the working side that has a following base, the
                                ' scan looks at the other placed tops on that side. The handle is
                                ' blocked when one of them starts at this top's Right while this
                                ' top spans no extra base, or when the first base sits before a
                                ' short or tall unit. Without a following base, or on the other
                                ' side, the handle is blocked.
                                If cBase(Z).NextIndex >= 0 Then
                                    For I = 0 To 9
                                        If cStorageTop(I).Placed Then
                                            If I <> currentBaseTopIndex Then
                                                ' if workingOnLocation was selected then only base that placed on this side is available.
                                                If cStorageTop(I).StorageLocation = workingOnLocation Then
                                                    If cStorageTop(I).Left = cStorageTop(currentBaseTopIndex).Right Then
                                                        If cStorageTop(currentBaseTopIndex).Span < 1 Then
                                                            bolCanShow = True
                                                            Exit For
                                                        End If
                                                    ElseIf cBase(Z).BeforeShort Or cBase(Z).BeforeTall Then
                                                        bolCanShow = True
                                                        Exit For
                                                    End If
                                                End If
                                            End If

                                        End If
                                    Next
                                Else
                                    bolCanShow = True
                                End If
                            Else
                                bolCanShow = True
                            End If

                        End If

                    Else
                        ' In the single-sided model, the scan runs only when base 1 is placed or
                        ' visible and this top is not in slot 9. If base 1 is neither, the handle
                        ' is blocked; slot 9 is never blocked here.
                        If cBase(1).Placed Or cBase(1).Visible Then
                            If currentBaseTopIndex < 9 Then

                                ' On the front side, other tops are scanned upward. The handle is
                                ' blocked by a top that abuts this one's Right while this top
                                ' spans no extra base. For any other top, it is blocked when this
                                ' top exactly covers the last placed base, cBase(baseCount - 1),
                                ' or when its first base sits before a short or tall unit.
                                If workingOnSide = StorageSide.Front Then
                                    For I = 0 To 9
                                        If cStorageTop(I).Placed Then
                                            If I <> currentBaseTopIndex Then

                                                If cStorageTop(I).Left = cStorageTop(currentBaseTopIndex).Right Then
                                                    If cStorageTop(currentBaseTopIndex).Span < 1 Then
                                                        bolCanShow = True
                                                        Exit For
                                                    End If
                                                Else
                                                    If cStorageTop(currentBaseTopIndex).Left = cBase(baseCount - 1).Left And _
                                                        cStorageTop(currentBaseTopIndex).Right = cBase(baseCount - 1).Right Then
                                                        bolCanShow = True
                                                        Exit For

                                                    ElseIf cBase(cStorageTop(currentBaseTopIndex).FirstBaseIndex).BeforeShort Or _
                                                        cBase(cStorageTop(currentBaseTopIndex).FirstBaseIndex).BeforeTall Then
                                                        bolCanShow = True
                                                        Exit For
                                                    End If
                                                End If
                                            End If
                                        End If
                                    Next
                                Else
                                    ' On the back side the same tests run while scanning downward,
                                    ' with base 0 as the end base.
                                    For I = 9 To 0 Step -1
                                        If cStorageTop(I).Placed Then
                                            If I <> currentBaseTopIndex Then

                                                If cStorageTop(I).Left = cStorageTop(currentBaseTopIndex).Right Then
                                                    If cStorageTop(currentBaseTopIndex).Span < 1 Then
                                                        bolCanShow = True
                                                        Exit For
                                                    End If
                                                Else
                                                    If cStorageTop(currentBaseTopIndex).Left = cBase(0).Left And _
                                                    cStorageTop(currentBaseTopIndex).Right = cBase(0).Right Then
                                                        bolCanShow = True
                                                        Exit For

                                                    ElseIf cBase(cStorageTop(currentBaseTopIndex).FirstBaseIndex).BeforeShort Or _
                                                        cBase(cStorageTop(currentBaseTopIndex).FirstBaseIndex).BeforeTall Then
                                                        bolCanShow = True
                                                        Exit For
                                                    End If
                                                End If
                                            End If
                                        End If
                                    Next
                                End If

                            End If

                        Else
                            bolCanShow = True
                        End If

                    End If
                    If Not bolCanShow Then
                        .Parent = ctrl
                        .Tag = s
                        ' For tops and kits the handle covers the control's full height at its
                        ' right edge.
                        .Height = ctrl.Height
                        .Location = New Point(ctrl.Width - .Width, 0)
                        .Visible = True
                    End If

                ElseIf s = "StanchionKit" Then

                    ' No kit is selected, so there is nothing to resize.
                    If currentStanchionIndex < 0 Then Exit Sub

                    ' to prevent Stanchion Kit from becoming too small or shrinking Stanchion Kit Width
                    If cStanchionKit(currentStanchionIndex).Span <= 0 And cStanchionKit(currentStanchionIndex).BeforeTall Then
                        Exit Sub
                    End If
                    HasActualAccessoryRight = False
                    ' The shared width check decides for kits; the handle is shown only when it
                    ' reports that the width may change.
                    StopMessageAccessory = CannotChangeStanchionWidth()

                    If Not StopMessageAccessory Then
                        .Parent = ctrl
                        .Tag = s
                        .Height = ctrl.Height
                        .Location = New Point(ctrl.Width - .Width, 0)
                        .Visible = True
                    End If

                End If
                ' This runs on every path that reaches here, so the handle is raised above its
                ' siblings in whatever parent it now has, even when it is hidden.
                .BringToFront()

            End With

        Catch ex As Exception
            ' Any failure is shown in full in a message box and is not rethrown, so the caller
            ' continues with the handle possibly hidden.
            MsgBox(ex.ToString)
        End Try
    End Sub

End Class
