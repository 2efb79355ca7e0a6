' Handles the case context-menu commands and the case property panel of the builder form. Deleting
' a case first removes the drawers or shelves resting on it, then closes the gap: later cases take
' over earlier slots, their attachments are re-snapped to the new positions, and the highest used
' slot is cleared along with its labels. Side 1 chains cases left to right in slot order, while
' side 2 chains them from the highest slot downward, which is why the two branches walk the slots
' in opposite directions. The property handlers load the current case into combo boxes and text
' boxes, and their TextChanged events write edits back into _FileCase(CurrentCaseIndex) and its
' labels, so filling the panel also fires those handlers.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Drawing.Printing
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
#End Region

    Private Sub mnuPopUpCaseDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPopUpCaseDelete.Click
        Dim index As Integer
        Dim Count As Integer
        ' Ten-entry buffers, one per case slot 0 to 9. They are filled and read only in the side-2
        ' return-case branch, where every follower's values must be captured before the downward
        ' shift overwrites them.
        Dim CaseWidth(9) As clsPatterns.CaseWidths
        Dim CasePower(9) As String
        Dim PowerOption(9) As clsPatterns.PowerOptions
        Dim LeftPowerOption(9) As clsPatterns.PowerOptions
        Dim VerticalPowerOption(9) As clsPatterns.PowerOptions

        Dim VerticalPowerLocation(9) As clsPatterns.PowerVerticalLocations
        Dim LeftVerticalPowerLocation(9) As clsPatterns.PowerVerticalLocations

        Dim DrawerPlaced(9) As Boolean
        Dim ShelfPlaced(9) As Boolean

        Dim WorkwallBacker(9) As clsWorkwall.WorkwallBackers
        Dim WorkwallBackerWidth(9) As clsWorkwall.WorkwallBackerWidths

        Dim SuspendedShelfHeightSide1(9) As Integer
        Dim SuspendedShelfHeightSide2(9) As Integer
        Dim SuspendedShelfRows_Side1(9) As Integer
        Dim SuspendedShelfRows_Side2(9) As Integer

        Dim CaseType(9) As clsPatterns.HorizontalTypes

        Dim ShelfCounts(9) As Integer

        Dim CaseError(9) As Boolean
        Dim CaseIndexs(9) As Integer
        Dim CaseLocations(9) As Integer
        Dim DrawerIndex1(9) As Integer
        Dim DrawerIndex2(9) As Integer

        Dim TopShelf(9) As String

        Dim AccentLgt(9) As clsWorkwall.AccentLights

        Dim SuspendedShelfStyle_side1(9) As String
        Dim SuspendedShelfStyle_side2(9) As String

        Dim ErrorMessage(9) As String
        Dim VerticalType(9) As clsPatterns.VerticalTypes
        Dim HorizontalTypePartnumber(9) As String
        Dim VerticalPartnumber(9) As String
        Dim FTU(9) As clsPatterns.FlipTopLocation
        Dim LeftVertical(9) As Boolean

        Dim FEBacker(9) As clsFileEnclosure.Backers

        Dim TopSurfaceMaterail(9) As clsPatterns.Material
        Dim TriangleBrush(9) As System.Drawing.Brush
        Dim LeftLegMaterial(9) As clsPatterns.Material
        Dim RightLegMaterial(9) As clsPatterns.Material

        ' Attachments of the deleted case go first, so the shift below only moves drawers or
        ' shelves of surviving cases. File enclosures scan the 20 drawer slots and other patterns
        ' the 40 shelf slots, matching on BaseCaseIndex.
        If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
            If _FileCase(CurrentCaseIndex).DrawerPlaced AndAlso DrawerCount > 0 Then
                For index = 0 To 19
                    With _Drawer(index)
                        If .Placed Then
                            If .BaseCaseIndex = CurrentCaseIndex Then
                                ClearDrawer(index)
                                ' The global counter drops once per cleared drawer, so a case
                                ' holding two drawers lowers it by two.
                                DrawerCount = DrawerCount - 1
                            End If
                        End If
                    End With
                Next
            End If
        Else
            If _FileCase(CurrentCaseIndex).ShelfPlaced AndAlso ShelfCount > 0 Then
                For index = 0 To 39
                    With _Shelf(index)
                        If .Placed Then
                            If .BaseCaseIndex = CurrentCaseIndex Then
                                ClearShelf(index)
                                ShelfCount = ShelfCount - 1
                                ' The per-case shelf count is held at zero or above even if more
                                ' shelves matched than it recorded.
                                If _FileCase(CurrentCaseIndex).ShelfCounts > 0 Then
                                    _FileCase(CurrentCaseIndex).ShelfCounts -= 1
                                End If
                            End If
                        End If
                    End With
                Next
            End If
        End If
        ' On side 1, deleting any case but the last copies each following case down one slot;
        ' deleting the last case only moves the attach point back.
        If PatternSide = 1 Then
            If Not (_FileCase(CurrentCaseIndex).IsLastCase) Then
                ' Copying in place while walking upward works because slot index + 1 is read
                ' before its own turn overwrites it. Slot CaseCount - 1 has no follower and is
                ' skipped; it is cleared after this branch.
                For index = CurrentCaseIndex To 9
                    If _FileCase(index).Placed And Not (index = (CaseCount - 1)) Then
                        With _FileCase(index)
                            .AccentLight = _FileCase(index + 1).AccentLight
                            .CaseWidth = _FileCase(index + 1).CaseWidth
                            .CaseError = _FileCase(index + 1).CaseError

                            .CaseLocation = _FileCase(index + 1).CaseLocation
                            .CaseIndex = _FileCase(index + 1).CaseIndex
                            .DrawerPlaced = _FileCase(index + 1).DrawerPlaced
                            .DrawerIndex1 = _FileCase(index + 1).DrawerIndex1
                            .DrawerIndex2 = _FileCase(index + 1).DrawerIndex2
                            .ErrorMsg = _FileCase(index + 1).ErrorMsg
                            .FEBacker = _FileCase(index + 1).FEBacker
                            .GroupName = _FileCase(index + 1).GroupName

                            .FTU = _FileCase(2).FTU 'TO RETAIN FTU/BTU LAYOUT
                            .HorizontalPower = _FileCase(index + 1).HorizontalPower
                            .HorizontalType = _FileCase(index + 1).HorizontalType
                            .HorizontalTypePartnumber = _FileCase(index + 1).HorizontalTypePartnumber
                            .TopSurfaceMaterial = _FileCase(index + 1).TopSurfaceMaterial
                            .LeftLegMaterial = _FileCase(index + 1).LeftLegMaterial
                            .RightLegMaterial = _FileCase(index + 1).RightLegMaterial

                            If index = 0 Then
                                .LeftVerticalPowerLocation = _FileCase(CurrentCaseIndex).VerticalPowerLocation
                                .LeftVerticalPower = _FileCase(CurrentCaseIndex).VerticalPower
                                .LeftVertical = _FileCase(CurrentCaseIndex).LeftVertical
                            End If
                            .VerticalPowerLocation = _FileCase(index + 1).VerticalPowerLocation
                            .VerticalPower = _FileCase(index + 1).VerticalPower
                            .VerticalType = _FileCase(index + 1).VerticalType
                            .VerticalPartnumber = _FileCase(index + 1).VerticalPartnumber
                            .WWBacker = _FileCase(index + 1).WWBacker
                            .WWBackerWidth = _FileCase(index + 1).WWBackerWidth

                            .ShelfPlaced = _FileCase(index + 1).ShelfPlaced
                            .SuspendedShelfStyle_side1 = _FileCase(index + 1).SuspendedShelfStyle_side1
                            .SuspendedShelfStyle_side2 = _FileCase(index + 1).SuspendedShelfStyle_side2
                            .SuspendedShelfHeightSide1 = _FileCase(index + 1).SuspendedShelfHeightSide1
                            .SuspendedShelfHeightSide2 = _FileCase(index + 1).SuspendedShelfHeightSide2
                            .SuspendedShelfRows_Side1 = _FileCase(index + 1).SuspendedShelfRows_Side1
                            .SuspendedShelfRows_Side2 = _FileCase(index + 1).SuspendedShelfRows_Side2
                            .ShelfCounts = _FileCase(index + 1).ShelfCounts
                            .TopShelf = _FileCase(index + 1).TopShelf

                            .IsLastCase = _FileCase(index + 1).IsLastCase
                            ' The first shifted slot keeps the deleted case's Left, and each later
                            ' slot starts at the Right of the slot before it. Example: deleting
                            ' slot 1 whose Left is 100 puts the old slot-2 case at 100, and slot
                            ' 2, now holding old slot 3, starts at slot 1's Right.
                            If index > CurrentCaseIndex Then
                                .Left = _FileCase(index - 1).Right
                            End If

                            'Move any drawers or shelves of the case along with it

                            If PatternType = clsPatterns.PatternTypes.FileEnclosure Then

                                ' DrawerIndex1 and DrawerIndex2 were just copied from the
                                ' follower, so they still name its drawers; those drawers are
                                ' re-based to this slot and snapped to its Left. A DrawerIndex2 of
                                ' 0 is treated as no second drawer.
                                If _FileCase(index).DrawerPlaced Then
                                    With _Drawer(_FileCase(index).DrawerIndex1)
                                        .Left = _FileCase(index).Left
                                        .BaseCaseIndex = index
                                        SnapDrawerIntoLocation(_Drawer(_FileCase(index).DrawerIndex1), .BaseCaseIndex)
                                    End With
                                    If _FileCase(index).DrawerIndex2 > 0 Then
                                        With _Drawer(_FileCase(index).DrawerIndex2)
                                            .Left = _FileCase(index).Left
                                            .BaseCaseIndex = index
                                            SnapDrawerIntoLocation(_Drawer(_FileCase(index).DrawerIndex2), .BaseCaseIndex)
                                        End With
                                    End If
                                End If

                            Else 'Shelf

                                If _FileCase(index).ShelfPlaced Then

                                    For Count = 0 To 39
                                        ' Shelves still point at the old slot index + 1. Rebasing
                                        ' in ascending order means a shelf just moved to index is
                                        ' not matched again on the next pass, which looks for
                                        ' index + 2.
                                        If _Shelf(Count).Placed And _Shelf(Count).BaseCaseIndex = (index + 1) Then
                                            _Shelf(Count).BaseCaseIndex = index
                                            If _FileCase(index).Type = ctlFileCase.CaseTypes.FullCase Then
                                                _Shelf(Count).Left = _FileCase(index).Left + CInt(NewDepth) + 6 + 1
                                            Else
                                                _Shelf(Count).Left = _FileCase(index).Left
                                            End If
                                        End If
                                    Next

                                End If

                            End If
                            '--------------------------
                            SizeLabel(index).Location = CaseSizeLocation(_FileCase(index), SizeLabel(index), PowerLabel(index), verticalLabel(index))
                            GroupId(index).Location = GroupIDLocation(_FileCase(index), GroupId(index))
                            ' Holds the right edge of the latest shifted case, so after the loop
                            ' it marks where the next added case attaches.
                            LastCaseRight = _FileCase(index).Right
                            .Refresh()
                        End With
                    End If
                Next index
                ' Each case's triangle brush follows the top surface of the case to its right:
                ' laminate gives Gainsboro, anything else Sienna. Invalidate makes the left
                ' neighbour repaint with the new brush.
                For index = 0 To 9
                    With _FileCase(index)
                        If .Placed Then
                            If CaseCount > 1 Then
                                If index > 0 Then
                                    If .TopSurfaceMaterial = clsPatterns.Material.Laminate Then
                                        _FileCase(index - 1).TriangleBrush = System.Drawing.Brushes.Gainsboro
                                    Else
                                        _FileCase(index - 1).TriangleBrush = System.Drawing.Brushes.Sienna
                                    End If
                                    _FileCase(index - 1).Invalidate()
                                End If
                            End If
                        End If
                    End With
                Next
            ElseIf CaseCount > 0 Then
                If CaseCount = 1 Then
                    LastCaseRight = 0
                Else
                    LastCaseRight = _FileCase(CurrentCaseIndex - 1).Right
                End If
            End If
        Else
            '''''''''-----------side 2----------'''''''''''''''
            If _FileCase(CurrentCaseIndex).Type = ctlFileCase.CaseTypes.FullCase Then
                ' The deleted full case's Left becomes the start of the chain; the loop below
                ' walks downward from the slot beneath it, placing each case at the previous
                ' case's Right.
                LastCaseRight = _FileCase(CurrentCaseIndex).Left
                ' The neighbouring slot inherits the deleted case's vertical power as its left
                ' vertical power, but only when that neighbour is slot 1 or higher.
                If CurrentCaseIndex > 1 Then
                    _FileCase(CurrentCaseIndex - 1).LeftVerticalPowerLocation = _FileCase(CurrentCaseIndex).VerticalPowerLocation
                    _FileCase(CurrentCaseIndex - 1).LeftVerticalPower = _FileCase(CurrentCaseIndex).VerticalPower
                End If
                For index = CurrentCaseIndex - 1 To 0 Step -1
                    If _FileCase(index).Placed Then
                        _FileCase(index).Left = LastCaseRight
                        If index = CurrentCaseIndex - 1 Then
                            ' The slot directly below the deleted case takes over the full-case
                            ' role, which also decides the shelf offset applied just below.
                            _FileCase(index).Type = ctlFileCase.CaseTypes.FullCase
                        End If
                        If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                            ' Drawer ownership does not change in this branch, so each drawer of
                            ' the slot is only snapped again to the case's new position.
                            For Count = 0 To 19
                                If _Drawer(Count).Placed Then
                                    If _Drawer(Count).BaseCaseIndex = index Then
                                        SnapDrawerIntoLocation(_Drawer(Count), _Drawer(Count).BaseCaseIndex)
                                    End If
                                End If
                            Next
                        Else 'Shelf
                            For Count = 0 To 39
                                If _Shelf(Count).Placed Then
                                    If _Shelf(Count).BaseCaseIndex = index Then
                                        If _FileCase(index).Type = ctlFileCase.CaseTypes.FullCase Then
                                            _Shelf(Count).Left = _FileCase(index).Left + CInt(NewDepth) + 6 + 1
                                        Else
                                            _Shelf(Count).Left = _FileCase(index).Left
                                        End If
                                    End If
                                End If
                            Next
                        End If
                        LastCaseRight = _FileCase(index).Right
                        SizeLabel(index).Location = CaseSizeLocation(_FileCase(index), SizeLabel(index), PowerLabel(index), verticalLabel(index))
                        GroupId(index).Location = GroupIDLocation(_FileCase(index), GroupId(index))
                    End If
                Next
            Else
                '''''''''''We need to get the values from the next case and put them back into the current case
                '''''''''''with the exception of the case type of all but the second last case
                'The assumption is there will be at least two cases placed or more.
                For index = 0 To CaseCount - 1
                    ' Captures each follower's values before anything is written, because the
                    ' write loop below runs downward and would otherwise read a slot it had
                    ' already overwritten.
                    CaseWidth(index) = _FileCase(index + 1).CaseWidth
                    CasePower(index) = _FileCase(index + 1).GroupName
                    PowerOption(index) = _FileCase(index + 1).HorizontalPower
                    VerticalPowerOption(index) = _FileCase(index + 1).VerticalPower
                    LeftPowerOption(index) = _FileCase(index + 1).LeftVerticalPower
                    VerticalPowerLocation(index) = _FileCase(index + 1).VerticalPowerLocation
                    LeftVerticalPowerLocation(index) = _FileCase(index + 1).LeftVerticalPowerLocation
                    DrawerPlaced(index) = _FileCase(index + 1).DrawerPlaced
                    ShelfPlaced(index) = _FileCase(index + 1).ShelfPlaced
                    WorkwallBacker(index) = _FileCase(index + 1).WWBacker
                    WorkwallBackerWidth(index) = _FileCase(index + 1).WWBackerWidth
                    SuspendedShelfStyle_side1(index) = _FileCase(index + 1).SuspendedShelfStyle_side1
                    SuspendedShelfStyle_side2(index) = _FileCase(index + 1).SuspendedShelfStyle_side2

                    SuspendedShelfHeightSide1(index) = _FileCase(index + 1).SuspendedShelfHeightSide1
                    SuspendedShelfRows_Side1(index) = _FileCase(index + 1).SuspendedShelfRows_Side1
                    SuspendedShelfHeightSide2(index) = _FileCase(index + 1).SuspendedShelfHeightSide2
                    SuspendedShelfRows_Side2(index) = _FileCase(index + 1).SuspendedShelfRows_Side2

                    CaseType(index) = _FileCase(index + 1).HorizontalType
                    VerticalType(index) = _FileCase(index + 1).VerticalType
                    ErrorMessage(index) = _FileCase(index + 1).ErrorMsg
                    ShelfCounts(index) = _FileCase(index + 1).ShelfCounts
                    CaseError(index) = _FileCase(index + 1).CaseError
                    CaseIndexs(index) = _FileCase(index + 1).CaseIndex
                    CaseLocations(index) = _FileCase(index + 1).CaseLocation
                    DrawerIndex1(index) = _FileCase(index + 1).DrawerIndex1
                    DrawerIndex2(index) = _FileCase(index + 1).DrawerIndex2
                    TopShelf(index) = _FileCase(index + 1).TopShelf

                    AccentLgt(index) = _FileCase(index + 1).AccentLight
                    VerticalPartnumber(index) = _FileCase(index + 1).VerticalPartnumber
                    HorizontalTypePartnumber(index) = _FileCase(index + 1).HorizontalTypePartnumber
                    FTU(index) = _FileCase(index + 1).FTU

                    LeftVertical(index) = _FileCase(index + 1).LeftVertical
                    FEBacker(index) = _FileCase(index + 1).FEBacker

                    TopSurfaceMaterail(index) = _FileCase(index + 1).TopSurfaceMaterial
                    LeftLegMaterial(index) = _FileCase(index + 1).LeftLegMaterial
                    RightLegMaterial(index) = _FileCase(index + 1).RightLegMaterial
                Next
                ' Re-chaining starts at the Left of the highest used slot, which is about to be
                ' vacated, so the remaining cases close up from there.
                LastCaseRight = _FileCase(CaseCount - 1).Left
                For index = CaseCount - 1 To 0 Step -1
                    If Not (index = (CaseCount - 1)) And _FileCase(index).Placed Then
                        With _FileCase(index)
                            ' The second-to-last slot takes over the type of the slot being
                            ' vacated.
                            If index = CaseCount - 2 Then
                                .Type = _FileCase(index + 1).Type
                            End If
                            ' Slots below CurrentCaseIndex keep their own data and are only
                            ' repositioned; slot index receives the values buffered from index +
                            ' 1.
                            If index >= CurrentCaseIndex Then

                                .CaseWidth = CaseWidth(index)
                                .GroupName = CasePower(index)
                                .HorizontalPower = PowerOption(index)
                                .VerticalPowerLocation = VerticalPowerLocation(index)
                                .LeftVerticalPowerLocation = LeftVerticalPowerLocation(index)
                                .VerticalPower = VerticalPowerOption(index)
                                .LeftVerticalPower = LeftPowerOption(index)
                                .DrawerPlaced = DrawerPlaced(index)
                                .ShelfPlaced = ShelfPlaced(index)
                                .WWBacker = WorkwallBacker(index)
                                .WWBackerWidth = WorkwallBackerWidth(index)
                                .SuspendedShelfStyle_side1 = SuspendedShelfStyle_side1(index)
                                .SuspendedShelfStyle_side2 = SuspendedShelfStyle_side2(index)
                                .SuspendedShelfHeightSide1 = SuspendedShelfHeightSide1(index)
                                .SuspendedShelfRows_Side1 = SuspendedShelfRows_Side1(index)
                                .SuspendedShelfHeightSide2 = SuspendedShelfHeightSide2(index)
                                .SuspendedShelfRows_Side2 = SuspendedShelfRows_Side2(index)
                                .HorizontalType = CaseType(index)
                                .VerticalType = VerticalType(index)
                                .ErrorMsg = ErrorMessage(index)
                                .ShelfCounts = ShelfCounts(index)
                                .CaseError = CaseError(index)
                                .CaseIndex = CaseIndexs(index)
                                .CaseLocation = CaseLocations(index)
                                .DrawerIndex1 = DrawerIndex1(index)
                                .DrawerIndex2 = DrawerIndex2(index)
                                .TopShelf = TopShelf(index)

                                .AccentLight = AccentLgt(index)
                                .VerticalPartnumber = VerticalPartnumber(index)
                                .HorizontalTypePartnumber = HorizontalTypePartnumber(index)
                                .FTU = FTU(index)
                                .LeftVertical = LeftVertical(index)
                                .FEBacker = FEBacker(index)

                                .TopSurfaceMaterial = TopSurfaceMaterail(index)
                                .LeftLegMaterial = LeftLegMaterial(index)
                                .RightLegMaterial = RightLegMaterial(index)
                            End If
                            ' Each case starts at the previous case's Right and passes its own
                            ' Right on to the next lower slot.
                            .Left = LastCaseRight
                            LastCaseRight = .Right


                            'Move any drawers or shelves of the case along with it

                            If PatternType = clsPatterns.PatternTypes.FileEnclosure Then

                                ' As on side 1, the drawer indices came from the follower, so
                                ' those drawers are re-based to this slot and snapped to its Left.
                                If .DrawerPlaced Then
                                    With _Drawer(.DrawerIndex1)
                                        .Left = _FileCase(index).Left
                                        .BaseCaseIndex = index
                                        SnapDrawerIntoLocation(_Drawer(_FileCase(index).DrawerIndex1), .BaseCaseIndex)
                                    End With
                                    If .DrawerIndex2 > 0 Then
                                        With _Drawer(.DrawerIndex2)
                                            .Left = _FileCase(index).Left
                                            .BaseCaseIndex = index
                                            SnapDrawerIntoLocation(_Drawer(_FileCase(index).DrawerIndex2), .BaseCaseIndex)
                                        End With
                                    End If
                                End If

                            Else 'Shelf

                                If .ShelfPlaced Then

                                    For Count = 0 To 39
                                        If _Shelf(Count).Placed Then
                                            ' Shelves whose owner lies below CurrentCaseIndex are
                                            ' moved to this case's Left; their BaseCaseIndex is
                                            ' not changed here, and the workwall side-2 pass after
                                            ' ClearCase reassigns ownership by position.
                                            If _Shelf(Count).BaseCaseIndex < CurrentCaseIndex Then
                                                _Shelf(Count).Left = _FileCase(index).Left
                                            End If
                                        End If
                                    Next

                                End If

                            End If
                            '--------------------------
                            SizeLabel(index).Location = CaseSizeLocation(_FileCase(index), SizeLabel(index), PowerLabel(index), verticalLabel(index))
                            GroupId(index).Location = GroupIDLocation(_FileCase(index), GroupId(index))
                        End With
                    End If
                Next
                ' Here each case's own brush follows the top surface of the slot before it, the
                ' mirror of side 1 because slot order runs the other way on this side.
                For index = 0 To 9
                    With _FileCase(index)
                        If .Placed Then
                            If CaseCount > 1 Then
                                If index > 0 Then
                                    If _FileCase(index - 1).TopSurfaceMaterial = clsPatterns.Material.Laminate Then
                                        .TriangleBrush = System.Drawing.Brushes.Gainsboro
                                    Else
                                        .TriangleBrush = System.Drawing.Brushes.Sienna
                                    End If
                                    .Invalidate()
                                End If
                            End If
                        End If
                    End With
                Next
            End If
        End If

        ' index now names the highest used slot, read before CaseCount is decremented; that slot's
        ' legs, labels, lights and control are cleared below.
        index = CaseCount - 1
        ChangeUpperRightLegPicture(index, True)
        CaseCount = CaseCount - 1
        ClearSizeLabel(index)
        ClearGroupID(index)
        ClearPowerLabel(index)
        ClearAccessDoorLabel(index, _FileCase(index).Type)

        If PatternType = clsPatterns.PatternTypes.Workwall Then
            Clearlights(index)
        End If

        ' With no cases left the attach point returns to WHITE_SPACE and the length to zero.
        If CaseCount = 0 Then
            LastCaseRight = WHITE_SPACE
            TrueLength = 0.0#
        ElseIf _FileCase(CurrentCaseIndex).Type = ctlFileCase.CaseTypes.FullCase Then
            AddUpTrueLength(-(_FileCase(CurrentCaseIndex).Width - CInt(NewDepth) - 6))
        ElseIf _FileCase(CurrentCaseIndex).Type = ctlFileCase.CaseTypes.ReturnCase Then
            AddUpTrueLength(-_FileCase(CurrentCaseIndex).Width)
        End If
        ClearCase(index)
        DisplayError(index)

        ' On workwall side 2, shelf ownership is rebuilt from positions: a shelf belongs to a full
        ' case when its Left equals the case Left plus depth plus 7, and to any other case when
        ' the Lefts match. Only slots 0 to the new CaseCount - 1 are checked, and a later match
        ' overwrites an earlier one.
        If PatternType = clsPatterns.PatternTypes.Workwall Then
            If PatternSide = 2 Then
                For index = 0 To CaseCount - 1
                    If _FileCase(index).Type = ctlFileCase.CaseTypes.FullCase Then
                        For Count = 0 To 39
                            If _Shelf(Count).Left = (_FileCase(index).Left + CInt(NewDepth) + 6 + 1) Then
                                _Shelf(Count).BaseCaseIndex = index
                            End If
                        Next
                    Else
                        For Count = 0 To 39
                            If _Shelf(Count).Left = _FileCase(index).Left Then
                                _Shelf(Count).BaseCaseIndex = index
                            End If
                        Next
                    End If
                Next
            End If
        End If

        ' Type checks, change notification and the room repaint run once, after every slot and
        ' count is final.
        CheckHorizontalType()

        ConfigurationChanged()
        pnlRoom.Refresh()

    End Sub

    ''' <summary>
    ''' Serves both the pop-up and the Edit menu Clear All items.
    ''' </summary>
    Private Sub mnuPopUpCaseClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPopUpCaseClearAll.Click, mnuEditClearAll.Click
        ClearAll()

        ' After clearing, the window title is rebuilt from modPublicVar.TypeName.
        Me.Text = GetFormText(modPublicVar.TypeName)
    End Sub

    ''' <summary>
    ''' Fills the power choices for the case at index. Widths 126, 144 and 168 are not offered
    ''' "4-circuit".
    ''' </summary>
    Private Sub AddPowerItems(ByVal index As Integer)
        With _FileCase(index)
            cboCasePropertyPower.Items.Clear()
            ' The text comes from the current case rather than the case at index, and is set
            ' before the list is refilled; ShowCasePropertyWindow assigns it again after this
            ' call.
            cboCasePropertyPower.Text = Patterns.ConvertePowerOptionToString(_FileCase(CurrentCaseIndex).HorizontalPower)
            If .CaseWidth = clsPatterns.CaseWidths.CW_126 Or _
               .CaseWidth = clsPatterns.CaseWidths.CW_144 Or _
               .CaseWidth = clsPatterns.CaseWidths.CW_168 Then
                cboCasePropertyPower.Items.Add("None")
                cboCasePropertyPower.Items.Add("3-circuit")
                cboCasePropertyPower.Items.Add("Hardwire")
            Else
                cboCasePropertyPower.Items.Add("None")
                cboCasePropertyPower.Items.Add("3-circuit")
                cboCasePropertyPower.Items.Add("4-circuit")
                cboCasePropertyPower.Items.Add("Hardwire")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Opens the property pane on the case panel and loads the current case into it.
    ''' </summary>
    Private Sub ShowCasePropertyWindow()
        With szProperty
            .Collapsed = False
            .Caption = "Properties - File Enclosure"
        End With
        pnlCaseProperty.BringToFront()

        ' Each Text assignment raises the matching TextChanged handler when the value differs, so
        ' opening the window runs ChangeCaseWidth, ChangeCaseHeight and the group-name and power
        ' updates with the case's own values.
        With _FileCase(CurrentCaseIndex)
            cboCasePropertyHeight.Text = Patterns.ConverteCaseHeightToString(.CaseHeight)
            cboCasePropertyWidth.Text = Patterns.ConverteCaseWidthToString(.CaseWidth)
            txtCasePropertyDepth.Text = Patterns.ConverteDepthToString(.CaseDepth)
            txtCasePropertyGroupID.Text = .GroupName
            AddPowerItems(CurrentCaseIndex)
            cboCasePropertyPower.Text = Patterns.ConvertePowerOptionToString(.HorizontalPower)
            ' Only a negative DrawerIndex1 blanks and disables the drawer fields; any other value
            ' leaves them as they are.
            If _FileCase(CurrentCaseIndex).DrawerIndex1 >= 0 Then
            Else
                cboDrawerPropertyBacker.Text = ""
                cboDrawerPropertyFronts.Text = ""
                cboDrawerPropertyPulls.Text = ""
                cboDrawerPropertyBacker.Enabled = False
                cboDrawerPropertyFronts.Enabled = False
                cboDrawerPropertyPulls.Enabled = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' Width edits go through ChangeCaseWidth, and the drawer panel's width label mirrors the text
    ''' only when that returns True.
    ''' </summary>
    Private Sub cboCasePropertyWidth_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCasePropertyWidth.TextChanged

        If ChangeCaseWidth(NewSubString(cboCasePropertyWidth.Text)) Then
            lblDrawerPropertyWidth.Text = Trim(cboCasePropertyWidth.Text)
        End If
    End Sub

    Private Sub cboCasePropertyHeight_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCasePropertyHeight.TextChanged
        ' Same pattern as the width handler: the drawer height label is updated only when
        ' ChangeCaseHeight returns True.
        If ChangeCaseHeight(NewSubString(cboCasePropertyHeight.Text)) Then
            lblDrawerPropertyHeight.Text = Trim(cboCasePropertyHeight.Text)
        End If
    End Sub

    Private Sub txtCasePropertygroupId_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCasePropertyGroupID.TextChanged
        ' Ignored while no case is selected or none is placed.
        If CurrentCaseIndex >= 0 And CaseCount > 0 Then
            _FileCase(CurrentCaseIndex).GroupName = txtCasePropertyGroupID.Text
            ' The group label is repositioned because GroupIDLocation computes its place from both
            ' the case and the label.
            GroupId(CurrentCaseIndex).Location = GroupIDLocation(_FileCase(CurrentCaseIndex), GroupId(CurrentCaseIndex))
        End If
    End Sub

    Private Sub mnuPopUpCaseProperty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPopUpCaseProperty.Click
        ShowCasePropertyWindow()
    End Sub

    Private Sub cboCasePropertyPower_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCasePropertyPower.TextChanged
        ' Ignored while no case is placed or none is selected.
        If CaseCount > 0 And CurrentCaseIndex >= 0 Then
            With _FileCase(CurrentCaseIndex)
                ' The trimmed text is converted to a power option; the case repaints and its power
                ' label text is rebuilt from the case.
                .HorizontalPower = Patterns.ConverteStringToPowerOption(Trim(cboCasePropertyPower.Text))
                .Refresh()
                PowerLabel(CurrentCaseIndex).Text = SetPowerLabelText(_FileCase(CurrentCaseIndex))

            End With
        End If
    End Sub

    Private Sub txtCasePropertyDepth_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCasePropertyDepth.KeyPress
        ' Every key press is swallowed, so the depth cannot be typed.
        e.Handled = True
    End Sub

    Private Sub txtCasePropertyDepth_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCasePropertyDepth.TextChanged
        ' Any other change, such as a paste, is undone by rewriting the text from the shared
        ' NewDepth; a nested run of this handler writes the same string again.
        txtCasePropertyDepth.Text = Patterns.ConverteDepthToString(NewDepth)
        lblDrawerPropertyDepth.Text = txtCasePropertyDepth.Text
    End Sub

End Class
