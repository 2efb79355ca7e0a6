Imports System.ComponentModel
Imports DRATAREN.cStorage
Imports PBComm
Imports System.Drawing.Drawing2D
Imports DRATAREN.SharedModel
Imports System.Math
Imports C1.Win.C1Command

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Check to see if you can change the width of the Stanchion Kit
    ''' </summary>
    ''' <returns>Cannot Change = True; Can Change = False</returns>
    ''' <remarks></remarks>
    Private Function CannotChangeStanchionWidth() As Boolean
        ' Returns True to block the width change. If any check below throws, the message is shown
        ' and True is returned, so an error counts as "cannot change".
        Try
            Dim firstBaseIndex As Integer
            If cBase(1).Placed = False And cBase(1).Visible = False Then Return True
            If currentStanchionIndex < 0 Then Return True
            With cStanchionKit(currentStanchionIndex)
                If .Level > 1 Then Return True
                If .canResize = False Then Return True

                firstBaseIndex = .FirstBaseIndex
                If firstBaseIndex < 0 Then Return True
                If workingOnSide = StorageSide.Front Then
                    If firstBaseIndex + 1 > 9 Then Return True
                    If firstBaseIndex + 2 > 9 Then Return True
                    ' The kit covers exactly this base and the next, and no third base is placed
                    ' after them. Configurations H, N and Q stay locked in that case; every other
                    ' configuration skips the remaining checks and may change.
                    If .Left = cBase(firstBaseIndex).Left And .Right = cBase(firstBaseIndex + 1).Right And cBase(firstBaseIndex + 2).Placed = False Then
                        Select Case .Configuration
                            Case StanchionKits.H, StanchionKits.N, StanchionKits.Q

                                Return True
                        End Select
                        GoTo line1
                    End If
                    ' StanchionKitsIndex is read from position 2 up to the count, so the entry at
                    ' position 1 is never tested here. Any of the others that cannot resize blocks
                    ' the change.
                    If cBase(firstBaseIndex).baseStanchionKitsCount > 1 Then
                        Dim i As Integer
                        For i = 2 To cBase(firstBaseIndex).baseStanchionKitsCount
                            If Not cStanchionKit(cBase(firstBaseIndex).StanchionKitsIndex(i)).canResize Then Return True

                        Next
                    Else
                        ' Guards the cBase(baseCount - 1) lookup below against an index of -1 when
                        ' no bases are counted.
                        If 0 >= baseCount Then Return True
                        Dim i As Integer
                        For i = 0 To 30
                            If cStanchionKit(i).Placed AndAlso i <> currentStanchionIndex Then
                                ' Another placed kit starts exactly at this kit's right edge, so
                                ' the width can only change when this kit spans more than one
                                ' base.
                                If .Right = cStanchionKit(i).Left Then
                                    If Not .Span > 1 Then Return True
                                Else
                                    ' A kit sitting exactly on the last counted base has no room
                                    ' to grow along the row.
                                    If .Left = cBase(baseCount - 1).Left And .Right = cBase(baseCount - 1).Right Then Return True
                                    If cBase(firstBaseIndex).BeforeShort Or cBase(firstBaseIndex).BeforeTall Then Return True
                                End If
                            End If

                        Next
                    End If
                Else
                    ' The back side walks base indexes downward, so the kit spans this base and
                    ' the one before it, and the check also looks two bases back.
                    If firstBaseIndex - 1 < 0 Then Return True

                    If firstBaseIndex - 2 < 0 Then Return True
                    If .Left = cBase(firstBaseIndex).Left And .Right = cBase(firstBaseIndex - 1).Right And cBase(firstBaseIndex - 2).Placed = False Then
                        Select Case .Configuration
                            Case StanchionKits.H, StanchionKits.N, StanchionKits.Q
                                Return True
                        End Select
                        GoTo line2
                    End If
                    If cBase(firstBaseIndex).baseStanchionKitsCount > 1 Then
                        Dim i As Integer
                        For i = 2 To cBase(firstBaseIndex).baseStanchionKitsCount
                            If Not cStanchionKit(cBase(firstBaseIndex).StanchionKitsIndex(i)).canResize Then Return True

                        Next
                    Else
                        If 0 >= baseCount Then Return True
                        Dim i As Integer
                        For i = 0 To 30
                            If cStanchionKit(i).Placed AndAlso i <> currentStanchionIndex Then
                                If .Right = cStanchionKit(i).Left Then
                                    If Not .Span > 1 Then Return True
                                Else
                                    ' On the back side the end of the row is base 0, not the last
                                    ' counted base.
                                    If .Left = cBase(0).Left And .Right = cBase(0).Right Then Return True
                                    If cBase(firstBaseIndex).BeforeShort Or cBase(firstBaseIndex).BeforeTall Then Return True
                                End If
                            End If
                        Next
                    End If

                End If
' Both GoTo targets land here, so a skipped check ends at Return False (can change).
line1:
line2:
            End With
        Catch ex As Exception
            MsgBox("Changing Stanchion Kit Width.", MsgBoxStyle.Information, "Error")
            Return True
        End Try

        Return False
    End Function
    ''' <summary>
    ''' Set the location of the planning model and side labels
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub lblsideLocation()
        ' 358 is a fixed x position. The side label sits 30 px to the right of the planning model
        ' label.
        lblPlanningModel.Left = 358
        lblSide.Left = lblPlanningModel.Left + 30
    End Sub
    ''' <summary>
    ''' Reset variables to initial state and remove all Base Unit from Pnldesigner Panel;Normally after clear all;
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ClearAll()
        NewBaseUnit = False
        typeChanged = False
        FileOpened = False
        lblBar.Visible = False
        ClearAllBaseUnit()
        ClearAllStorageTop()
        clearallStanchionKits()
        ClearAllHutchShelf()
        clearAllOverhead()
        For i = 0 To 9
            lblTotalStorageHeight(i).Visible = False
        Next
        StorageTypeName = ""
        cboTypes.Text = ""
        txtDescription.Text = ""
        C1DockingTabControl.SelectedTab = C1DockingTab_Design
        tabctrlDesign.SelectedTab = tabBaseUnit
        Me.PropertyGrid.SelectedObject = Nothing
        pnldesigner.Size = DesignRoomSize()
        lblsideLocation()
        pnlRoom.Invalidate()

        ' Counters are reset after the parts are cleared, so any decrements made while clearing
        ' are overwritten with 0.
        TrueLength = 0
        ' The next base starts after the left white space, while side two restarts from 0.
        LastCaseRight = WHITE_SPACE
        LastCaseRightSideOne = WHITE_SPACE
        LastCaseRightSideTwo = 0
        storageTopCount = 0
        baseCount = 0
        stanchionKitCount = 0
        HutchShelfCount = 0
        OverheadCount = 0
        NewScrollValue = 0
        newType = True
        ' In-line layouts work on the front side, attach to the system and skip attachment
        ' validation. The other models start on side one, free standing, with validation on.
        If AppPlanningModel = PlanningModel.InLine Then
            workingOnSide = cStorage.StorageSide.Front
            APPAttachmentOption = AttachmentOptions.Attaches_System
            ValidateAttachment = False
        Else '' NOT In-Line
            workingOnLocation = StorageLocations.SideOne
            APPAttachmentOption = AttachmentOptions.Free_Standing
            ValidateAttachment = True
        End If
        sideOneDone = False
        ShowOptionWindow = True
        ' -1 means no base was selected before.
        PreviousBaseIndex = -1
    End Sub
    ''' <summary>
    ''' Clear All Properities of Storage Top based on the index and Remove the control from Pnldesigner panel
    ''' </summary>
    ''' <param name="I">Storage Top Index </param>
    ''' <remarks></remarks>
    Public Sub ClearStorageTop(ByVal I As Integer)
        If I < 0 Then Exit Sub
        Dim i2, I3 As Integer
        With cStorageTop(I)
            ' Reparents the top to the form, which takes it off the design panel.
            .Parent = Me
            If .Placed Then
                If .Span >= 0 AndAlso .Placed Then
                    For i2 = 0 To 3
                        If .spanBaseIndex(i2) >= 0 Then
                            cBase(.spanBaseIndex(i2)).hasStorageTop = False
                            cBase(.spanBaseIndex(i2)).StorageTopIndex = -1
                        End If
                    Next
                    For I3 = 0 To 3
                        .spanBaseIndex(I3) = -1
                    Next
                End If
                ' Height / 5 is what comes off the base's total height. For example, a top 10
                ' pixels high lowers TotalHeight by 2. This must run before FirstBaseIndex is
                ' reset to -1 below.
                cBase(.FirstBaseIndex).TotalHeight = cBase(.FirstBaseIndex).TotalHeight - .Height / 5
                lblTotalStorageHeight(.FirstBaseIndex).Text = cBase(.FirstBaseIndex).TotalHeight & "'' H"
                ' The height label moves down by the full pixel height of the removed top.
                lblTotalStorageHeight(.FirstBaseIndex).Top += .Height
                .Partnumber = ""
                .inTheMeddle = False
                .Span = 0

                '' 10062014 (new instance of base tops)
                .hasStanchionKit = False
                .IsLastCase = False
                .Material = BaseUnitTop.StorageTopMaterial.Laminate
                .Core = BaseUnitTop.CoreOptions.Standard
                .Edgeband = BaseUnitTop.EdgebandOptions.Steel
                .BeforeShort = False
                .BeforeTall = False
                .SetAtBack = False
                ' Placed is still True at this point and is only cleared further down. Because of
                ' that order, each placed top lowers the count exactly once.
                If .Placed Then storageTopCount -= 1
                '' (END 10062014)
                ''record parselect
                .ON_Counter = 0
                .ON_Level = Nothing
                .OptionDescriptions = ""
                .Options = ""
                .GTable_Counter = 0
                .sifData = Nothing
                .Complete = False
                ''end record parselect
            End If
            ' Runs even for a top that was never placed. It parks the control at 800, 200 and
            ' hides its icon and label.
            .FirstBaseIndex = -1
            .Placed = False
            .Placeable = PlaceMent.Default_Place
            .Top = 200
            .Left = 800
            lblTopPartnumber(I).Visible = False
            picOptionBaseTop(I).Visible = False
            .Visible = False
            .SendToBack()
        End With
    End Sub
    ''' <summary>
    ''' Clear All Storage tops
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ClearAllStorageTop()
        Dim I As Integer
        For I = 0 To 9
            ' Only placed tops are cleared. Unplaced slots keep whatever state they hold.
            If cStorageTop(I).Placed Then
                ClearStorageTop(I)
            End If
        Next

    End Sub
    ''' <summary>
    '''  return available Base Unit index
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function AvailableBaseUnit() As Integer
        Dim I As Integer
        For I = 0 To 9
            If cBase(I).Visible = False Then Return I
        Next
        ' 100 is outside the ten base slots, so callers must test for it before indexing cBase.
        Return 100
    End Function
    ''' <summary>
    ''' Check if it is OK to place Hutch Shelf base on current index
    ''' </summary>
    ''' <param name="Index">The HutchShelf Index</param>
    ''' <returns>if ok to place True; else return false</returns>
    ''' <remarks></remarks>
    Private Function CheckIfOkPlaceHutchShelf(ByVal Index As Integer) As Boolean
        With cHutchShelf(Index)
            ' Tested first so that cStanchionKit is never indexed with -1 further down.
            If .StanchionKitIndex < 0 Then
                Status_Text_Icon("Place Hutch Shelf on the top of the Stanchion Kit", Global.DRATAREN.My.Resources.Resources.Button_Red)
                Return False
            End If
            If cStanchionKit(.StanchionKitIndex).hasHutchShelf Then
                Status_Text_Icon("Already has a Hutch Shelf.", Global.DRATAREN.My.Resources.Resources.Button_Red)
                Return False
            End If
            If cStanchionKit(.StanchionKitIndex).hasOverhead Then
                Status_Text_Icon("Hutch Shelf Cannot be Placed on Overhead.", Global.DRATAREN.My.Resources.Resources.Button_Red)
                Return False
            End If
            ' The shelf's bottom must lie within 8 px of the kit's top edge, and the shelf must
            ' fit between the kit's sides with 8 px slack. Kit coordinates are shifted by
            ' DesignRoomTop and by the scroll offset. For example, with a kit Top of 100,
            ' DesignRoomTop 50 and a shelf 20 high, the shelf's Top must fall between 122 and 138.
            If .Top >= cStanchionKit(.StanchionKitIndex).Top + DesignRoomTop - .Height - 8 And .Bottom <= cStanchionKit(.StanchionKitIndex).Top + DesignRoomTop + 8 And
                .Left >= cStanchionKit(.StanchionKitIndex).Left - 8 - NewScrollValue And
                .Right <= cStanchionKit(.StanchionKitIndex).Right + 8 - NewScrollValue Then
                Return True
            Else
                Status_Text_Icon("Place Hutch Shelf on the top of the Stanchion Kit", Global.DRATAREN.My.Resources.Resources.Button_Red)

                Return False
            End If
        End With
    End Function
    ''' <summary>
    '''     ' if the storage is large enough to place the storageTop on the BASE
    ''' </summary>
    ''' <param name="index"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CheckIfOkPlaceBaseTop(ByVal index As Integer) As Boolean
        With cStorageTop(index)
            If .FirstBaseIndex < 0 Then Return False
            If cBase(.FirstBaseIndex).hasStorageTop Then Return False
            ' Uses the same 8 px vertical tolerance as the hutch shelf check, but with no
            ' horizontal or scroll test and no status message.
            If .Top >= cBase(.FirstBaseIndex).Top + DesignRoomTop - .Height - 8 And .Bottom <= cBase(.FirstBaseIndex).Top + DesignRoomTop + 8 Then
                Return True
            Else
                Return False
            End If
        End With
    End Function

    ''' <summary>
    ''' Return Empty StanchionKit index
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function AvailableStanchionKits() As Integer
        Dim I As Integer
        ' Stanchion kits and hutch shelves each have 31 slots (0 to 30). 100 means every slot is
        ' in use.
        For I = 0 To 30
            If cStanchionKit(I).Visible = False Then Return I
        Next
        Return 100
    End Function
    ''' <summary>
    ''' Return Empty hutch Shelf index
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function AvailableHutchShelf() As Integer
        Dim I As Integer
        For I = 0 To 30
            If cHutchShelf(I).Visible = False Then Return I
        Next
        Return 100
    End Function
    ''' <summary>
    ''' Get the base Index by the coordinate 
    ''' </summary>
    ''' <param name="MouseX">Coordinate X </param>
    ''' <returns>Base Unit Index</returns>
    ''' <remarks></remarks>
    Private Function Getbasecaseindex(ByVal MouseX As Integer, ByVal mouseY As Integer) As Integer
        If baseCount > 0 Then
            If AppPlanningModel = PlanningModel.InLine Then
                ' For in-line layouts only points above the bottom of base 0 count. mouseY is
                ' ignored for the other planning models.
                If mouseY < cBase(0).Bottom Then
                    Dim I As Integer
                    For I = 0 To 9
                        ' The right edge is exclusive, so a point on the shared edge of two bases
                        ' belongs to the right-hand one.
                        If cBase(I).Visible AndAlso (MouseX >= cBase(I).Left And MouseX < cBase(I).Right) Then
                            Return I
                        End If
                    Next
                End If
            Else
                ' Side one scans upward and side two scans downward. Where bases overlap in X,
                ' each side therefore prefers its own end of the slot range. A base from the other
                ' side matches only when it has no opposite.
                If workingOnLocation = StorageLocations.SideOne Then
                    Dim I As Integer
                    For I = 0 To 9
                        If cBase(I).Placed AndAlso (MouseX >= cBase(I).Left And MouseX < cBase(I).Right) Then
                            If cBase(I).StorageLocation = StorageLocations.SideOne Then
                                Return I
                            Else
                                If cBase(I).OppositeIndex < 0 Then
                                    Return I
                                End If
                            End If
                        End If
                    Next
                Else
                    Dim I As Integer
                    For I = 9 To 0 Step -1
                        If cBase(I).Placed AndAlso (MouseX >= cBase(I).Left And MouseX < cBase(I).Right) Then
                            If cBase(I).StorageLocation = StorageLocations.SideTwo Then
                                Return I
                            Else
                                If cBase(I).OppositeIndex < 0 Then
                                    Return I
                                End If
                            End If
                        End If
                    Next


                End If
            End If
        End If
        ' -1 when there are no bases or no base lies under the point.
        Return -1
    End Function
    ''' <summary>
    ''' Check if Stanchion Kit is in the design Room ;return its index or negative number if not found
    ''' </summary>
    ''' <param name="MouseX">X coordinate of the cursor</param>
    ''' <returns>Stanchion Kit Index</returns>
    ''' <remarks></remarks>
    Private Function GetStanchionKitindex(ByVal MouseX As Integer, ByVal mouseY As Integer, Optional isHutchShelf As Boolean = True) As Integer
        If stanchionKitCount > 0 Then
            If isHutchShelf = True Then
                ' MouseX and mouseY are not used. The kit is taken as the last entry in the first
                ' base's kit list, and the part's FirstBaseIndex is rewritten to that kit's first
                ' base as a side effect.
                If cHutchShelf(currentHutchShelfIndex).FirstBaseIndex >= 0 Then
                    Dim baseIndex As Integer = cHutchShelf(currentHutchShelfIndex).FirstBaseIndex
                    Dim count = cBase(baseIndex).baseStanchionKitsCount
                    If count > 0 Then
                        Dim kitIndex As Integer = cBase(baseIndex).StanchionKitsIndex(count)
                        If kitIndex >= 0 Then
                            cHutchShelf(currentHutchShelfIndex).FirstBaseIndex = cStanchionKit(kitIndex).FirstBaseIndex
                            Return kitIndex
                        End If
                    End If
                End If
            Else
                If cOverhead(currentOverheadIndex).FirstBaseIndex >= 0 Then
                    Dim baseIndex As Integer = cOverhead(currentOverheadIndex).FirstBaseIndex
                    Dim count = cBase(baseIndex).baseStanchionKitsCount
                    If count > 0 Then
                        Dim kitIndex As Integer = cBase(baseIndex).StanchionKitsIndex(count)
                        If kitIndex >= 0 Then
                            cOverhead(currentOverheadIndex).FirstBaseIndex = cStanchionKit(kitIndex).FirstBaseIndex
                            Return kitIndex
                        End If
                    End If
                End If
            End If
        End If
        Return -1
    End Function
    ''' <summary>
    ''' Check if there is a base unit beside it; if so change the picture and properties of the base unit based on the index
    ''' </summary>
    ''' <param name="CurrentIndex">The BaseUnit Index</param>
    ''' <remarks></remarks>
    Private Sub ChangeUpperRightLegPicture(ByVal CurrentIndex As Integer)
        Dim I As Integer
        For I = 0 To 9

            With cBase(I)
                ' Only the first base whose right edge touches this base's left edge is updated. A
                ' smaller Top means the neighbour stands taller, so it is flagged as the last case
                ' and as sitting before a short unit.
                If I <> CurrentIndex AndAlso .Placed AndAlso .Right = cBase(CurrentIndex).Left Then
                    If .Top = cBase(CurrentIndex).Top Then
                        .IsLastCase = False
                        .BeforeTall = False
                        .BeforeShort = False
                    ElseIf .Top < cBase(CurrentIndex).Top Then
                        .IsLastCase = True
                        .BeforeTall = False
                        .BeforeShort = True
                    Else
                        .IsLastCase = False
                        .BeforeShort = False
                        .BeforeTall = True
                    End If
                    .Invalidate()
                    Exit For
                End If

            End With
        Next
        For I = 0 To 9
            With cStorageTop(I)

                ' Unlike the base loop, an equal Top clears only IsLastCase here, and a taller
                ' neighbour clears both Before flags instead of setting BeforeShort.
                If .Placed AndAlso .Right = cBase(CurrentIndex).Left Then
                    If .Top = cBase(CurrentIndex).Top Then
                        .IsLastCase = False
                    ElseIf .Top < cBase(CurrentIndex).Top Then
                        .IsLastCase = True
                        .BeforeTall = False
                        .BeforeShort = False
                    Else
                        .IsLastCase = False
                        .BeforeShort = False
                        .BeforeTall = True
                    End If
                    .Invalidate()
                    Exit For
                End If

            End With
        Next
    End Sub
    ''' <summary>
    ''' Return Design Room Width
    ''' </summary>
    ''' <returns>Double Value of the the Designer Width</returns>
    ''' <remarks></remarks>
    Private Function DesignerWidth() As Double
        Dim tmpTrueLength As Double

        ' 60 and 62 are the margins around the defined length. For example, a DefinedLength of
        ' 1000 gives 1122.
        tmpTrueLength = DefinedLength + 60 + 62
        Return tmpTrueLength
    End Function
    ''' <summary>
    ''' Add Width  to TrueLength of Storage and set pnldesigner Length and call refresh of pnlroom
    ''' </summary>
    ''' <param name="tmpwidth">Base unit,BaseunitTop,Storagetop Width</param>
    ''' <remarks></remarks>
    Private Sub AddUpTrueLength(ByVal tmpwidth As Integer)
        TrueLength += tmpwidth
        SetTrueLengthLabel()
        pnlRoom.Refresh()
    End Sub
    ''' <summary>
    ''' Set Truelength and the Designer Width
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetTrueLengthLabel()
        ' The designer only widens past its default size when the true length exceeds the defined
        ' length, using the same 122 of margins as DesignerWidth. It never shrinks below the
        ' default.
        If TrueLength > 0 Then
            If TrueLength > DefinedLength Then
                pnldesigner.Width = TrueLength + 60 + 62
            Else
                pnldesigner.Size = DesignRoomSize()
            End If
        Else
            pnldesigner.Size = DesignRoomSize()
        End If
    End Sub
    ''' <summary>
    ''' Set all property of the part number label based on corresponding Base Unit's location
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetAlllblPartNumberLocation()
        '' update basetop partnumber
        Dim I As Integer
        For I = 0 To 9
            ' Hidden base labels keep their old position until shown again.
            If lblBasePartNumber(I).Visible Then SetBasePartNumberLblLocation(I)

        Next
        For I = 0 To 9
            If lblTotalStorageHeight(I).Visible = True Then
                lblTotalStorageHeight(I).Left = cBase(I).Left
            End If
        Next
        ' Tops are also positioned through SetBasePartNumberLblLocation by the same slot index.
        ' This loop covers tops whose base label is hidden.
        For I = 0 To 9
            setStorageTopPartnumberLocation(I)
        Next

        '' update the stanchion kit
        For I = 0 To 30
            SetStanchionKitPartnumberLocation(I)
            SetHutchShelfPartnumberLocation(I)
        Next
        '' update the overhead
        For I = 0 To 9
            SetOverheadPartnumberLocation(I)
        Next


    End Sub
    ''' <summary>
    ''' Set all property of the part number label and the picture of corresponding Stanchion Kit
    ''' </summary>
    ''' <param name="i">Stanchion Kit Index</param>
    ''' <param name="tofront">Boolean value if true bring it to the front; Otherwise send the it to the back</param>
    ''' <remarks></remarks>
    Private Sub SetStanchionKitPartnumberLocation(ByVal i As Integer, Optional ByVal tofront As Boolean = True)
        If cStanchionKit(i).Placed Then
            ' Levels 1 to 3 pick the label row. Any other level leaves the old location but still
            ' shows the icon and label. The x position comes from the kit's first base, not from
            ' the kit itself.
            Select Case cStanchionKit(i).Level
                Case 1
                    picOptionStanchionKit(i).Location = New Point(cBase(cStanchionKit(i).FirstBaseIndex).Left, lblStanchionKitPN1.Top)
                    lblStanchionKitPartnumber(i).Location = New Point(picOptionStanchionKit(i).Right, picOptionStanchionKit(i).Top)
                Case 2
                    picOptionStanchionKit(i).Location = New Point(cBase(cStanchionKit(i).FirstBaseIndex).Left, lblStanchionKitPN2.Top)
                    lblStanchionKitPartnumber(i).Location = New Point(picOptionStanchionKit(i).Right, picOptionStanchionKit(i).Top)
                Case 3
                    picOptionStanchionKit(i).Location = New Point(cBase(cStanchionKit(i).FirstBaseIndex).Left, lblStanchionKitPN3.Top)
                    lblStanchionKitPartnumber(i).Location = New Point(picOptionStanchionKit(i).Right, picOptionStanchionKit(i).Top)
            End Select
            With picOptionStanchionKit(i)
                .Parent = pnlRoom
                If tofront Then
                    .BringToFront()
                Else
                    .SendToBack()
                End If
                .Visible = True
            End With
            With lblStanchionKitPartnumber(i)
                .Parent = pnlRoom
                .Text = cStanchionKit(i).Partnumber
                If tofront Then
                    .BringToFront()
                Else
                    .SendToBack()
                End If
                .Visible = True
            End With
        End If
    End Sub
    ''' <summary>
    ''' Set the location of the Hutch Shelf's  picture and part number label
    ''' </summary>
    ''' <param name="i">Hutch Shelf Index</param>
    ''' <param name="toFront">Boolean value if true bring it to the front; Otherwise send the it to the back</param>
    ''' <remarks></remarks>
    Private Sub SetHutchShelfPartnumberLocation(ByVal i As Integer, Optional ByVal toFront As Boolean = True)
        If cHutchShelf(i).Placed Then
            ' The row follows the level of the shelf's stanchion kit, while x comes from the
            ' shelf's own Left.
            Select Case cStanchionKit(cHutchShelf(i).StanchionKitIndex).Level
                Case 1
                    picOptionHutchshelf(i).Location = New Point(cHutchShelf(i).Left, lblHutchShelfPN1.Top)
                    lblHutchShelfPartNumber(i).Location = New Point(picOptionHutchshelf(i).Right, picOptionHutchshelf(i).Top)
                Case 2
                    picOptionHutchshelf(i).Location = New Point(cHutchShelf(i).Left, lblHutchShelfPN2.Top)
                    lblHutchShelfPartNumber(i).Location = New Point(picOptionHutchshelf(i).Right, picOptionHutchshelf(i).Top)
                Case 3
                    picOptionHutchshelf(i).Location = New Point(cHutchShelf(i).Left, lblHutchShelfPN3.Top)
                    lblHutchShelfPartNumber(i).Location = New Point(picOptionHutchshelf(i).Right, picOptionHutchshelf(i).Top)
            End Select
            With picOptionHutchshelf(i)
                .Parent = pnlRoom
                If toFront Then
                    .BringToFront()
                Else
                    .SendToBack()
                End If

                .Visible = True
            End With
            With lblHutchShelfPartNumber(i)
                .Parent = pnlRoom
                If toFront Then
                    .BringToFront()
                Else
                    .SendToBack()
                End If

                .Text = cHutchShelf(i).Partnumber
                .Visible = True
            End With
        End If
    End Sub
    ''' <summary>
    ''' Set the location of the Overhead's  picture and part number label
    ''' </summary>
    ''' <param name="i">Overhead index</param>
    ''' <param name="toFront">Boolean value if true bring it to the front; Otherwise send the it to the back</param>
    ''' <remarks></remarks>
    Private Sub SetOverheadPartnumberLocation(ByVal i As Integer, Optional ByVal toFront As Boolean = True)
        If cOverhead(i).Placed Then
            With picOptionOverhead(i)
                .Parent = pnlRoom
                .Visible = True
                If toFront Then
                    .BringToFront()
                Else
                    .SendToBack()
                End If
                ' Overheads have a single label row, placed at the left of their first base.
                .Location = New Point(cBase(cOverhead(i).FirstBaseIndex).Left, lblOverhead.Top)
            End With
            With lblOverheadPartnumber(i)
                .Parent = pnlRoom
                .Visible = True
                If toFront Then
                    .BringToFront()

                Else
                    .SendToBack()
                End If
                .Text = cOverhead(i).Partnumber
                .Location = New Point(picOptionOverhead(i).Right, picOptionOverhead(i).Top)
            End With
        End If

    End Sub
    ''' <summary>
    ''' set the Location of Storage Top's coressponding  picture and part number label
    ''' </summary>
    ''' <param name="i">Storage Top Index</param>
    ''' <param name="toFront">Boolean value if true bring it to the front; Otherwise send the it to the back</param>
    ''' <remarks></remarks>
    Private Sub setStorageTopPartnumberLocation(ByVal i As Integer, Optional ByVal toFront As Boolean = True)
        If cStorageTop(i).Placed Then
            With lblTopPartnumber(i)
                .Parent = pnlRoom
                .Text = cStorageTop(i).Partnumber
                If toFront Then
                    .BringToFront()
                Else
                    .SendToBack()
                End If
                .Visible = True
            End With

            With picOptionBaseTop(i)
                .Parent = pnlRoom
                .Visible = True
                If toFront Then
                    .BringToFront()
                Else
                    .SendToBack()
                End If

                .Location = New Point(cStorageTop(i).Left, lblStorageTop.Top)
                lblTopPartnumber(i).Location = New Point(picOptionBaseTop(i).Right, picOptionBaseTop(i).Top)

            End With
        End If

    End Sub
    ''' <summary>
    ''' Set the Location of the Base Unit's pictures and  labels to its current location 
    ''' </summary>
    ''' <param name="i">Base Unit index</param>
    ''' <remarks></remarks>
    Private Sub SetBasePartNumberLblLocation(ByVal i As Integer)
        picOptionBase(i).Location = New Point(cBase(i).Left, lblBaseUnit.Top)
        lblBasePartNumber(i).Location = New Point(picOptionBase(i).Right, picOptionBase(i).Top)
        picOptAccessoryShelf1(i).Location = New Point(cBase(i).Left, lblAccessoryShelf1.Top)
        picOptAccessoryShelf2(i).Location = New Point(cBase(i).Left, lblAccessoryShelf2.Top)
        lblAccessoryShelf1Partnumber(i).Location = New Point(picOptAccessoryShelf1(i).Right, lblAccessoryShelf1.Top)
        lblAccessoryShelf2Partnumber(i).Location = New Point(picOptAccessoryShelf2(i).Right, lblAccessoryShelf2.Top)
        ' Must run before the check below, because the second quantity label lines up under the
        ' first when that one is shown. Otherwise it follows its own part number.
        lblAccessoryShelf1QTY(i).Location = New Point(lblAccessoryShelf1Partnumber(i).Right + 5, lblAccessoryShelf1.Top)
        If lblAccessoryShelf1QTY(i).Visible = True Then
            lblAccessoryShelf2QTY(i).Location = New Point(lblAccessoryShelf1QTY(i).Left, lblAccessoryShelf2.Top)
        Else
            lblAccessoryShelf2QTY(i).Location = New Point(lblAccessoryShelf2Partnumber(i).Right + 5, lblAccessoryShelf2.Top)
        End If
        ' The back panel icon is placed from picOptionBase, so it has to move after the base icon
        ' above.
        SetBackPartnumberLblLocation(i)
        setStorageTopPartnumberLocation(i)
    End Sub
    ''' <summary>
    ''' Set the coressponding  picture and label of the Back Panel location corresponding to the Base Location
    ''' </summary>
    ''' <param name="I">Base index</param>
    ''' <remarks></remarks>
    Private Sub SetBackPartnumberLblLocation(ByVal I As Integer)
        ' Relies on picOptionBase(I) already being at its new location.
        picOptionBaseBack(I).Location = New Point(picOptionBase(I).Left, lblBaseUnitBack.Top)
        lblBackPartnumber(I).Location = New Point(picOptionBaseBack(I).Right, picOptionBaseBack(I).Top)
    End Sub
End Class
