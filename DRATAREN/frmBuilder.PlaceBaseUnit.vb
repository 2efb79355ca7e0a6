' Places a base storage unit on the builder's room panel and keeps its part-number labels and
' option-status icons in step with the unit's data. PlaceBaseUnit claims a free slot in the shared
' cBase array and fills it from the chosen configuration. It then lays the unit out either in one
' line (front or back) or on an opposite side, and hands off to the label, icon, catalog,
' property-window and storage-top routines. setPartNumberLbl relies on SetBackPartnumberLbl for
' the finished back, and SetPicOptionImage seeds placeholder option data through
' BaseOptionsIncomplete and its sibling routines whenever a unit has no options counted.
' Form-level state such as baseCount, LastCaseRight, TrueLength and currentBaseIndex is read and
' advanced here, so the order of those updates matters.
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Drawing
Imports PBComm.OCMComm
Imports PBComm.PBDBA.DBA
Imports System.Math
Imports C1.Win.C1Command

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region "Form Variable"
#Region " declare arrayed labels - Label, controlbox"

#End Region
#Region " declare arrayed PIC images"
#End Region
#Region "Variable used in the form"
#End Region
#End Region

#Region "Privaate Sub"
    ''' <summary>
    ''' Rebuilds the labels and option icons for base slot I. The part number is recomputed from
    ''' BaseUnitPartNumber and written back into cBase(I) before it is shown, so the label and the
    ''' unit agree. Every label is reparented and raised even when it ends up hidden.
    ''' </summary>
    Private Sub setPartNumberLbl(ByVal I As Integer)
        Dim FirstInLine As Boolean
        With cBase(I)
            ' FirstInLine is true only for units on the location being worked on. It drives the
            ' visibility of the main and accessory-shelf labels below, so units on the other
            ' location keep their labels hidden.
            If .StorageLocation = workingOnLocation Then
                FirstInLine = True
            Else
                FirstInLine = False
            End If
            .Partnumber = BaseUnitPartNumber(I)
            lblBasePartNumber(I).Visible = FirstInLine
            lblBasePartNumber(I).Text = .Partnumber
            ' Reparenting to pnlRoom and calling BringToFront puts the label on the same panel as
            ' the base control and stacks it above it.
            lblBasePartNumber(I).Parent = pnlRoom
            lblBasePartNumber(I).BringToFront()
            picOptionBase(I).Parent = pnlRoom
            picOptionBase(I).BringToFront()
            ' The option icon copies the label's visibility, so a status icon never appears
            ' without its part number.
            picOptionBase(I).Visible = lblBasePartNumber(I).Visible
            ' The finished-back label is handled separately. Its visibility depends only on
            ' HasFinishedBack, not on FirstInLine.
            SetBackPartnumberLbl(I)
            ' Shelf 1 controls are shown when either a part number is stored or the quantity is
            ' above zero; otherwise all three are hidden. A unit with quantity 2 but an empty
            ' stored number gets its number computed inside this block.
            If cBase(I).AccessoryShelfPartNumber1 <> "" Or cBase(I).AccessoryShelf1 > 0 Then
                With lblAccessoryShelf1Partnumber(I)
                    .Visible = FirstInLine
                    ' This writes to the base unit, not to the label named in the With block.
                    cBase(I).AccessoryShelfPartNumber1 = BaseAccessoryShelfPartnumber1(I)
                    .Text = cBase(I).AccessoryShelfPartNumber1
                    .Parent = pnlRoom
                    .BringToFront()
                End With
                With picOptAccessoryShelf1(I)
                    .Visible = FirstInLine
                    .Parent = pnlRoom
                    .BringToFront()
                End With
                With lblAccessoryShelf1QTY(I)
                    .Visible = FirstInLine
                    ' The quantity is shown as plain integer text, so 3 shelves display as "3".
                    .Text = cBase(I).AccessoryShelf1.ToString
                    .Parent = pnlRoom
                    .BringToFront()
                End With
            Else
                lblAccessoryShelf1Partnumber(I).Visible = False
                picOptAccessoryShelf1(I).Visible = False
                lblAccessoryShelf1QTY(I).Visible = False
            End If

            ' Shelf 2 follows the same rule as shelf 1: a non-empty part number or a positive
            ' quantity shows the controls and regenerates the number.
            If cBase(I).AccessoryShelfPartNumber2 <> "" Or cBase(I).AccessoryShelf2 > 0 Then
                With lblAccessoryShelf2Partnumber(I)
                    .Visible = FirstInLine
                    cBase(I).AccessoryShelfPartNumber2 = BaseAccessoryShelfPartnumber2(I)
                    .Text = cBase(I).AccessoryShelfPartNumber2
                    .Parent = pnlRoom
                    .BringToFront()
                End With
                With picOptAccessoryShelf2(I)
                    .Visible = FirstInLine
                    .Parent = pnlRoom
                    .BringToFront()
                End With
                With lblAccessoryShelf2QTY(I)
                    .Visible = FirstInLine
                    .Text = cBase(I).AccessoryShelf2.ToString
                    .Parent = pnlRoom
                    .BringToFront()
                End With
            Else
                lblAccessoryShelf2Partnumber(I).Visible = False
                picOptAccessoryShelf2(I).Visible = False
                lblAccessoryShelf2QTY(I).Visible = False
            End If
            ' Positioning runs last, after every label for the slot has its final text and
            ' visibility.
            SetBasePartNumberLblLocation(I)
        End With
    End Sub
    ''' <summary>
    ''' When the unit has a finished back, its back part number is recomputed, stored on the unit
    ''' and shown along with its option icon. Otherwise both are hidden.
    ''' </summary>
    Private Sub SetBackPartnumberLbl(ByVal I As Integer)
        If cBase(I).HasFinishedBack Then
            cBase(I).FinishedBackPartNumber = BaseUnitBackPartnumber(I)
            With lblBackPartnumber(I)
                .Parent = pnlRoom
                .Visible = True
                .Text = cBase(I).FinishedBackPartNumber
                .BringToFront()
            End With
            With picOptionBaseBack(I)
                .Parent = pnlRoom
                .Visible = lblBackPartnumber(I).Visible
                .BringToFront()
            End With
        Else
            lblBackPartnumber(I).Visible = False
            ' The text is cleared as well as hidden, so no earlier back number stays in the label.
            lblBackPartnumber(I).Text = ""
            picOptionBaseBack(I).Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Places a new base unit using the chosen configuration. With the InLine model the unit joins
    ''' the current run; with any other model it goes on SideOne or SideTwo and is paired with the
    ''' unit opposite it. Cancelling the option window clears the slot and its storage top and
    ''' returns before any count or position changes. Any exception is reported in a message box
    ''' instead of being passed on.
    ''' </summary>
    Private Sub PlaceBaseUnit(ByVal bt As cStorage.BaseUnitConfiguration, ByVal bh As cStorage.BaseUnitHeight, _
                              ByVal sw As cStorage.StorageWidthType, ByVal OL As cStorage.OpenBoxLocation,
                              ByVal DH As cStorage.HingedDoorHeight, ByVal PL As cStorage.SlidingDoorProud, _
                              ByVal e As MouseEventArgs, ByVal md As cStorage.PlanningModel)
        Try
            ' A return of 100 is the case this method reports as the maximum number of base units
            ' reached.
            currentBaseIndex = AvailableBaseUnit()
            If currentBaseIndex <> 100 Then
                With cBase(currentBaseIndex)
                    If md = cStorage.PlanningModel.InLine Then
                        .BaseUnitConfigurationType = bt
                        ' Index takes baseCount before baseCount is increased further down, so the
                        ' first unit gets 0 and the next gets 1. Index is the placement order, not
                        ' the slot number.
                        .Index = baseCount
                        .BUHeight = bh
                        .TotalHeight = ConvertBaseunitHeight_BH_str(.BUHeight)
                        .WidthType = sw
                        ' The width value comes from the form-level NewBaseUnitWidth; the sw
                        ' argument only sets WidthType.
                        .BUWidth = NewBaseUnitWidth
                        .OpenLocation = OL
                        .DoorHeight = DH
                        .Sliding = PL
                        ' The attachment dialog opens modally for the first unit placed or when
                        ' newType is set. Resetting newType skips the dialog for later placements.
                        If newType = True Or baseCount = 0 Then
                            Dim objShowAttachment As frmAttachment
                            objShowAttachment = New frmAttachment
                            objShowAttachment.ShowDialog()
                            newType = False
                        End If
                        ' A False result from the option window means cancel. The pending storage
                        ' top and this slot are cleared and the method exits before the unit is
                        ' parented or counted.
                        If ShowOptionWindow = True Then
                            If ShowBaseOptionWindow(True) = False Then
                                ClearStorageTop(currentBaseTopIndex)
                                ClearBaseUnit(currentBaseIndex)
                                Exit Sub
                            End If
                        End If
                        .Parent = pnlRoom
                        ' Bottoms are aligned on a shared floor line. For example, BOTTOMPOINT 500
                        ' and Height 180 give a top of 320.
                        TOPPOINT = BOTTOMPOINT - .Height
                        ' On the front, each unit starts at LastCaseRight, which then moves to the
                        ' unit's Right. A unit 120 wide placed at 40 moves LastCaseRight to 160,
                        ' so the next unit abuts it.
                        If workingOnSide = cStorage.StorageSide.Front Then
                            .Location = New Point(LastCaseRight, TOPPOINT)
                            LastCaseRight = .Right
                        Else
                            ' On any other side, the new unit goes to the left margin and every
                            ' slot from currentBaseIndex-1 down to 0 is pushed right, each
                            ' starting at the previous one's Right. With WHITE_SPACE 10 and a new
                            ' unit 100 wide, the next slot down starts at 110; if that slot is 80
                            ' wide, the one after starts at 190.
                            Dim TempLeft As Integer
                            Dim I As Integer
                            .Location = New Point(WHITE_SPACE, TOPPOINT)
                            TempLeft = .Right
                            For I = currentBaseIndex To 0 Step -1
                                If I <> currentBaseIndex Then
                                    cBase(I).Left = TempLeft
                                    TempLeft = cBase(I).Right
                                End If
                            Next
                            '-----------------------------------------
                            ' Nov 17, 08
                            ' Line the storage top with the base unit
                            ' when the storage back is placed
                            Dim X As Integer
                            ' Because the bases moved, each storage top is moved to the Left of
                            ' its FirstBaseIndex base. Each stanchion kit is realigned the same
                            ' way, and its hutch shelf and overhead follow the kit's new Left.
                            For I = 0 To baseCount - 1
                                If cBase(I).hasStorageTop = True _
                                    AndAlso cBase(I).StorageTopIndex >= 0 Then
                                    cStorageTop(cBase(I).StorageTopIndex).Left = _
                                            cBase(cStorageTop(cBase(I).StorageTopIndex).FirstBaseIndex).Left
                                End If
                                If cBase(I).hasStanchionKit = True Then
                                    X = cBase(I).baseStanchionKitsCount
                                    If X > 0 Then
                                        ' Kit indexes are read from StanchionKitsIndex 1 through
                                        ' baseStanchionKitsCount, so that array is used from index
                                        ' 1. A count of zero skips the loop.
                                        For IK As Integer = 1 To cBase(I).baseStanchionKitsCount
                                            cStanchionKit(cBase(I).StanchionKitsIndex(IK)).Left = _
                                                    cBase(cStanchionKit(cBase(I).StanchionKitsIndex(IK)).FirstBaseIndex).Left
                                            cStanchionKit(cBase(I).StanchionKitsIndex(IK)).Refresh()
                                            If cStanchionKit(cBase(I).StanchionKitsIndex(IK)).hasHutchShelf = True Then
                                                cHutchShelf(cStanchionKit(cBase(I).StanchionKitsIndex(IK)).HutchShelfIndex).Left = cStanchionKit(cBase(I).StanchionKitsIndex(IK)).Left
                                                cHutchShelf(cStanchionKit(cBase(I).StanchionKitsIndex(IK)).HutchShelfIndex).Refresh()

                                            End If
                                            If cStanchionKit(cBase(I).StanchionKitsIndex(IK)).hasOverhead = True Then
                                                cOverhead(cStanchionKit(cBase(I).StanchionKitsIndex(IK)).overheadIndex).Left = cStanchionKit(cBase(I).StanchionKitsIndex(IK)).Left
                                                cOverhead(cStanchionKit(cBase(I).StanchionKitsIndex(IK)).overheadIndex).Refresh()

                                            End If
                                        Next
                                    End If
                                End If
                            Next

                            ' All labels are repositioned together, since every base in the run
                            ' may have shifted.
                            SetAlllblPartNumberLocation()
                        End If

                        ChangeUpperRightLegPicture(currentBaseIndex)
                        .Visible = True
                        ' The in-line unit is sent to the back, so labels and attachments on
                        ' pnlRoom draw over it.
                        .SendToBack()
                        .Placed = True
                        StorageSideOneLastIndex = .Index
                        setPartNumberLbl(currentBaseIndex)
                        .IsLastCase = True
                        .StorageLocation = workingOnLocation
                        ' baseCount is advanced only after the labels are set; Index was already
                        ' taken above.
                        baseCount = baseCount + 1
                        .Invalidate()
                        .Refresh()
                        ' TotalBaseWidth grows by Width/5 rounded to the nearest integer. For
                        ' example, a width of 123 adds 25 and a width of 122 adds 24.
                        TotalBaseWidth = TotalBaseWidth + CInt(.Width / 5)
                        If newType = True Then
                            cboTypes.Text = ""
                        End If

                        pnlRoom.Invalidate()
                        ShowResizeHandles(cBase(currentBaseIndex), "Base")
                        ' The catalog is read only in catalog view. The first flag is True for the
                        ' unit's own part number and False for its finished back.
                        If boolCatalogView = True Then
                            CatalogReader(currentBaseIndex, .Partnumber, True, False, False, False, False, False, False, False, False)
                        End If
                        SetPicOptionImage(currentBaseIndex)
                        If .HasFinishedBack = True Then
                            If boolCatalogView = True Then
                                CatalogReader(currentBaseIndex, .FinishedBackPartNumber, False, False, False, False, False, False, False, False, False)
                            End If
                            SetPicOptionImage(currentBaseIndex)
                        End If

                        ShowPropertyWindow(lowerStoragePropetyText, currentBaseIndex, -1, -1, False)
                        ' The storage top is placed only for a new unit that has one. NewBaseUnit
                        ' is cleared below, so this happens once per new unit.
                        If .hasStorageTop = True And NewBaseUnit = True Then
                            .StorageTopIndex = currentBaseTopIndex
                            PlaceStorageTopOnBase(currentBaseTopIndex)
                        End If
                        ' TrueLength adds the full width. Its label is refreshed only once the
                        ' total exceeds DefinedLength.
                        TrueLength = TrueLength + .Width
                        If TrueLength > DefinedLength Then
                            SetTrueLengthLabel()
                        End If
                        setTotalHeightLabel(currentBaseIndex)
                        AccessoryShelf1OptionsIncomplete(currentBaseIndex)
                        AccessoryShelf2OptionsIncomplete(currentBaseIndex)
                        typeChanged = True
                        NewBaseUnit = False
                        ClearStatusText()
                        CheckBaseUnitAttachment(False)
                        pnlRoom.Refresh()
                        ' Previous and next links are recomputed for every placed unit in slots 0
                        ' through 9, because a back placement can reorder the whole run.
                        For I As Integer = 0 To 9
                            If cBase(I).Placed = True Then
                                cBase(I).PreviousIndex = FindPreviousStorageIndex(I)
                                cBase(I).NextIndex = FindNextStorageIndex(I)
                            End If
                        Next
                    Else
                        '========================================
                        ' Nov 18, 08
                        ' opposite placement
                        ' - check matched width/height before continue
                        ' else remove the base
                        ' - placement order
                        '           Base 1  ->  Base 5
                        '           Base 2  ->  Base 6
                        '           Base 3  ->  Base 7     
                        '           Base 4  ->  Base 8
                        '========================================
                        .BaseUnitConfigurationType = bt
                        ' On opposite placement the unit is forced to face front with no finished
                        ' back before the option window opens.
                        .Index = baseCount
                        .BUHeight = bh
                        .TotalHeight = ConvertBaseunitHeight_BH_str(.BUHeight)
                        .WidthType = sw
                        .BUWidth = NewBaseUnitWidth
                        .OpenLocation = OL
                        .DoorHeight = DH
                        .Sliding = PL
                        .FacingFront = True
                        .HasFinishedBack = False

                        ' No attachment dialog opens on this path; newType is only cleared.
                        If newType = True Or baseCount = 0 Then
                            newType = False
                        End If
                        If ShowOptionWindow = True Then
                            If ShowBaseOptionWindow(True) = False Then
                                ClearStorageTop(currentBaseTopIndex)
                                ClearBaseUnit(currentBaseIndex)
                                Exit Sub
                            End If
                        End If
                        ' If optional is cancel for this new base unit
                        ' return without placement

                        .Parent = pnlRoom
                        .Visible = True
                        .StorageLocation = workingOnLocation
                        TOPPOINT = BOTTOMPOINT - .Height
                        ' Only side-one units add to TrueLength. On both sides the opposite link
                        ' is written both ways when FindOppositeStorageIndex finds a unit, that
                        ' is, when it returns 0 or more.
                        If workingOnLocation = cStorage.StorageLocations.SideOne Then
                            sideOnebaseCount = sideOnebaseCount + 1
                            .Location = New Point(LastCaseRightSideOne, TOPPOINT)
                            .OppositeIndex = FindOppositeStorageIndex(currentBaseIndex)
                            If .OppositeIndex >= 0 Then cBase(.OppositeIndex).OppositeIndex = currentBaseIndex
                            TrueLength = TrueLength + .Width
                            If TrueLength > DefinedLength Then
                                SetTrueLengthLabel()
                            End If
                        Else
                            sideTwobaseCount = sideTwobaseCount + 1
                            .Location = New Point(LastCaseRightSideTwo, TOPPOINT)
                            .OppositeIndex = FindOppositeStorageIndex(currentBaseIndex)
                            If .OppositeIndex >= 0 Then cBase(.OppositeIndex).OppositeIndex = currentBaseIndex
                        End If
                        ChangeUpperRightLegPicture(currentBaseIndex)
                        .BringToFront()
                        .Placed = True
                        ' On side one the previous unit's NextIndex is pointed at this unit. On
                        ' side two the next unit's PreviousIndex is updated instead, and the
                        ' opposite unit is marked SetAtBack.
                        If workingOnLocation = cStorage.StorageLocations.SideOne Then
                            .PreviousIndex = FindPreviousStorageIndex(currentBaseIndex)
                            .NextIndex = FindNextStorageIndex(currentBaseIndex)
                            If .PreviousIndex >= 0 Then cBase(.PreviousIndex).NextIndex = currentBaseIndex
                        Else
                            .PreviousIndex = FindPreviousStorageIndex(currentBaseIndex)
                            .NextIndex = FindNextStorageIndex(currentBaseIndex)
                            If .NextIndex >= 0 Then cBase(.NextIndex).PreviousIndex = currentBaseIndex
                            If .OppositeIndex >= 0 Then cBase(.OppositeIndex).SetAtBack = True
                        End If

                        .IsLastCase = True
                        .Invalidate()
                        .Refresh()
                        ' Dec 02,08
                        ' set to back all attachments placed on the opposite storage
                        If .OppositeIndex >= 0 Then
                            If cBase(.OppositeIndex).hasStanchionKit = True Then
                                For k As Integer = 1 To cBase(.OppositeIndex).baseStanchionKitsCount
                                    cStanchionKit(cBase(.OppositeIndex).StanchionKitsIndex(k)).SetAtBack = True
                                    If cStanchionKit(cBase(.OppositeIndex).StanchionKitsIndex(k)).hasHutchShelf = True Then
                                        cHutchShelf(cStanchionKit(cBase(.OppositeIndex).StanchionKitsIndex(k)).HutchShelfIndex).SetAtBack = True
                                    End If
                                Next
                            End If
                            If cBase(.OppositeIndex).hasOverhead = True Then
                                cOverhead(cBase(.OppositeIndex).OverheadIndex).SetAtBack = True
                            End If
                            If cBase(.OppositeIndex).hasStorageTop = True Then
                                cStorageTop(cBase(.OppositeIndex).StorageTopIndex).SetAtBack = True
                            End If
                        End If
                        ' After an opposite placement the attachment option goes back to free
                        ' standing.
                        APPAttachmentOption = cStorage.AttachmentOptions.Free_Standing

                        setPartNumberLbl(currentBaseIndex)
                        baseCount = baseCount + 1
                        TotalBaseWidth = TotalBaseWidth + CInt(.Width / 5)
                        If newType = True Then

                            cboTypes.Text = ""
                        End If

                        pnlRoom.Invalidate()
                        ShowResizeHandles(cBase(currentBaseIndex), "Base")

                        If boolCatalogView = True Then
                            CatalogReader(currentBaseIndex, .Partnumber, True, False, False, False, False, False, False, False, False)
                        End If
                        SetPicOptionImage(currentBaseIndex)
                        If .HasFinishedBack = True Then
                            If boolCatalogView = True Then
                                CatalogReader(currentBaseIndex, .FinishedBackPartNumber, False, False, False, False, False, False, False, False, False)
                            End If
                            SetPicOptionImage(currentBaseIndex)
                        End If
                        ShowPropertyWindow(lowerStoragePropetyText, currentBaseIndex, -1, -1, False)
                        If .hasStorageTop = True And NewBaseUnit = True Then
                            .StorageTopIndex = currentBaseTopIndex
                            PlaceStorageTopOnBase(currentBaseTopIndex)
                        End If
                        AccessoryShelf1OptionsIncomplete(currentBaseIndex)
                        AccessoryShelf2OptionsIncomplete(currentBaseIndex)
                        typeChanged = True
                        NewBaseUnit = False
                        ClearStatusText()
                        CheckBaseUnitAttachment(False)
                        If workingOnLocation = cStorage.StorageLocations.SideOne Then

                            ' LastCaseRightSideOne moves to this unit's Right. In top view, filler
                            ' panel 1 is right-aligned to the last side-one unit: Right 600 and
                            ' Width 20 give a Left of 580.
                            LastCaseRightSideOne = .Right
                            setTotalHeightLabel(currentBaseIndex)
                            StorageSideOneLastIndex = .Index
                            If boolShowTopView = True Then
                                cFillerPanel(1).Left = _
                                    cBase(StorageSideOneLastIndex).Right - _
                                    cFillerPanel(1).Width
                            End If
                        Else
                            ' Dec 04,08
                            If .OppositeIndex >= 0 AndAlso cBase(.OppositeIndex).NextIndex >= 0 Then
                                If sideOnebaseCount > sideTwobaseCount Then
                                    LastCaseRightSideTwo = cBase(cBase(.OppositeIndex).NextIndex).Left
                                End If
                            End If
                            StorageSideTwoLastIndex = .Index

                        End If
                        ' Nov 28, 08
                        ' Check width/height match when place the base on the
                        ' opposite side
                        If .OppositeIndex >= 0 Then
                            ' A unit whose width or height does not match its opposite is
                            ' rejected. The user is told, its storage top and slot are cleared,
                            ' and the method exits.
                            If CheckForMatchedWidth(currentBaseIndex, .OppositeIndex) = False _
                            Or checkForMatchedHeight(currentBaseIndex, .OppositeIndex) = False Then
                                MsgBox("the base unit's width/height does not match the opposite base unit." + Chr(13) + _
                                       "Please select a base unit that has the same size as opposite base unit.", MsgBoxStyle.Information, _
                                       "Width/Height not match")
                                If .hasStorageTop = True Then
                                    ClearStorageTop(.StorageTopIndex)
                                End If
                                ClearBaseUnit(currentBaseIndex)
                                Exit Sub
                            Else
                                '========================================
                                ' 03 Dec 09
                                ' make sure base properties are the same
                                ' ========================================
                                If .BUWidth <> cBase(.OppositeIndex).BUWidth Then
                                    .BUWidth = cBase(.OppositeIndex).BUWidth
                                    If .hasStorageTop Then cStorageTop(.StorageTopIndex).TopWidth = .BUWidth
                                End If
                                If .BUHeight <> cBase(.OppositeIndex).BUHeight Then
                                    .BUHeight = cBase(.OppositeIndex).BUHeight
                                    lblTotalStorageHeight(currentBaseIndex).Top = lblTotalStorageHeight(.OppositeIndex).Top
                                    .Top = cBase(.OppositeIndex).Top
                                    ' The top sits one pixel above the base: a base Top of 320 and
                                    ' a top Height of 40 give 279.
                                    If .hasStorageTop Then cStorageTop(.StorageTopIndex).Top = .Top - cStorageTop(.StorageTopIndex).Height - 1
                                End If
                                ' Part numbers are regenerated after the copy, so they reflect the
                                ' matched size.
                                .Partnumber = BaseUnitPartNumber(currentBaseIndex)
                                lblBasePartNumber(currentBaseIndex).Text = .Partnumber
                                If .hasStorageTop Then
                                    cStorageTop(.StorageTopIndex).Partnumber = StorageTopPartnumber(.StorageTopIndex)
                                    lblTopPartnumber(.StorageTopIndex).Text = cStorageTop(.StorageTopIndex).Partnumber
                                End If

                            End If
                        End If
                        If boolShowTopView Then ShowTopView(currentBaseIndex)
                    End If
                End With
                pnlRoom.Refresh()
            Else
                ' maximum unit
                MsgBox("Max unit of Base Storage has reached.", vbInformation, "Base Unit")
            End If
        Catch ex As Exception
            ' The full exception text and its message are both shown, and placement stops.
            MsgBox(ex.ToString & vbCr & ex.Message, vbCritical, "Place Base Unit")
        End Try

    End Sub
    ' Nov 18, 08
    ' checking gnaging bracket attachment
    Private Function AddGangingBracket(ByVal CurrentBase As Integer) As Boolean
        ' Returns True only when at least two bases are placed and the unit is One_High. The
        ' neighbour, taken as slot currentBaseIndex - 1, and this unit must both be attachment
        ' type A and face opposite ways. Every other case returns False.
        Dim RightSite As Integer
        With cBase(CurrentBase)
            If baseCount >= 2 Then
                RightSite = currentBaseIndex - 1

                Select Case .BUHeight
                    Case cStorage.BaseUnitHeight.One_High
                        ' If New base unit is Front of left hand base unit is backstorage
                        If cBase(RightSite).attachmentType = BaseUnit.AttachmentTypes.A AndAlso _
                            .attachmentType = BaseUnit.AttachmentTypes.A AndAlso _
                            .FacingFront <> cBase(RightSite).FacingFront _
                        Then
                            Return True
                        End If

                    ' The One_One_Half_High and Two_High cases have no checks, so they fall
                    ' through to False.
                    Case cStorage.BaseUnitHeight.One_One_Half_High

                        ' BU4546
                    Case cStorage.BaseUnitHeight.Two_High
                        ' BU73
                End Select
            End If
        End With
        Return False
    End Function
    ''' <summary>
    ''' Each optional index of 0 or more selects one kind of item; the default of -1 skips it.
    ''' Several kinds can be updated in one call. For each kind, a zero option counter first seeds
    ''' placeholder data, and the Complete flag then picks the Complete or Incomplete image.
    ''' </summary>
    Private Sub SetPicOptionImage(Optional ByVal b As Integer = -1, Optional ByVal t As Integer = -1, _
                    Optional ByVal s As Integer = -1, Optional ByVal h As Integer = -1, _
                    Optional ByVal o As Integer = -1, Optional ByVal sh1 As Integer = -1, _
                    Optional ByVal sh2 As Integer = -1)
        If b >= 0 Then
            With cBase(b)
                If .ON_Counter = 0 Then
                    BaseOptionsIncomplete(b)
                End If

                If Not .Complete Then
                    picOptionBase(b).Image = My.Resources.Incomplete
                Else
                    picOptionBase(b).Image = My.Resources.Complete
                End If
                ' Dec 01,08
                If .HasFinishedBack = True Then
                    If .StorageBack_ON_Counter = 0 Then
                        BaseOptionsIncomplete(b, True)
                    End If
                    If Not .StorageBack_Complete Then
                        picOptionBaseBack(b).Image = My.Resources.Incomplete
                    Else
                        picOptionBaseBack(b).Image = My.Resources.Complete
                    End If
                End If
            End With
        End If
        If t >= 0 Then
            With cStorageTop(t)
                If .ON_Counter = 0 Then
                    BaseTopOptionsIncomplete(t)
                End If
                If Not .Complete Then
                    picOptionBaseTop(t).Image = My.Resources.Incomplete
                Else
                    picOptionBaseTop(t).Image = My.Resources.Complete
                End If
            End With
        End If
        If s >= 0 Then
            With cStanchionKit(s)
                If .ON_Counter = 0 Then
                    StanchionKitOptionsIncomplete(s)
                End If
                If Not .Complete Then
                    picOptionStanchionKit(s).Image = My.Resources.Incomplete
                Else
                    picOptionStanchionKit(s).Image = My.Resources.Complete
                End If
            End With
        End If
        If h >= 0 Then
            With cHutchShelf(h)
                If .ON_Counter = 0 Then
                    HutchshelfOptionsIncomplete(h)
                End If
                If Not .Complete Then
                    picOptionHutchshelf(h).Image = My.Resources.Incomplete
                Else
                    picOptionHutchshelf(h).Image = My.Resources.Complete
                End If
            End With
        End If
        If o >= 0 Then
            With cOverhead(o)
                If .ON_Counter = 0 Then
                    OverheadOptionsIncomplete(o)
                End If
                If Not .Complete Then
                    picOptionOverhead(o).Image = My.Resources.Incomplete
                Else
                    picOptionOverhead(o).Image = My.Resources.Complete
                End If
            End With
        End If
        ' The sh1 and sh2 values index cBase, because accessory shelf options are stored on the
        ' base unit itself.
        If sh1 >= 0 Then
            With cBase(sh1)
                If .AccessoryShelf1_ON_Counter = 0 Then
                    AccessoryShelf1OptionsIncomplete(sh1)
                End If
                If Not .AccessoryShelf1_Complete Then
                    picOptAccessoryShelf1(sh1).Image = My.Resources.Incomplete
                Else
                    picOptAccessoryShelf1(sh1).Image = My.Resources.Complete
                End If
            End With
        End If
        If sh2 >= 0 Then
            With cBase(sh2)
                If .AccessoryShelf2_ON_Counter = 0 Then
                    AccessoryShelf2OptionsIncomplete(sh2)
                End If
                If Not .AccessoryShelf2_Complete Then
                    picOptAccessoryShelf2(sh2).Image = My.Resources.Incomplete
                Else
                    picOptAccessoryShelf2(sh2).Image = My.Resources.Complete
                End If
            End With
        End If
    End Sub
    ''' <summary>
    ''' Fills a one-entry placeholder option table marked "??" and "INCOMPLETE OPTIONS", sets the
    ''' counters to 1 and clears the Complete flag. After this, SetPicOptionImage no longer sees a
    ''' zero counter, and the unit reads as incomplete until real options are chosen. hasBack picks
    ''' the StorageBack fields instead of the main ones.
    ''' </summary>
    Private Sub BaseOptionsIncomplete(ByVal Index As Integer, Optional ByVal hasBack As Boolean = False)
        ' Dec 01,08
        ' control the BUBack storage incompleted
        ' if no options being selected
        ' receive parameter hasBack to determine which unit setup the incomplete values

        If hasBack = True Then
            With cBase(Index)
                .StorageBack_ON_Counter = 1
                .StorageBack_GTable_Counter = 1
                .StorageBack_sifData.PD = "Storage Back"
                ' ReDim to 1 creates slots 0 and 1, and only slot 1 is filled, so these tables are
                ' used from index 1. ReDim without Preserve discards any earlier option data.
                ReDim .StorageBack_ON_Level(1)
                ReDim .StorageBack_sifData.ONs(1, 1)
                ReDim .StorageBack_sifData.ODs(1, 1)
                ReDim .StorageBack_sifData.OGs(1, 1)
                ReDim .StorageBack_sifData.OLs(1, 1)
                .StorageBack_ON_Level(1) = 1
                .StorageBack_sifData.OGs(1, 1) = ""
                .StorageBack_sifData.ONs(1, 1) = "??"
                .StorageBack_sifData.ODs(1, 1) = "INCOMPLETE OPTIONS"
                .StorageBack_Complete = False
                ' Jan 09, 09
                .StorageBack_sifData.OLs(1, 1) = ""
            End With
            picOptionBase(Index).Image = My.Resources.Incomplete
        Else
            With cBase(Index)
                .ON_Counter = 1
                .GTable_Counter = 1
                ' The main unit's description comes from BaseUnitText with the configuration type,
                ' False, and a fixed H_12 door height; the back uses the literal "Storage Back".
                .sifData.PD = BaseUnitText(.BaseUnitConfigurationType, False, cStorage.HingedDoorHeight.H_12)
                ReDim .ON_Level(1)
                ReDim .sifData.ONs(1, 1)
                ReDim .sifData.ODs(1, 1)
                ReDim .sifData.OGs(1, 1)
                ReDim .sifData.OLs(1, 1)
                .ON_Level(1) = 1
                .sifData.OGs(1, 1) = ""
                .sifData.ONs(1, 1) = "??"
                .sifData.ODs(1, 1) = "INCOMPLETE OPTIONS"
                .Complete = False
                ' Jan 09, 09
                .sifData.OLs(1, 1) = ""
            End With
            picOptionBaseBack(Index).Image = My.Resources.Incomplete
        End If
    End Sub

#End Region


End Class
