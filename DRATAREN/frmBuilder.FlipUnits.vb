' Handles the designer form's toolbar and menu commands and flips the room layout between its two
' storage sides. Most toolbar and menu handlers forward a command key to Menu_Click, while the
' Flip tool calls Flip. The flip routines walk the fixed base slots of cBase and change each
' placed base's facing, left position and z-order. They then move the stanchion kits, hutch
' shelves, overheads and storage tops carried by each base to the base they now start on, and show
' or hide their part-number labels. Running edges such as LastCaseRightSideOne and LastCaseRight,
' and the TrueLength total, are shared form state: a horizontal flip resets them and each placed
' base advances them.
Imports System.Windows
Imports DRATAREN.cStorage
Imports PBComm.cFieldComm
Imports PBComm.cCommonTools

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    Private Sub mnuToolBar_ItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles mnuToolBar.ItemClicked
        ' On Error Resume Next makes any failure skip to the next statement, so a clicked item
        ' whose Tag is Nothing, or an error raised inside Menu_Click, leaves the click with no
        ' visible effect instead of raising.
        On Error Resume Next
        ' The toolbar dispatches on each item's Tag text, not its name, and the Status tag maps to
        ' the StatusBar key that the menu handler also uses.
        Select Case e.ClickedItem.Tag.ToString
            Case "New"
                Menu_Click("New")
            Case "Open"
                Menu_Click("Open")
            Case "Save"
                Menu_Click("Save")
            Case "SaveAs"
                Menu_Click("SaveAs")
            Case "Print"

            Case "Preview"

            Case "OnTop"
                Menu_Click("OnTop")
            Case "Status"
                Menu_Click("StatusBar")
            Case "About"
                Menu_Click("About")
            Case "Close"
                Menu_Click("Close")
            Case "Catalog"
                Menu_Click("Catalog")
            Case "TopView"
                Menu_Click("TopView")
            Case "Flip"
                Flip()
            Case "Refresh"
                ' Refresh repaints the room panel and its child controls at once, without changing
                ' any layout state.
                pnlRoom.Refresh()
        End Select
    End Sub
    Private Sub mnuPath_Click(sender As System.Object, e As System.EventArgs) Handles mnuPath.Click
        cmm.ShowProjectPath(strTheProjectPath)
    End Sub
    Private Sub menuFileNew_Click(sender As System.Object, e As System.EventArgs) Handles menuFileNew.Click
        Menu_Click("New")
    End Sub
    Private Sub menuFileOpen_Click(sender As System.Object, e As System.EventArgs) Handles menuFileOpen.Click
        Menu_Click("Open")
    End Sub
    Private Sub menuFileSave_Click(sender As System.Object, e As System.EventArgs) Handles menuFileSave.Click
        Menu_Click("Save")
    End Sub
    Private Sub menuFileSaveAs_Click(sender As System.Object, e As System.EventArgs) Handles menuFileSaveAs.Click
        Menu_Click("SaveAs")
    End Sub
    Private Sub menuFileClose_Click(sender As System.Object, e As System.EventArgs) Handles menuFileClose.Click
        Menu_Click("Close")
    End Sub
    Private Sub mnuCatalogView_Click(sender As System.Object, e As System.EventArgs) Handles mnuCatalogView.Click
        Menu_Click("Catalog")
    End Sub

    Private Sub mnuViewFront_Click(sender As System.Object, e As System.EventArgs)
        Menu_Click("Front")
    End Sub
    Private Sub mnuViewBack_Click(sender As System.Object, e As System.EventArgs)
        Menu_Click("Back")
    End Sub
    Private Sub mnuOnTop_Click(sender As System.Object, e As System.EventArgs) Handles mnuOnTop.Click
        Menu_Click("OnTop")
    End Sub

    Private Sub mnuStatusbar_Click(sender As System.Object, e As System.EventArgs) Handles mnuStatusbar.Click
        Menu_Click("StatusBar")
    End Sub
    Private Sub mnuHelpAbout_Click(sender As System.Object, e As System.EventArgs) Handles mnuHelpAbout.Click
        Menu_Click("About")
    End Sub

    Private Sub mnuShowBothSides_Click(sender As Object, e As System.EventArgs) Handles mnuShowTopView.Click
        Menu_Click("TopView")
    End Sub

    ''' <summary>
    ''' Shows or hides the part-number label and option picture of base i together with those of its
    ''' attached parts. The storage-top controls are indexed by StorageTopIndex, not by i, and are
    ''' touched only when that index is non-negative. Finished-back and accessory-shelf controls
    ''' change only when the base has them, so parts a base lacks keep their current visibility.
    ''' </summary>
    Private Sub resetPartnumberList(ByVal i As Integer, ByVal v As Boolean)
        lblBasePartNumber(i).Visible = v
        picOptionBase(i).Visible = v

        If cBase(i).StorageTopIndex >= 0 Then
            lblTopPartnumber(cBase(i).StorageTopIndex).Visible = v
            picOptionBaseTop(cBase(i).StorageTopIndex).Visible = v
        End If
        If cBase(i).HasFinishedBack Then
            lblBackPartnumber(i).Visible = v
            picOptionBaseBack(i).Visible = v
        End If
        If cBase(i).AccessoryShelf2 > 0 Then
            lblAccessoryShelf2Partnumber(i).Visible = v
            picOptAccessoryShelf2(i).Visible = v
        End If
        If cBase(i).AccessoryShelf1 > 0 Then
            lblAccessoryShelf1Partnumber(i).Visible = v
            picOptAccessoryShelf1(i).Visible = v
        End If
        If stanchionKitCount > 0 Then
            For j = 0 To 30
                If cStanchionKit(j).Placed Then
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Copies base bs's facing to each stanchion kit it holds and, when sentBack is True, also
    ''' sends each kit behind other controls. Kit slots are read from 1 to kitcnt, so
    ''' StanchionKitsIndex is used one-based here, and a negative slot means no kit and is skipped.
    ''' </summary>
    Private Sub flipStanchionKit_Verticaly(ByVal kitcnt As Integer, ByVal bs As Integer, ByVal sentBack As Boolean)
        Dim j As Integer
        With cBase(bs)
            If .hasStanchionKit Then
                For j = 1 To kitcnt
                    If .StanchionKitsIndex(j) >= 0 Then
                        cStanchionKit(.StanchionKitsIndex(j)).FacingFront = .FacingFront
                    End If
                    If sentBack AndAlso .StanchionKitsIndex(j) >= 0 Then cStanchionKit(.StanchionKitsIndex(j)).SendToBack()
                Next
            End If
        End With
    End Sub
    ''' <summary>
    ''' Flips the view front to back without moving anything. Bases on the side being worked on turn
    ''' to face away, and those with an opposite base drop behind with their labels hidden, while
    ''' bases on the other side face front, come forward and show labels. For example, working on
    ''' SideOne with base 2 opposite base 5 on SideTwo, base 2 ends facing away, sent back and
    ''' unlabeled, and base 5 faces front on top, labeled. A base with no opposite stays in front
    ''' with labels visible.
    ''' </summary>
    Private Sub FlipVertical()
        Dim KitCount As Integer
        Dim I As Integer
        HideResizeHandle()
        If baseCount > 0 Then
            If workingOnLocation = StorageLocations.SideOne Then
                ' cBase holds ten fixed slots and unplaced slots are skipped, so gaps in the slot
                ' numbers are allowed.
                For I = 0 To 9
                    With cBase(I)
                        If .Placed Then
                            If .StorageLocation = StorageLocations.SideOne Then
                                KitCount = .baseStanchionKitsCount
                                .FacingFront = False
                                ' Facing is copied to the kits first with no z-order change; the
                                ' second call below, made only when the base has an opposite,
                                ' repeats the copy and also sends the kits back.
                                If KitCount > 0 Then flipStanchionKit_Verticaly(KitCount, I, False)

                                If .OppositeIndex >= 0 Then
                                    ' The storage top is sent back right after its base, so it
                                    ' does not stay drawn over the base that is now in front.
                                    .SendToBack()
                                    If .StorageTopIndex >= 0 Then cStorageTop(.StorageTopIndex).SendToBack()
                                    If KitCount > 0 Then flipStanchionKit_Verticaly(KitCount, I, True)
                                    resetPartnumberList(I, False)
                                End If
                            Else
                                KitCount = .baseStanchionKitsCount
                                .FacingFront = True
                                If KitCount > 0 Then flipStanchionKit_Verticaly(KitCount, I, True)
                                .BringToFront()
                                If .StorageTopIndex >= 0 Then cStorageTop(.StorageTopIndex).BringToFront()
                                resetPartnumberList(I, True)
                            End If
                            .Refresh()
                        End If
                    End With
                Next I
            Else
                ' Same steps as the SideOne loop with the two sides swapped.
                For I = 0 To 9
                    With cBase(I)
                        If .Placed Then
                            If .StorageLocation = StorageLocations.SideTwo Then
                                KitCount = .baseStanchionKitsCount
                                .FacingFront = False
                                If KitCount > 0 Then flipStanchionKit_Verticaly(KitCount, I, False)
                                If .OppositeIndex >= 0 Then
                                    .SendToBack()
                                    If .StorageTopIndex >= 0 Then cStorageTop(.StorageTopIndex).SendToBack()
                                    If KitCount > 0 Then flipStanchionKit_Verticaly(KitCount, I, True)
                                    resetPartnumberList(I, False)
                                End If
                            Else
                                KitCount = .baseStanchionKitsCount
                                .FacingFront = True
                                If KitCount > 0 Then flipStanchionKit_Verticaly(KitCount, I, True)
                                .BringToFront()
                                If .StorageTopIndex >= 0 Then cStorageTop(.StorageTopIndex).BringToFront()
                                resetPartnumberList(I, True)
                            End If
                            .Refresh()
                        End If
                    End With
                Next I
            End If
            ' The working side toggles only after the loops, because both loops pick which bases
            ' face away by comparing against the side being left. The status bar text follows the
            ' new side.
            If workingOnLocation = StorageLocations.SideOne Then
                workingOnLocation = StorageLocations.SideTwo
                Status_Text_Icon("Back Side", Nothing)
            Else
                workingOnLocation = StorageLocations.SideOne
                Status_Text_Icon("Front Side", Nothing)
            End If
            ' The top view is redrawn only while it is shown, so that it reflects the new facings.
            If boolShowTopView Then
                ShowTopView()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Moves the parts carried by base bs after a horizontal flip and sets their depth flags. For
    ''' each stanchion kit and for the storage top it re-picks FirstBaseIndex from the four
    ''' spanBaseIndex slots, aligns the part's Left with that base, and either sends it behind
    ''' (toBack True) or brings it forward. A kit's hutch shelf follows the kit's first base, and
    ''' its overhead follows the kit's new Left and facing. It must run after the bases have moved,
    ''' since every Left is copied from a base.
    ''' </summary>
    Private Sub FlipUpUnits_2(ByVal bs As Integer, ByVal toBack As Boolean)
        Dim StanchioKitCnt As Integer
        Dim J As Integer
        Dim K As Integer
        Dim l As Integer
        Dim M As Integer
        Dim N As Integer
        Dim bi As Integer
        Dim hi As Integer
        With cBase(bs)
            ' SetAtBack becomes True for a base on the side being left only when it has an
            ' opposite base, and False for a base on the other side; a base on the side being left
            ' with no opposite keeps whatever SetAtBack it had.
            If workingOnLocation = StorageLocations.SideOne Then
                If .StorageLocation = StorageLocations.SideTwo Then
                    .SetAtBack = False
                Else
                    If .OppositeIndex >= 0 Then .SetAtBack = True
                End If
            Else
                If .StorageLocation = StorageLocations.SideTwo Then
                    If .OppositeIndex >= 0 Then .SetAtBack = True
                Else
                    .SetAtBack = False
                End If
            End If

            If .hasStanchionKit Then
                StanchioKitCnt = .baseStanchionKitsCount
            Else
                StanchioKitCnt = 0
            End If
            ' When the base has no stanchion kit the count is 0 and this loop is skipped.
            For j = 1 To StanchioKitCnt
                If .StanchionKitsIndex(j) >= 0 Then
                    ' The scan direction picks which end of a kit's span becomes its first base:
                    ' for a base on the side being left it takes the last filled slot (3 down to
                    ' 0), otherwise the first filled slot (0 up to 3). With spanBaseIndex {4, 5,
                    ' -1, -1} the downward scan yields 5 and the upward scan yields 4. A kit with
                    ' Span 0, or with all four slots at -1, keeps its previous FirstBaseIndex.
                    If workingOnLocation = StorageLocations.SideOne Then
                        If .StorageLocation = StorageLocations.SideOne Then
                            If cStanchionKit(.StanchionKitsIndex(j)).Span > 0 Then
                                For k = 3 To 0 Step -1
                                    If cStanchionKit(.StanchionKitsIndex(j)).spanBaseIndex(k) > -1 Then
                                        cStanchionKit(.StanchionKitsIndex(j)).FirstBaseIndex = cStanchionKit(.StanchionKitsIndex(j)).spanBaseIndex(k)
                                        Exit For
                                    End If
                                Next
                            End If
                        Else
                            If cStanchionKit(.StanchionKitsIndex(j)).Span > 0 Then
                                For k = 0 To 3
                                    If cStanchionKit(.StanchionKitsIndex(j)).spanBaseIndex(k) > -1 Then
                                        cStanchionKit(.StanchionKitsIndex(j)).FirstBaseIndex = cStanchionKit(.StanchionKitsIndex(j)).spanBaseIndex(k)
                                        Exit For
                                    End If
                                Next
                            End If
                        End If
                    Else
                        If .StorageLocation = StorageLocations.SideTwo Then
                            If cStanchionKit(.StanchionKitsIndex(j)).Span > 0 Then
                                For k = 3 To 0 Step -1
                                    If cStanchionKit(.StanchionKitsIndex(j)).spanBaseIndex(k) > -1 Then
                                        cStanchionKit(.StanchionKitsIndex(j)).FirstBaseIndex = cStanchionKit(.StanchionKitsIndex(j)).spanBaseIndex(k)

                                        Exit For
                                    End If
                                Next

                            End If
                        Else
                            If cStanchionKit(.StanchionKitsIndex(j)).Span > 0 Then
                                For k = 0 To 3
                                    If cStanchionKit(.StanchionKitsIndex(j)).spanBaseIndex(k) > -1 Then
                                        cStanchionKit(.StanchionKitsIndex(j)).FirstBaseIndex = cStanchionKit(.StanchionKitsIndex(j)).spanBaseIndex(k)
                                        Exit For
                                    End If
                                Next
                            End If
                        End If
                    End If
                End If
                ' Empty kit slots are skipped here, after the span scan and before any kit is
                ' dereferenced below.
                If .StanchionKitsIndex(j) < 0 Then Continue For
                cStanchionKit(.StanchionKitsIndex(j)).Left = cBase(cStanchionKit(.StanchionKitsIndex(j)).FirstBaseIndex).Left
                ' The kit copies the facing of its first base, which FlipSideOne or FlipSideTwo
                ' has already toggled.
                cStanchionKit(.StanchionKitsIndex(j)).FacingFront = cBase(cStanchionKit(.StanchionKitsIndex(j)).FirstBaseIndex).FacingFront

                If toBack Then
                    cStanchionKit(.StanchionKitsIndex(j)).SendToBack()
                Else
                    cStanchionKit(.StanchionKitsIndex(j)).BringToFront()
                End If

                ' The kit takes the base's SetAtBack so its depth matches the base, and its label
                ' is then moved to follow the new Left.
                cStanchionKit(.StanchionKitsIndex(j)).SetAtBack = .SetAtBack
                SetStanchionKitPartnumberLocation(.StanchionKitsIndex(j), True)
                If cStanchionKit(.StanchionKitsIndex(j)).hasHutchShelf Then
                    hi = cStanchionKit(.StanchionKitsIndex(j)).HutchShelfIndex
                    If hi >= 0 Then
                        ' The hutch shelf is aligned with the kit's first base, which gives the
                        ' same Left as the kit since the kit was just set from that base.
                        cHutchShelf(hi).Left = cBase(cStanchionKit(.StanchionKitsIndex(j)).FirstBaseIndex).Left

                        If toBack Then
                            cHutchShelf(hi).SendToBack()
                        Else
                            cHutchShelf(hi).BringToFront()
                        End If
                        cHutchShelf(hi).SetAtBack = .SetAtBack
                        SetHutchShelfPartnumberLocation(hi, True)
                    End If
                End If
                If cStanchionKit(.StanchionKitsIndex(j)).hasOverhead Then
                    bi = cStanchionKit(.StanchionKitsIndex(j)).overheadIndex
                    If bi >= 0 Then
                        ' The overhead is positioned from the kit rather than the base, so this
                        ' has to come after the kit's move above.
                        cOverhead(bi).Left = cStanchionKit(.StanchionKitsIndex(j)).Left
                        cOverhead(bi).FacingFront = cStanchionKit(.StanchionKitsIndex(j)).FacingFront

                        If toBack Then
                            cOverhead(bi).SendToBack()
                        Else
                            cOverhead(bi).BringToFront()
                        End If
                        cOverhead(bi).SetAtBack = .SetAtBack
                        SetOverheadPartnumberLocation(bi, True)
                    End If
                End If
            Next j


            ' The storage top follows the same scan rule as the kits but has no Span check, so its
            ' first base is re-picked whenever a top index exists.
            If .hasStorageTop Then
                If .StorageTopIndex >= 0 Then
                    If workingOnLocation = StorageLocations.SideOne Then
                        If .StorageLocation = StorageLocations.SideOne Then
                            For k = 3 To 0 Step -1
                                If cStorageTop(.StorageTopIndex).spanBaseIndex(k) > -1 Then
                                    cStorageTop(.StorageTopIndex).FirstBaseIndex = cStorageTop(.StorageTopIndex).spanBaseIndex(k)
                                    Exit For
                                End If
                            Next
                        Else
                            For l = 0 To 3
                                If cStorageTop(.StorageTopIndex).spanBaseIndex(l) > -1 Then
                                    cStorageTop(.StorageTopIndex).FirstBaseIndex = cStorageTop(.StorageTopIndex).spanBaseIndex(l)
                                    Exit For
                                End If
                            Next
                        End If
                    Else
                        If .StorageLocation = StorageLocations.SideTwo Then
                            For M = 3 To 0 Step -1
                                If cStorageTop(.StorageTopIndex).spanBaseIndex(M) > -1 Then
                                    cStorageTop(.StorageTopIndex).FirstBaseIndex = cStorageTop(.StorageTopIndex).spanBaseIndex(M)
                                    Exit For
                                End If
                            Next
                        Else
                            For N = 0 To 3
                                If cStorageTop(.StorageTopIndex).spanBaseIndex(N) > -1 Then
                                    cStorageTop(.StorageTopIndex).FirstBaseIndex = cStorageTop(.StorageTopIndex).spanBaseIndex(N)
                                    Exit For
                                End If
                            Next
                        End If
                    End If

                    ' If no spanBaseIndex slot is filled, FirstBaseIndex keeps its earlier value
                    ' and the top aligns with that base.
                    cStorageTop(.StorageTopIndex).Left = cBase(cStorageTop(.StorageTopIndex).FirstBaseIndex).Left
                    If toBack Then
                        cStorageTop(.StorageTopIndex).SendToBack()
                    Else
                        cStorageTop(.StorageTopIndex).BringToFront()
                    End If
                    cStorageTop(.StorageTopIndex).SetAtBack = .SetAtBack
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Moves base I's part-number label to match the base's current position, then sets the
    ''' visibility of that label and of the labels for its storage top, accessory shelves, stanchion
    ''' kits, their hutch shelves and its overhead. Visible kit labels are also brought to the front
    ''' of the z-order. The overhead label is only touched when the base has a stanchion kit.
    ''' </summary>
    Private Sub FlipPartnumberLbl(ByVal I As Integer, ByVal V As Boolean)
        Dim J As Integer
        With cBase(I)
            SetBasePartNumberLblLocation(I)
            lblBasePartNumber(I).Visible = V
            If .hasStorageTop Then lblTopPartnumber(.StorageTopIndex).Visible = V
            If .AccessoryShelf1 > 0 Then lblAccessoryShelf1Partnumber(I).Visible = V
            If .AccessoryShelf2 > 0 Then lblAccessoryShelf2Partnumber(I).Visible = V
            If .hasStanchionKit Then
                If .baseStanchionKitsCount > 0 Then
                    For J = 1 To .baseStanchionKitsCount
                        If .StanchionKitsIndex(J) < 0 Then Continue For
                        lblStanchionKitPartnumber(.StanchionKitsIndex(J)).Visible = V
                        If V Then lblStanchionKitPartnumber(.StanchionKitsIndex(J)).BringToFront()
                        If cStanchionKit(.StanchionKitsIndex(J)).hasHutchShelf AndAlso cStanchionKit(.StanchionKitsIndex(J)).HutchShelfIndex >= 0 Then
                            lblHutchShelfPartNumber(cStanchionKit(.StanchionKitsIndex(J)).HutchShelfIndex).Visible = V
                        End If
                    Next J
                End If
                If .hasOverhead Then lblOverheadPartnumber(.OverheadIndex).Visible = V
            End If
        End With

    End Sub
    Private Sub FlipSideOne(ByVal I As Integer)
        With cBase(I)
            .Left = LastCaseRightSideOne
            TrueLength += .Width
            If TrueLength > DefinedLength Then
                SetTrueLengthLabel()
            End If
            LastCaseRightSideOne = .Right
            .FacingFront = Not .FacingFront
            .Invalidate()
            setTotalHeightLabel(I)
        End With
    End Sub
    ''' <summary>
    ''' Aligns a side-two base with the base opposite it and marks it as set at the back, so it must
    ''' run after the side-one bases are laid out; a base with no opposite keeps its Left and
    ''' SetAtBack. IsLastCase is cleared for the highest slot and set for slot sideOnebaseCount + 1,
    ''' and other slots keep their flag. Facing is toggled in every case.
    ''' </summary>
    Private Sub FlipSideTwo(ByVal i As Integer)
        With cBase(i)
            If .OppositeIndex >= 0 Then
                .Left = cBase(.OppositeIndex).Left
                .SetAtBack = True
            End If
            If i = baseCount - 1 Then
                .IsLastCase = False
            ElseIf i = sideOnebaseCount + 1 Then
                .IsLastCase = True
            End If
            .FacingFront = Not .FacingFront
            .Invalidate()
        End With
    End Sub

    Private Sub FindSideOnePreviousOrNextIndex()

    End Sub

    Private Sub FindSideTwoPreviousOrNextIndex()

    End Sub

    ''' <summary>
    ''' Rebuilds the whole row for the other side when there are at least two bases. Side-one bases
    ''' are always laid out first from the WHITE_SPACE edge, because side-two bases copy their Left
    ''' from their opposite. Leaving side one, side-one slots run from 9 down to 0 so the row comes
    ''' out reversed, and those bases go behind with labels hidden while side-two bases come forward
    ''' with labels shown. Leaving side two, side-one slots run upward, come forward and show
    ''' labels, and side-two bases go behind with labels hidden.
    ''' </summary>
    Private Sub FlipHorizontal_2()
        Dim B As Integer
        HideResizeHandle()

        If baseCount > 1 Then
            ' The panel size and layout counters are reset before any base moves, since
            ' FlipSideOne adds to TrueLength and reads LastCaseRightSideOne.
            pnldesigner.Size = DesignRoomSize()
            lblsideLocation()
            TrueLength = 0
            NewScrollValue = 0
            ScrollVisible = False
            pnlContainer.AutoScroll = False
            LastCaseRightSideOne = WHITE_SPACE
            If workingOnLocation = StorageLocations.SideOne Then
                If sideOnebaseCount > 0 Then
                    For B = 9 To 0 Step -1
                        With cBase(B)
                            If .Placed Then
                                If .StorageLocation = StorageLocations.SideOne Then
                                    FlipSideOne(B)
                                    FlipUpUnits_2(B, True)
                                    ' With no side-two bases, LastCaseRightSideTwo is re-read from
                                    ' slot 0's Left after each side-one base is placed.
                                    If sideTwobaseCount = 0 Then LastCaseRightSideTwo = cBase(0).Left
                                    If .OppositeIndex >= 0 Then .SetAtBack = True
                                    FlipPartnumberLbl(B, False)
                                End If
                            End If
                        End With
                    Next B
                    FindSideOnePreviousOrNextIndex()
                End If
                If sideTwobaseCount > 0 Then
                    For B = 0 To 9
                        With cBase(B)
                            If .Placed Then
                                If .StorageLocation = StorageLocations.SideTwo Then
                                    FlipSideTwo(B)

                                    If .OppositeIndex >= 0 Then
                                        If cBase(.OppositeIndex).PreviousIndex >= 0 Then
                                            ' The side-two edge comes from the opposite base. When
                                            ' side one has more bases it is this base's Left less
                                            ' the width of the opposite's previous base, so a Left
                                            ' of 100 and a previous width of 30 give 70; otherwise
                                            ' it is the opposite base's Left. Nothing changes when
                                            ' there is no opposite or that base has no previous
                                            ' base.
                                            If sideOnebaseCount > sideTwobaseCount Then

                                                LastCaseRightSideTwo = .Left - cBase(cBase(.OppositeIndex).PreviousIndex).Width
                                            Else
                                                LastCaseRightSideTwo = cBase(.OppositeIndex).Left
                                            End If
                                        End If
                                    End If
                                    .BringToFront()
                                    FlipUpUnits_2(B, False)
                                    FlipPartnumberLbl(B, True)
                                End If
                            End If
                        End With
                    Next B
                    FindSideTwoPreviousOrNextIndex()
                End If
            Else
                If sideOnebaseCount > 0 Then
                    For B = 0 To 9
                        With cBase(B)
                            If .Placed Then
                                If .StorageLocation = StorageLocations.SideOne Then
                                    FlipSideOne(B)
                                    .BringToFront()
                                    ' Each side-one base is brought forward and its opposite
                                    ' pushed behind, so the side now being worked on is drawn on
                                    ' top.
                                    If .OppositeIndex >= 0 Then cBase(.OppositeIndex).SendToBack()
                                    FlipUpUnits_2(B, False)
                                    FlipPartnumberLbl(B, True)
                                End If
                            End If
                        End With
                    Next B
                    FindSideOnePreviousOrNextIndex()
                End If
                If sideTwobaseCount > 0 Then
                    For B = 0 To 9
                        With cBase(B)
                            If .Placed Then
                                If .StorageLocation = StorageLocations.SideTwo Then
                                    FlipSideTwo(B)
                                    FlipUpUnits_2(B, True)
                                    FlipPartnumberLbl(B, False)
                                End If
                            End If
                        End With
                    Next B
                    FindSideTwoPreviousOrNextIndex()
                End If
            End If
        Else
            ' With a single base there is no row to re-lay, so only its facing changes. Refresh
            ' and Invalidate run while the base is hidden, and showing it again repaints it with
            ' the new facing.
            ' The single base may sit in any slot from 0 to 9.
            For B = 0 To 8
                ' If none of slots 0 to 8 is placed, the loop leaves B at 9, so slot 9 is taken
                ' without being checked.
                If cBase(B).Placed Then Exit For
            Next B
            With cBase(B)
                .Visible = False
                .FacingFront = Not .FacingFront
                .Refresh()
                .Invalidate()
                .Visible = True
                LastCaseRightSideTwo = .Left
                ' For a lone base the carried parts are always sent back and the labels hidden,
                ' whichever side is being left.
                FlipUpUnits_2(B, True)
                FlipPartnumberLbl(B, False)
            End With
        End If

        ' Both branches end here, and the working side toggles only after all moves because every
        ' loop above compares against the side being left.
        If workingOnLocation = StorageLocations.SideOne Then
            workingOnLocation = StorageLocations.SideTwo
            Status_Text_Icon("Back Side", Nothing)
        Else
            workingOnLocation = StorageLocations.SideOne
            Status_Text_Icon("Front Side", Nothing)
        End If

        If boolShowTopView Then
            ShowTopView()
        End If
        pnlRoom.Refresh()
    End Sub
    ''' <summary>
    ''' Flips the row using workingOnSide and StorageSide rather than storage locations: each
    ''' visible base is re-laid from the LastCaseRight edge by FlipBaseUnits_Horizontal, and
    ''' FlipUpUnits handles its carried parts. Going from front, bases are visited from the highest
    ''' index down so the row comes out reversed; going from back, in index order. Bases are taken
    ''' as the contiguous range 0 to baseCount - 1, unlike the ten-slot scan of FlipHorizontal_2.
    ''' </summary>
    Private Sub FlipHorizontal()
        HideResizeHandle()
        If baseCount > 0 Then
            If stanchionKitCount > 0 Then
                ' The Fliped flag is cleared on all 31 kit slots, placed or not, before any base
                ' is processed.
                For F = 0 To 30
                    cStanchionKit(F).Fliped = False
                Next
            End If
            If baseCount > 1 Then
                pnldesigner.Size = DesignRoomSize()
                lblsideLocation()
                TrueLength = 0
                NewScrollValue = 0

                ScrollVisible = False
                pnlContainer.AutoScroll = False
                LastCaseRight = WHITE_SPACE
                If workingOnSide = StorageSide.Front Then
                    ' Focus goes to the base the loop starts from.
                    cBase(baseCount - 1).Focus()
                    For B = baseCount - 1 To 0 Step -1
                        FlipBaseUnits_Horizontal(B)
                        FlipUpUnits(B, StorageSide.Back)
                    Next B
                Else
                    cBase(0).Focus()
                    For B = 0 To baseCount - 1
                        FlipBaseUnits_Horizontal(B)
                        FlipUpUnits(B, StorageSide.Front)
                    Next B
                End If
            Else
                With cBase(0)
                    .Visible = False
                    .FacingFront = Not .FacingFront
                    .Refresh()
                    .Invalidate()
                    .Visible = True
                    ' A lone base is taken from slot 0, and its parts are always handled with
                    ' StorageSide.Back.
                    FlipUpUnits(0, StorageSide.Back)
                End With
            End If

            ' The working side toggles only under the InLine planning model; otherwise
            ' workingOnSide is left unchanged by the flip.
            If AppPlanningModel = PlanningModel.InLine Then
                If workingOnSide = StorageSide.Front Then
                    workingOnSide = StorageSide.Back
                Else
                    workingOnSide = StorageSide.Front
                End If
            End If
            pnlRoom.Refresh()
        End If
    End Sub
    Private Sub FlipBaseUnits_Horizontal(ByVal I As Integer)
        With cBase(I)
            If .Visible Then
                If baseCount > 1 Then
                    .Left = LastCaseRight
                    TrueLength += .Width
                    If TrueLength > DefinedLength Then
                        SetTrueLengthLabel()
                    End If
                    If I = baseCount - 1 Then
                        .IsLastCase = False
                    ElseIf I = 0 Then
                        .IsLastCase = True
                    End If
                    LastCaseRight = .Right
                    .FacingFront = Not .FacingFront
                    ' Ganging visibility is swapped only when exactly one of the two is shown;
                    ' when both or neither are shown they stay as they are.
                    If .Ganging1Visible And Not .Ganging2Visible Then
                        .Ganging2Visible = True
                        .Ganging1Visible = False
                    ElseIf Not .Ganging1Visible And .Ganging2Visible Then
                        .Ganging1Visible = True
                        .Ganging2Visible = False
                    End If
                    .Invalidate()
                    ' The part-number label and height label are updated after the move, so they
                    ' follow the base's new Left.
                    SetBasePartNumberLblLocation(I)
                    setTotalHeightLabel(I)
                End If
            End If
        End With
    End Sub

End Class
