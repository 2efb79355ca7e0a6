' Commits a drag-resize from the horizontal handle and keeps the pieces that depend on a resized
' base unit in step with it. On mouse up the handler replaces the base's BUWidth, then passes that
' width to its storage top and to the stanchion kits, hutch shelves and overheads above it. In the
' back-to-back model it also passes the width to the opposite base, but only after a check that
' compares that base's height and configuration with the resized width. The alignment routines
' change only pixel Width during a mouse move, and change unit width and part number on mouse up.
' Helpers also place or hide the total-height labels for base indices 0 to 9, and detach
' neighbouring bases from a stanchion kit that now spans another base.
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region "Data members"

#End Region

#Region "frmBuilder Form - related controls"
#End Region

#Region "Mouse (Up/Move) - related veriables"
#End Region

    ''' <summary>
    ''' Returns True when the base at currentBs, given its height and configuration type, can take
    ''' the width string of the base at OpBs. The outer Select picks the height of currentBs, the
    ''' middle one the width of OpBs grouped as 24/30/36, 42 and 48/60/72, and the inner one lists
    ''' the configurations allowed for that pair. Any unlisted height, width or configuration falls
    ''' through the empty Case Else branches to the final Return False. For example, a One_High
    ''' Single_Open base passes against "36" but fails against "60".
    ''' </summary>
    Private Function CheckForMatchedWidth(ByVal currentBs As Integer, ByVal OpBs As Integer) As Boolean

        ' Only One_High, One_One_Half_High and Two_High are handled; a base of any other height
        ' never matches.
        Select Case cBase(currentBs).BUHeight
            Case cStorage.BaseUnitHeight.One_High
                ' The width is compared as text, so it must equal one of the listed strings
                ' exactly; a value such as "36.0" matches nothing.
                Select Case cBase(OpBs).StrBUWidth

                    Case "24", "30", "36"
                        Select Case cBase(currentBs).BaseUnitConfigurationType
                            ' Single_SlidingDoor and Double_SlidingDoor appear in every width
                            ' group of all three heights, so a sliding-door base matches any
                            ' listed width.
                            Case cStorage.BaseUnitConfiguration.Single_Open, _
                                cStorage.BaseUnitConfiguration.Single_HingedDoor, cStorage.BaseUnitConfiguration.Single_SlidingDoor, _
                                cStorage.BaseUnitConfiguration.Single_DrawerCombinations_Lateral, _
                                cStorage.BaseUnitConfiguration.Double_SlidingDoor

                                Return True
                            Case Else
                        End Select
                    Case "42"
                        Select Case cBase(currentBs).BaseUnitConfigurationType
                            Case cStorage.BaseUnitConfiguration.Single_Open, cStorage.BaseUnitConfiguration.Single_HingedDoor, _
                                cStorage.BaseUnitConfiguration.Single_SlidingDoor, cStorage.BaseUnitConfiguration.Double_SlidingDoor

                                Return True
                            Case Else
                        End Select

                    ' In the 48/60/72 group of each height, Single_SlidingDoor is the only single
                    ' layout accepted; the rest are double and triple layouts.
                    Case "48", "60", "72"
                        Select Case cBase(currentBs).BaseUnitConfigurationType
                            Case cStorage.BaseUnitConfiguration.Double_Open, _
                            cStorage.BaseUnitConfiguration.Double_DrawerCombinations_Open_Lateral, _
                            cStorage.BaseUnitConfiguration.Triple_DrawerCombinations_Open_Lateral_Open, _
                            cStorage.BaseUnitConfiguration.Double_HingedDoor_Open, _
                            cStorage.BaseUnitConfiguration.Triple_HingedDoor_Open_HingedDoor_Open, _
                            cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_Open_HingedDoor, _
                            cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor, cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_LateralFile_HingedDoor, _
                            cStorage.BaseUnitConfiguration.Single_SlidingDoor, cStorage.BaseUnitConfiguration.Double_SlidingDoor

                                Return True
                            Case Else
                        End Select
                    Case Else
                End Select


            Case cStorage.BaseUnitHeight.One_One_Half_High
                Select Case cBase(OpBs).StrBUWidth
                    Case "24", "30", "36"
                        Select Case cBase(currentBs).BaseUnitConfigurationType
                            Case cStorage.BaseUnitConfiguration.Single_Open, cStorage.BaseUnitConfiguration.Single_OpenStoragewithdrawer_BoxOpen, _
                            cStorage.BaseUnitConfiguration.Single_OpenStorageWithdrawer_OpenLateral, _
                                cStorage.BaseUnitConfiguration.Single_DrawerCombinations_BoxLateral, _
                            cStorage.BaseUnitConfiguration.Single_HingedDoor, cStorage.BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor, cStorage.BaseUnitConfiguration.Single_HingedDoorDrawerCombination_DrawerHingedDoor, cStorage.BaseUnitConfiguration.Single_SlidingDoor, cStorage.BaseUnitConfiguration.Double_SlidingDoor
                                Return True

                            Case Else
                        End Select
                    Case "42"
                        Select Case cBase(currentBs).BaseUnitConfigurationType
                            Case cStorage.BaseUnitConfiguration.Single_Open, cStorage.BaseUnitConfiguration.Single_HingedDoor, _
                            cStorage.BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor, cStorage.BaseUnitConfiguration.Single_SlidingDoor, cStorage.BaseUnitConfiguration.Double_SlidingDoor

                                Return True
                            Case Else
                        End Select

                    Case "48", "60", "72"
                        Select Case cBase(currentBs).BaseUnitConfigurationType
                            Case cStorage.BaseUnitConfiguration.Double_Open, _
                            cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_BoxOpen_Open, _
                           cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenLateral_Open, cStorage.BaseUnitConfiguration.Double_DrawerCombinations_BoxLateral_Open, cStorage.BaseUnitConfiguration.Triple_DrawerCombinations_Open_BoxLateral_Open, _
                            cStorage.BaseUnitConfiguration.Double_HingedDoor_Open, cStorage.BaseUnitConfiguration.Triple_HingedDoor_Open_HingedDoor_Open, _
                            cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_Open_HingedDoor, _
                            cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor, _
                            cStorage.BaseUnitConfiguration.Double_HingedDoorOpenStorage_OpenHingedDoor_Open, cStorage.BaseUnitConfiguration.Double_HingedDoorDrawerCombination_BoxHingedDoor_Open, cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_Open_BoxHingedDoor_Open, cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxHingedDoor_HingedDoor, cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxLateral_HingedDoor, _
                            cStorage.BaseUnitConfiguration.Single_SlidingDoor, cStorage.BaseUnitConfiguration.Double_SlidingDoor

                                Return True
                            Case Else
                        End Select
                    Case Else
                End Select


            Case cStorage.BaseUnitHeight.Two_High
                Select Case cBase(OpBs).StrBUWidth

                    Case "24", "30", "36"
                        Select Case cBase(currentBs).BaseUnitConfigurationType
                            Case cStorage.BaseUnitConfiguration.Single_Open, _
                            cStorage.BaseUnitConfiguration.Single_OpenStoragewithdrawer_BoxOpen, _
                                cStorage.BaseUnitConfiguration.Single_OpenStorageWithdrawer_OpenLateral, cStorage.BaseUnitConfiguration.Single_OpenStoragewithdrawer_OpenBoxLateral, _
                             cStorage.BaseUnitConfiguration.Single_DrawerCombinations_LateralLateral, cStorage.BaseUnitConfiguration.Single_HingedDoor, _
                            cStorage.BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor, cStorage.BaseUnitConfiguration.Single_HingedDoorDrawerCombination_DrawerHingedDoor, _
                            cStorage.BaseUnitConfiguration.Single_SlidingDoor, cStorage.BaseUnitConfiguration.Double_SlidingDoor

                                Return True
                            Case Else
                        End Select
                    Case "42"
                        Select Case cBase(currentBs).BaseUnitConfigurationType
                            Case cStorage.BaseUnitConfiguration.Single_Open, cStorage.BaseUnitConfiguration.Single_HingedDoor, _
                            cStorage.BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor, _
                            cStorage.BaseUnitConfiguration.Single_SlidingDoor, cStorage.BaseUnitConfiguration.Double_SlidingDoor

                                Return True
                            Case Else
                        End Select

                    Case "48", "60", "72"
                        Select Case cBase(currentBs).BaseUnitConfigurationType

                            Case cStorage.BaseUnitConfiguration.Double_Open, cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_BoxOpen_Open, _
                        cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenLateral_Open, cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenBoxLateral_Open, _
                        cStorage.BaseUnitConfiguration.Double_DrawerCombinations_LateralLateral_Open, cStorage.BaseUnitConfiguration.Double_HingedDoor_Open, _
                        cStorage.BaseUnitConfiguration.Double_HingedDoorOpenStorage_OpenHingedDoor_Open, _
                        cStorage.BaseUnitConfiguration.Double_HingedDoorDrawerCombination_BoxHingedDoor_Open, _
                        cStorage.BaseUnitConfiguration.Single_SlidingDoor, cStorage.BaseUnitConfiguration.Double_SlidingDoor

                                Return True
                            Case Else
                        End Select
                    Case Else

                End Select

        End Select

        ' Reached whenever no inner Case returned True.
        Return False

    End Function

    ''' <summary>
    ''' Copies the base's width to each stanchion kit recorded for it and to that kit's hutch shelf
    ''' and overhead. With mouseUp True it sets kitWidth, HutchWidth or OverHeadWidth to BUWidth and
    ''' refetches part numbers from mUperStorage; otherwise it sets only pixel Width and repaints.
    ''' Nothing changes unless the base has a stanchion kit, the kit at position
    ''' baseStanchionKitsCount starts at the base's Left, and CurrentSelectedBaseTopWidth equals
    ''' currentSelectedBaseWidth.
    ''' </summary>
    Private Sub AlignUpperStoragesWithBaseUnit(ByVal CurrentBase As Integer, ByVal mouseUp As Boolean)
        With cBase(CurrentBase)
            If .hasStanchionKit = True Then
                If mouseUp = True Then
                    If .hasStanchionKit = True Then
                        ' Only the kit at the last recorded position is compared with the base's
                        ' Left; if it lines up, every kit at positions 1 to that count is resized
                        ' together.
                        If cStanchionKit(.StanchionKitsIndex(.baseStanchionKitsCount)).Left = .Left And
                            (CurrentSelectedBaseTopWidth = currentSelectedBaseWidth) Then

                            ' Positions are read from 1 to baseStanchionKitsCount, so slot 0 is
                            ' not touched here, and a count of 0 runs no iterations.
                            For i As Integer = 1 To .baseStanchionKitsCount
                                cStanchionKit(.StanchionKitsIndex(i)).kitWidth = .BUWidth
                                cStanchionKit(.StanchionKitsIndex(i)).Partnumber = mUperStorage.StanchionKitsPartnumber(.StanchionKitsIndex(i))
                                If cStanchionKit(.StanchionKitsIndex(i)).hasHutchShelf Then
                                    cHutchShelf(cStanchionKit(.StanchionKitsIndex(i)).HutchShelfIndex).HutchWidth = .BUWidth
                                    cHutchShelf(cStanchionKit(.StanchionKitsIndex(i)).HutchShelfIndex).Partnumber = mUperStorage.HutchShelfPartnumber(cStanchionKit(.StanchionKitsIndex(i)).HutchShelfIndex)
                                End If
                                If cStanchionKit(.StanchionKitsIndex(i)).hasOverhead Then
                                    cOverhead(cStanchionKit(.StanchionKitsIndex(i)).overheadIndex).OverHeadWidth = .BUWidth
                                    cOverhead(cStanchionKit(.StanchionKitsIndex(i)).overheadIndex).Partnumber = mUperStorage.OverheadPartnumber(cStanchionKit(.StanchionKitsIndex(i)).overheadIndex)
                                End If
                            Next


                        End If
                    End If
                Else        ' mouse move, align to dashed line objects
                    ' Same Left and width-equality test as on mouse up, but here only pixel widths
                    ' change and each control is refreshed at once so the drag redraws live.
                    If cStanchionKit(.StanchionKitsIndex(.baseStanchionKitsCount)).Left = .Left And
                                              (CurrentSelectedBaseTopWidth = currentSelectedBaseWidth) Then

                        For i As Integer = 1 To .baseStanchionKitsCount
                            cStanchionKit(.StanchionKitsIndex(i)).Width = .Width
                            cStanchionKit(.StanchionKitsIndex(i)).Refresh()
                            If cStanchionKit(.StanchionKitsIndex(i)).hasHutchShelf Then
                                cHutchShelf(cStanchionKit(.StanchionKitsIndex(i)).HutchShelfIndex).Width = .Width
                                cHutchShelf(cStanchionKit(.StanchionKitsIndex(i)).HutchShelfIndex).Refresh()
                            End If
                            If cStanchionKit(.StanchionKitsIndex(i)).hasOverhead Then
                                cOverhead(cStanchionKit(.StanchionKitsIndex(i)).overheadIndex).Width = .Width
                                cOverhead(cStanchionKit(.StanchionKitsIndex(i)).overheadIndex).Refresh()
                            End If
                        Next
                    End If
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Makes the storage top at TopIndex follow the base, but only when the top starts at the
    ''' base's Left and CurrentSelectedBaseTopWidth equals currentSelectedBaseWidth; otherwise
    ''' nothing happens, not even a refresh. mouseUp defaults to True, which commits the unit width,
    ''' the part number and its label, while False copies only the pixel Width.
    ''' </summary>
    Private Sub AlignStorageTopWithBaseUnit(ByVal TopIndex As Integer, ByVal currentBase As Integer, Optional ByVal mouseUp As Boolean = True)
        With cBase(currentBase)
            If cStorageTop(TopIndex).Left = .Left And (CurrentSelectedBaseTopWidth = currentSelectedBaseWidth) Then
                If mouseUp = True Then
                    cStorageTop(TopIndex).TopWidth = .BUWidth
                    cStorageTop(TopIndex).Partnumber = mBaseUnit.StorageTopPartnumber(TopIndex)
                    ' lblTopPartnumber is indexed by the same TopIndex as cStorageTop, so the
                    ' label shows the part number just assigned.
                    lblTopPartnumber(TopIndex).Text = cStorageTop(TopIndex).Partnumber
                Else
                    cStorageTop(TopIndex).Width = .Width
                End If
                cStorageTop(TopIndex).Refresh()
            End If
        End With
    End Sub


    ''' <summary>
    ''' Runs when the mouse is released on the horizontal handle, and the handle's Tag selects what
    ''' was being resized: a base, a storage top or a stanchion kit. The resize is committed only if
    ''' AllowDragResize was set. The flag is cleared first, so a repeated MouseUp commits nothing
    ''' more.
    ''' </summary>
    Private Sub lblHandleHorizontal_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblHandleHorizontal.MouseUp
        Dim TempRight As Integer
        If AllowDragResize = True Then
            AllowDragResize = False 'de-initiate it
            StatusHelptext.Text = ""

            Select Case lblHandleHorizontal.Tag.ToString

                ' currentSelectedBaseWidth serves as the width to measure the change against and
                ' to roll back to if the opposite base rejects it.
                Case "Base"

                    With cBase(currentBaseIndex)
                        ' BUWidth is replaced with whatever ResizeBaseToTheValidWidth returns for
                        ' the dragged pixel Width and configuration type.
                        .BUWidth = ResizeBaseToTheValidWidth(.Width, .BaseUnitConfigurationType, currentBaseIndex)
                        ' A StorageTopIndex below 0 means no top, and then the upper storages are
                        ' not realigned either.
                        If .StorageTopIndex >= 0 Then
                            AlignStorageTopWithBaseUnit(.StorageTopIndex, currentBaseIndex)
                            AlignUpperStoragesWithBaseUnit(currentBaseIndex, True)
                        End If
                        'Base unit changes size 
                        TempRight = .Width - currentSelectedBaseWidth ' find out which direction change
                        ' TempRight is the signed change in pixel width: growing a base from 240
                        ' to 300 gives +60, shrinking gives a negative value, and LastCaseRight
                        ' accumulates it.
                        LastCaseRight += TempRight  'add up this change
                        ' The following block applies only to the back-to-back planning model;
                        ' other models go straight to moving the objects on the right.
                        If AppPlanningModel = cStorage.PlanningModel.BackToBack Then 'add it to the far line of back to back
                            If boolShowTopView Then
                                If cBaseTopView(currentBaseIndex).Visible = True Then ' if memmory watching 
                                    cBaseTopView(currentBaseIndex).BUWidth = .BUWidth
                                    cBaseTopView(currentBaseIndex).Refresh()
                                End If
                            End If
                            ' An OppositeIndex below 0 means the base has no partner, so the width
                            ' check and all opposite-base updates are skipped.
                            If .OppositeIndex >= 0 Then 'B2B
                                ' The opposite base is passed first and the resized base second,
                                ' so the opposite base's height and configuration are checked
                                ' against the resized base's width string.
                                If CheckForMatchedWidth(.OppositeIndex, currentBaseIndex) = True Then
                                    cBase(.OppositeIndex).BUWidth = .BUWidth

                                Else
                                    ' Rollback: Width and BUWidth go back to
                                    ' currentSelectedBaseWidth, and the change added to
                                    ' LastCaseRight is taken out again. TempRight is zeroed so
                                    ' later totals see no change, and the opposite base's pixel
                                    ' Width is set to the restored value.
                                    MsgBox("The opposite base unit of the selected base unit has no matched width.", MsgBoxStyle.Information, "Resize Base Unit")
                                    .Width = currentSelectedBaseWidth
                                    .BUWidth = currentSelectedBaseWidth
                                    LastCaseRight -= TempRight
                                    TempRight = 0
                                    cBase(.OppositeIndex).Width = .BUWidth
                                    If .StorageTopIndex >= 0 Then
                                        AlignStorageTopWithBaseUnit(.StorageTopIndex, currentBaseIndex)
                                        AlignUpperStoragesWithBaseUnit(currentBaseIndex, True)
                                    End If
                                End If
                                If cBase(.OppositeIndex).StorageTopIndex >= 0 Then
                                    ' The opposite top only follows if it starts at the opposite
                                    ' base's Left.
                                    AlignStorageTopWithBaseUnit(cBase(.OppositeIndex).StorageTopIndex, .OppositeIndex)
                                    ' The opposite base's upper storages are realigned at unit
                                    ' width in both branches, after its BUWidth was copied or the
                                    ' widths were restored.
                                    AlignUpperStoragesWithBaseUnit(.OppositeIndex, True)
                                End If


                                If boolShowTopView Then
                                    If cBaseTopView(.OppositeIndex).Visible = True Then ' if memmory watching 
                                        ' The opposite top view takes the resized base's BUWidth,
                                        ' which after a rollback is the restored width.
                                        cBaseTopView(.OppositeIndex).BUWidth = .BUWidth
                                        cBaseTopView(.OppositeIndex).Refresh()
                                    End If
                                End If
                            End If

                            ' Runs for every back-to-back resize, with or without an opposite
                            ' base, adding the same change as LastCaseRight, or zero after a
                            ' rollback.
                            LastCaseRightSideOne += TempRight  'add up this change
                        End If

                        ' Objects to the right are shifted from the base's current Right edge, so
                        ' this must come after any rollback of Width.
                        MoveNextObjectUpToRight(.Right, currentBaseIndex)

                        ' Part-number labels are rebuilt for the resized base, repositioned for
                        ' all bases, and rebuilt for the opposite base when there is one.
                        setPartNumberLbl(currentBaseIndex)
                        SetAlllblPartNumberLocation()
                        If .OppositeIndex >= 0 Then setPartNumberLbl(.OppositeIndex) 'B2B
                        HideResizeHandle()
                        ' TempRight holds the settled change, which is zero after a rollback.
                        AddUpTrueLength(TempRight)
                        ' The top view is rebuilt only after widths and labels have settled.
                        If boolShowTopView Then
                            ShowTopView()

                        End If
                        ' TotalBaseWidth is recomputed last, after the neighbouring objects have
                        ' been moved.
                        TotalBaseWidth = TotalWidth()
                        .Refresh()
                    End With

                Case "Top"
                    ' A storage top is fitted by ResizeStorageTopToTheBase in the in-line model
                    ' and by ResizedStorageTopToTheBase_2 in every other model.
                    If AppPlanningModel = cStorage.PlanningModel.InLine Then
                        ResizeStorageTopToTheBase()
                    Else
                        ResizedStorageTopToTheBase_2()
                    End If
                    cStorageTop(currentBaseTopIndex).Refresh()
                    HideResizeHandle()

                ' A stanchion kit is fitted by ResizeStanchionKitToTheBase and then repainted at
                ' currentStanchionIndex.
                Case "StanchionKit"
                    ResizeStanchionKitToTheBase()
                    cStanchionKit(currentStanchionIndex).Refresh()
                    HideResizeHandle()

            End Select
        End If
        ' These two lines run even when no drag was active, so a stray MouseUp still hides the bar
        ' and restores the default status image.
        lblBar.Visible = False
        StatusHelptext.Image = My.Resources.Resources.Button_Default
    End Sub

    ''' <summary>
    ''' Hides the labels for indices 0 to 9, the same upper bound StanchionKitSpan0BaseUnit checks
    ''' for base indices.
    ''' </summary>
    Private Sub HidTotalHeightLabel()
        For i As Integer = 0 To 9
            lblTotalStorageHeight(i).Visible = False
        Next

    End Sub

    ''' <summary>
    ''' Places the total-height label for base i just above its stack on pnlRoom, drawing height at
    ''' 5 pixels per unit. For example, with BOTTOMPOINT 500, TotalHeight 30 and a label 13 pixels
    ''' high, the label's top is 500 - 150 - 13 - 2 = 335 and its text reads 30'' H. An invisible
    ''' base leaves its label untouched.
    ''' </summary>
    Private Sub setTotalHeightLabel(ByVal i As Integer)
        With cBase(i)
            If .Visible = True Then
                With lblTotalStorageHeight(i)
                    .Parent = pnlRoom
                    .Location = New Point(cBase(i).Left, BOTTOMPOINT - cBase(i).TotalHeight * 5 - .Height - 2)
                    .Text = cBase(i).TotalHeight.ToString & "'' H"
                    ' A side-two base gets a positioned label that stays hidden; any other
                    ' location shows it.
                    If cBase(i).StorageLocation = cStorage.StorageLocations.SideTwo Then
                        .Visible = False
                    Else
                        .Visible = True
                    End If
                End With
            End If
        End With

    End Sub

    ''' <summary>
    ''' Attaches the current stanchion kit to base b as span theSpan and copies the base's
    ''' BeforeShort, BeforeTall and IsLastCase flags to it. It then detaches up to two placed
    ''' neighbours that still list this kit as their first kit. On the front side it searches to the
    ''' right (b+1, b+2), otherwise to the left (b-1, b-2). A detached neighbour loses its kit and
    ''' overhead links, and its total height falls back to the base height plus the storage top.
    ''' </summary>
    Private Sub StanchionKitSpan0BaseUnit(ByVal b As Integer, ByVal theSpan As Integer)

        cStanchionKit(currentStanchionIndex).BeforeShort = cBase(b).BeforeShort
        cStanchionKit(currentStanchionIndex).BeforeTall = cBase(b).BeforeTall
        cStanchionKit(currentStanchionIndex).IsLastCase = cBase(b).IsLastCase
        cStanchionKit(currentStanchionIndex).Span = theSpan  'show the Span number
        ' spanBaseIndex maps a span number to the base it covers; the neighbour loop below may
        ' clear entries 1 and 2 of this map.
        cStanchionKit(currentStanchionIndex).spanBaseIndex(theSpan) = b  'store the base index of the storage kit

        ' i is the distance from b, so at most two neighbours on one side are examined.
        For i As Integer = 1 To 2 'right

            If workingOnSide = cStorage.StorageSide.Front Then 'check if one of cases has already has stanchion kit 
                If b + i <= 9 Then
                    With cBase(b + i)
                        If .Placed = True Then
                            ' Only a neighbour whose StanchionKitsIndex(1) is the current kit is
                            ' detached; a neighbour holding a different kit is left alone.
                            If .hasStanchionKit = True And .StanchionKitsIndex(1) = currentStanchionIndex Then
                                ' TotalHeight is in the units setTotalHeightLabel multiplies by 5,
                                ' so the storage top height is divided by 5. CInt rounds to the
                                ' nearest whole number, half to even, so a StorageTopHeight of 12
                                ' adds 2.
                                .TotalHeight = CInt(ConvertBaseunitHeight_BH_str(.BUHeight)) + CInt(StorageTopHeight / 5) 'Convert to total ray
                                .hasStanchionKit = False
                                .hasOverhead = False
                                .OverheadIndex = -1
                                ' reuse one of the current kit span one case, get rid of spans from another case
                                cStanchionKit(currentStanchionIndex).spanBaseIndex(i) = -1
                                ' The count is zeroed and all four slots 0 to 3 are cleared, and
                                ' each kit still recorded in a slot also loses its span entry i
                                ' and its overhead link.
                                .baseStanchionKitsCount = 0
                                For j As Integer = 0 To 3
                                    If .StanchionKitsIndex(j) >= 0 Then
                                        cStanchionKit(.StanchionKitsIndex(j)).spanBaseIndex(i) = -1
                                        cStanchionKit(.StanchionKitsIndex(j)).hasOverhead = False
                                        cStanchionKit(.StanchionKitsIndex(j)).overheadIndex = -1
                                    End If
                                    .StanchionKitsIndex(j) = -1
                                Next
                            End If

                        End If
                    End With
                Else

                    ' i only grows, so once b+i passes 9 every later i would too, and the loop
                    ' stops.
                    Exit For
                End If
            Else
                ' On any side other than the front, the same detaching is done for the bases to
                ' the left.
                If b - i >= 0 Then
                    With cBase(b - i)
                        If .Placed = True Then
                            If .hasStanchionKit = True And .StanchionKitsIndex(1) = currentStanchionIndex Then
                                .TotalHeight = CInt(ConvertBaseunitHeight_BH_str(.BUHeight)) + CInt(StorageTopHeight / 5) 'Convert to total ray
                                .hasStanchionKit = False
                                .hasOverhead = False
                                .OverheadIndex = -1
                                ' reuse one of the current kit span one case, get rid of spans from another case
                                cStanchionKit(currentStanchionIndex).spanBaseIndex(i) = -1
                                .baseStanchionKitsCount = 0
                                For j As Integer = 0 To 3
                                    If .StanchionKitsIndex(j) >= 0 Then
                                        cStanchionKit(.StanchionKitsIndex(j)).spanBaseIndex(i) = -1
                                        cStanchionKit(.StanchionKitsIndex(j)).hasOverhead = False
                                        cStanchionKit(.StanchionKitsIndex(j)).overheadIndex = -1
                                    End If
                                    .StanchionKitsIndex(j) = -1

                                Next

                            End If
                        End If
                    End With

                Else
                    ' Once b-i drops below 0, every later i is out of range too.
                    Exit For
                End If
            End If
        Next
    End Sub


End Class
