' Inserts a copy of a stored file case at the right end of the room layout and drives the power
' and base-access labels shown with each case. InsertCase clones the case at storedCaseIndex into
' the next free slot and positions its labels. On the front side it also copies that case's drawer
' or shelves. The label handlers share state: MouseMove records the cursor offset that MouseDown
' reads and fills the tooltips. Click selects the matching case, opens a modal options dialog,
' then rewrites every visible label's text from the case state. Label names carry the case slot
' number after a fixed prefix, which is parsed with Substring.
Imports System.Runtime.InteropServices
Imports System.Math
Imports SYRALIN.clsPatterns
Imports SYRALIN.ctlFileCase

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does nothing on the back side. Otherwise, when a source case is stored and insertion is
    ''' allowed, it clones that case into a free slot. The closing steps (hide handle, selection set
    ''' to -1, hide dialog, ConfigurationChanged) run whether or not a case was inserted, except
    ''' after the back-side early exit.
    ''' </summary>
    Private Sub InsertCase()
        Dim n As Integer = Nothing
        Dim _Case As ctlFileCase = Nothing

        If PatternSide = Side.Back Then Exit Sub

        ' A negative storedCaseIndex or a false Ok_Insert_Case skips the insertion but still
        ' reaches the closing steps below.
        If storedCaseIndex >= 0 And Ok_Insert_Case = True Then

            CurrentCaseIndex = AvailableCase()
            ' AvailableCase returns 100 when no slot is free. The same 100 is checked for drawers
            ' and shelves below, and here it leads to the "Out of case" message.
            If CurrentCaseIndex <> 100 Then

                _Case = _FileCase(CurrentCaseIndex)

                ' CaseCount is raised before use, so the new case takes the post-increment value
                ' as its CaseIndex, group suffix and CaseLocation. For example, with three cases
                ' counted, the new one gets 4 and its GroupName gains "_4".
                CaseCount += 1

                _Case.TopSurfaceMaterial = _FileCase(storedCaseIndex).TopSurfaceMaterial
                _Case.LeftLegMaterial = _FileCase(storedCaseIndex).LeftLegMaterial
                _Case.RightLegMaterial = _FileCase(storedCaseIndex).RightLegMaterial
                _Case.CaseIndex = CaseCount
                ' The copy is always a return case, whatever the type of the source.
                _Case.Type = ctlFileCase.CaseTypes.ReturnCase
                _Case.Parent = pnlRoom
                _Case.CaseDepth = _FileCase(storedCaseIndex).CaseDepth
                _Case.GroupName = _Case.GroupName & "_" & CaseCount
                pnlRoom.Invalidate()

                _Case.CaseWidth = _FileCase(storedCaseIndex).CaseWidth
                _Case.CaseHeight = _FileCase(storedCaseIndex).CaseHeight
                _Case.HorizontalType = _FileCase(storedCaseIndex).HorizontalType
                _Case.FEBacker = _FileCase(storedCaseIndex).FEBacker
                _Case.WWBacker = _FileCase(storedCaseIndex).WWBacker
                _Case.WWBackerWidth = _FileCase(storedCaseIndex).WWBackerWidth

                ' The case is placed at the running right edge LastCaseRight. That edge is then
                ' moved to the new case's Right, so the next insert lands flush against this one.
                _Case.Location = New Point(LastCaseRight, TOPPOINT)
                _Case.FTU = _FileCase(storedCaseIndex).FTU
                _Case.HorizontalPower = _FileCase(storedCaseIndex).HorizontalPower
                _Case.VerticalPower = _FileCase(storedCaseIndex).VerticalPower
                _Case.VerticalPowerLocation = _FileCase(storedCaseIndex).VerticalPowerLocation
                ' The left vertical is not copied; it is cleared to unpowered with no access, so
                ' only the right-side vertical power carries over from the source.
                _Case.LeftVertical = False
                _Case.LeftVerticalPower = PowerOptions.NonePowered
                _Case.LeftVerticalPowerLocation = PowerVerticalLocations.NoneAccess

                _Case.AccentLight = _FileCase(storedCaseIndex).AccentLight
                LastCaseRight = _Case.Right

                _Case.Placed = True

                ' Slot 0 has no left neighbour. For later slots the neighbour's triangle colour
                ' follows the new case's top material, and a material other than laminate or
                ' veneer leaves that colour unchanged.
                If CurrentCaseIndex > 0 Then
                    If _Case.TopSurfaceMaterial = Material.Laminate Then
                        _FileCase(CurrentCaseIndex - 1).TriangleBrush = Brushes.Gainsboro
                    ElseIf _Case.TopSurfaceMaterial = Material.Veneer Then
                        _FileCase(CurrentCaseIndex - 1).TriangleBrush = Brushes.Sienna
                    End If
                End If

                ChangeUpperRightLegPicture(CurrentCaseIndex, False)

                _Case.Visible = True
                _Case.BringToFront()

                ' The labels of this slot are placed relative to the case, and their indices are
                ' read back from their names. Power labels use the text after the 8-character
                ' "lblPower" prefix and access labels the text after the 13-character
                ' "lblBaseAccess" prefix. Size and group labels use fixed offsets too, and a
                ' non-numeric suffix makes CInt throw.
                SizeLabel(CurrentCaseIndex).Location = CaseSizeLocation(_FileCase(CurrentCaseIndex), SizeLabel(CurrentCaseIndex), PowerLabel(CurrentCaseIndex), verticalLabel(CurrentCaseIndex))
                _Case.SizeLabelIndex = CInt(SizeLabel(CurrentCaseIndex).Name.Substring(13))
                _Case.PowerLabelIndex = CInt(PowerLabel(CurrentCaseIndex).Name.Substring(8))
                _Case.AccessDoorIndex = CInt(verticalLabel(CurrentCaseIndex).Name.Substring(13))
                GroupId(CurrentCaseIndex).Location = GroupIDLocation(_FileCase(CurrentCaseIndex), GroupId(CurrentCaseIndex))
                _Case.GroupLabelIndex = CInt(GroupId(CurrentCaseIndex).Name.Substring(10))


                _Case.CaseLocation = CaseCount

                ' TrueLength accumulates the pixel width of each inserted case, and the label is
                ' refreshed with the new total.
                TrueLength += _Case.Width
                SetTrueLengthLabel()

                CheckHorizontalType()

                ' The reference is released before the drawer and shelf copy, which works through
                ' the arrays and storedCaseIndex instead.
                _Case = Nothing

                If PatternSide = Side.Front Then
                    If PatternType = PatternTypes.FileEnclosure Then
                        ' On file enclosures only the source's DrawerIndex1 drawer is copied.
                        ' storedIndex is set beforehand because PasteDrawer takes no arguments.
                        If _FileCase(storedCaseIndex).DrawerPlaced Then
                            storedIndex = _FileCase(storedCaseIndex).DrawerIndex1
                            CurrentDrawerIndex = AvailableDrawer()
                            If CurrentDrawerIndex <> 100 Then
                                PasteDrawer()
                            End If
                        End If
                    ElseIf PatternType = PatternTypes.Workwall Then
                        If _FileCase(storedCaseIndex).ShelfPlaced Then
                            ' All 40 shelf slots are scanned. Each placed shelf resting on the
                            ' source case is pasted into a free slot on the same side with the
                            ' same Top, so a source with two shelves yields two copies. Once free
                            ' slots run out, remaining shelves are skipped without a message.
                            For n = 0 To 39
                                If _Shelf(n).Placed AndAlso _Shelf(n).BaseCaseIndex = storedCaseIndex Then
                                    CurrentShelfIndex = AvailableShelf()
                                    If CurrentShelfIndex <> 100 Then
                                        PasteShelf(CurrentShelfIndex, n, _Shelf(n).Side)
                                        _Shelf(CurrentShelfIndex).Top = _Shelf(n).Top
                                    End If
                                End If
                            Next n

                            ' Called after all pastes so the shelves sit above the case that was
                            ' just brought to front.
                            BringShelvesToFront()
                        End If
                    End If
                End If
            Else
                MsgBox("Out of case", MsgBoxStyle.Information, "Zalvovex Patterns")
            End If
        End If

        HideResizeHandle()
        CurrentCaseIndex = -1
        HideConfigurationDialog()

        ConfigurationChanged()

    End Sub

    Private Sub lblPower0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
                                Handles lblPower0.MouseDown _
                                , lblPower1.MouseDown _
                                , lblPower2.MouseDown _
                                , lblPower3.MouseDown _
                                , lblPower4.MouseDown _
                                , lblPower5.MouseDown _
                                , lblPower6.MouseDown _
                                , lblPower7.MouseDown _
                                , lblPower8.MouseDown _
                                , lblPower9.MouseDown, lblBaseAccess.MouseDown, lblBaseAccess0.MouseDown _
                                , lblBaseAccess1.MouseDown, lblBaseAccess2.MouseDown, lblBaseAccess3.MouseDown _
                                , lblBaseAccess4.MouseDown, lblBaseAccess5.MouseDown, lblBaseAccess6.MouseDown _
                                , lblBaseAccess7.MouseDown, lblBaseAccess8.MouseDown, lblBaseAccess9.MouseDown

        ' Stores the cursor in form client coordinates, shifted by the last in-label cursor
        ' position plus 120 across and WHITE_SPACE down. m_mouseX and m_mouseY come from the most
        ' recent MouseMove, since this handler does not update them.
        MPosition = Me.PointToClient(Control.MousePosition)
        MPosition.Offset(m_mouseX + 120, m_mouseY + WHITE_SPACE)

    End Sub

    Private Sub lblPower_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
                                Handles lblPower0.MouseLeave _
                                , lblPower1.MouseLeave _
                                , lblPower2.MouseLeave _
                                , lblPower3.MouseLeave _
                                , lblPower4.MouseLeave _
                                , lblPower5.MouseLeave _
                                , lblPower6.MouseLeave _
                                , lblPower7.MouseLeave _
                                , lblPower8.MouseLeave _
                                , lblPower9.MouseLeave, lblBaseAccess.MouseLeave, lblBaseAccess0.MouseLeave _
                                , lblBaseAccess1.MouseLeave, lblBaseAccess2.MouseLeave, lblBaseAccess3.MouseLeave _
                                , lblBaseAccess4.MouseLeave, lblBaseAccess5.MouseLeave, lblBaseAccess6.MouseLeave _
                                , lblBaseAccess7.MouseLeave, lblBaseAccess8.MouseLeave, lblBaseAccess9.MouseLeave

        ' Leaving any power or access label hides the tooltip shown by the MouseMove handlers.
        ShowToolTip(False, "")

    End Sub

    Private Sub lblPower_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
                                Handles lblPower0.MouseMove _
                                , lblPower1.MouseMove _
                                , lblPower2.MouseMove _
                                , lblPower3.MouseMove _
                                , lblPower4.MouseMove _
                                , lblPower5.MouseMove _
                                , lblPower6.MouseMove _
                                , lblPower7.MouseMove _
                                , lblPower8.MouseMove _
                                , lblPower9.MouseMove

        Dim index As Integer                            'Index of _fileCase array
        Dim Message As String
        Dim Right As String
        Dim Left As String
        Dim Power As PowerVerticalLocations

        ' Kept for the shared MouseDown handler's offset.
        m_mouseX = e.X
        m_mouseY = e.Y

        ShowToolTip(True, "Click to change power option.")

        With CType(sender, Label)
            ' The slot follows the 8-character "lblPower" prefix, e.g. lblPower3 gives 3. It is
            ' used directly as the _FileCase index, so power label N is read as belonging to case
            ' N.
            index = CInt(.Name.Substring(8))
            Select Case _FileCase(index).HorizontalPower
                Case PowerOptions.Circuit_3
                    Right = "3-Circuit"
                Case PowerOptions.Circuit_4
                    Right = "4-Circuit"
                Case PowerOptions.Hardwire
                    Right = "Hardwire"
                Case PowerOptions.NonePowered
                    Right = "None"
                ' Any unlisted power value shows as an empty string rather than failing.
                Case Else
                    Right = ""
            End Select
        End With

        Select Case _FileCase(index).FTU
            Case FlipTopLocation.FTU_1
                Left = "One Flip Top"
            Case FlipTopLocation.FTU_2
                Left = "Two Flip Top"
            Case FlipTopLocation.None_FTU
                Left = "None"
            Case Else
                Left = ""
        End Select

        Power = _FileCase(index).VerticalPowerLocation

        ' Follows the same rules as SetPowerLabelText. On workwalls, shells, horizontals and
        ' portals show power only, reference types add the flip top, and any other horizontal type
        ' gives an empty tooltip. Other pattern types always show both.
        If PatternType = PatternTypes.Workwall Then
            Select Case _FileCase(index).HorizontalType
                Case HorizontalTypes.Shell
                    Message = "Current Power: " & Right
                Case HorizontalTypes.ReferenceReturn_L, HorizontalTypes.ReferenceReturn_R, HorizontalTypes.ReferenceTop
                    Message = "Current Power: " & Right & vbCr & _
                                  "Current Flip Top: " & Left
                Case HorizontalTypes.Horizontal, HorizontalTypes.Portals
                    Message = "Current Power: " & Right
                Case Else
                    Message = ""
            End Select
        Else
            Message = "Current Power: " & Right & vbCr & _
                      "Current Flip Top: " & Left
        End If

        ' SetToolTip replaces any earlier text for that label, so each hover shows the case's
        ' current options.
        ToolTip.SetToolTip(PowerLabel(index), Message)

    End Sub

    Private Sub lblPower_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                                Handles lblPower0.Click _
                                , lblPower1.Click _
                                , lblPower2.Click _
                                , lblPower3.Click _
                                , lblPower4.Click _
                                , lblPower5.Click _
                                , lblPower6.Click _
                                , lblPower7.Click _
                                , lblPower8.Click _
                                , lblPower9.Click

        Dim form As frmPowerOptions
        Dim n As Integer, index As Integer

        With CType(sender, Label)

            index = CInt(.Name.Substring(8))    ' Index of Powerlabel
            HideConfigurationDialog()
            ' CurrentCaseIndex becomes the label index only when a visible case in slots 0 to 9
            ' owns that power label. Otherwise it keeps whatever value it had.
            For n = 0 To 9
                If _FileCase(n).Visible = True AndAlso _FileCase(n).PowerLabelIndex = index Then
                    CurrentCaseIndex = index
                    Exit For
                End If
            Next
            SelectCaseToModify(_FileCase(CurrentCaseIndex))
            ' The dialog is modal, so the code below runs only after it closes. It is disposed
            ' explicitly because a form shown with ShowDialog is not disposed on close.
            form = New frmPowerOptions
            form.ShowDialog()
            form.Dispose()

            ' Every visible case's power and vertical labels are rebuilt, not just the selected
            ' one. The base-access label always reflects case 0's left vertical.
            For n = 0 To 9
                If _FileCase(n).Visible = True Then
                    PowerLabel(n).Text = SetPowerLabelText(_FileCase(n))
                    verticalLabel(n).Text = SetPowerAccessLabelText(_FileCase(n).VerticalPower, _FileCase(n).VerticalPowerLocation)
                End If
            Next

            lblBaseAccess.Text = SetPowerAccessLabelText(_FileCase(0).LeftVerticalPower, _FileCase(0).LeftVerticalPowerLocation)

            ' search for partnumber horizontaltype
            _FileCase(CurrentCaseIndex).HorizontalTypePartnumber = FindPartnumber_HorizontalType(CurrentCaseIndex)
            ' The part number is recomputed after the dialog, and Refresh repaints the case with
            ' the result.
            _FileCase(CurrentCaseIndex).Refresh()

        End With

    End Sub

    ''' <summary>
    ''' Builds the compact power label: the power letter, plus the flip-top code wherever the
    ''' tooltip shows the flip top. On workwalls, horizontal types outside the listed ones get "N".
    ''' </summary>
    Private Function SetPowerLabelText(ByVal sender As ctlFileCase) As String

        If PatternType = PatternTypes.Workwall Then
            Select Case sender.HorizontalType
                Case HorizontalTypes.Shell
                    Return Patterns.ConvertePowerOptionToLetter(sender.HorizontalPower)
                Case HorizontalTypes.ReferenceReturn_L, HorizontalTypes.ReferenceReturn_R, HorizontalTypes.ReferenceTop
                    Return Patterns.ConvertePowerOptionToLetter(sender.HorizontalPower) & Patterns.ConverteFTUToString(sender.FTU)
                Case HorizontalTypes.Horizontal, HorizontalTypes.Portals
                    Return Patterns.ConvertePowerOptionToLetter(sender.HorizontalPower)
                Case Else
                    Return "N"
            End Select
        Else
            Return Patterns.ConvertePowerOptionToLetter(sender.HorizontalPower) & Patterns.ConverteFTUToString(sender.FTU)
        End If

    End Function

    Private Sub lblBaseAccess_Click _
                        (ByVal sender As Object, ByVal e As System.EventArgs) _
                        Handles lblBaseAccess0.Click _
                                , lblBaseAccess9.Click _
                                , lblBaseAccess8.Click _
                                , lblBaseAccess7.Click _
                                , lblBaseAccess6.Click _
                                , lblBaseAccess5.Click _
                                , lblBaseAccess4.Click _
                                , lblBaseAccess3.Click _
                                , lblBaseAccess2.Click _
                                , lblBaseAccess1.Click _
                                , lblBaseAccess.Click

        Dim form As frmPowerLocation
        Dim index As Integer
        Dim n As Integer

        HideConfigurationDialog()
        With CType(sender, Label)
            ' The unnumbered lblBaseAccess stands for case 0's left vertical and sets
            ' DoVerticalLeft. Numbered labels take the slot from the 13-character prefix
            ' (lblBaseAccess4 gives 4) and address that case's right-side vertical.
            If .Name = "lblBaseAccess" Then
                DoVerticalLeft = True
                index = 0
                CurrentCaseIndex = index

            Else
                DoVerticalLeft = False
                index = CInt(.Name.Substring(13))    ' Index of Verticallabel

            End If

            ' As with the power-label click, the selection moves to the index only if a visible
            ' case owns that access label. The unnumbered label has already selected slot 0.
            For n = 0 To 9
                If _FileCase(n).Visible = True AndAlso _FileCase(n).AccessDoorIndex = index Then
                    CurrentCaseIndex = index
                    Exit For
                End If
            Next n

            ' The chosen case is passed to SelectCaseToModify before the modal dialog opens. After
            ' it closes, the labels and that case's marker are rebuilt.
            SelectCaseToModify(_FileCase(CurrentCaseIndex))
            form = New frmPowerLocation
            form.ShowDialog()
            form.Dispose()

            lblBaseAccess.Text = SetPowerAccessLabelText(_FileCase(0).LeftVerticalPower, _FileCase(0).LeftVerticalPowerLocation)
            For n = 0 To 9
                If _FileCase(n).Visible = True Then
                    PowerLabel(n).Text = SetPowerLabelText(_FileCase(n))
                    verticalLabel(n).Text = SetPowerAccessLabelText(_FileCase(n).VerticalPower, _FileCase(n).VerticalPowerLocation)
                End If
            Next

            ' Only the touched case's marker is updated, and the flag picks its left or right
            ' vertical.
            If DoVerticalLeft Then
                SetVerticalPowerImage(index, True)
            Else
                SetVerticalPowerImage(index, False)
            End If
        End With

    End Sub

    Private Sub SetRightVerticalPowerImage _
                            (ByVal I As Integer, _
                             ByVal vtPower As PowerVerticalLocations, _
                             ByVal x As Integer, _
                             ByVal y As Integer, _
                             ByVal front As Boolean)

        ' The image follows the location: the access-door picture for AccessDoor, the
        ' power-location picture for every other value. Front and back keep separate image,
        ' position and visibility, and only the side passed in is changed and shown.
        With _FileCase(I)
            If front Then
                If vtPower = PowerVerticalLocations.AccessDoor Then           ' Accessdoor center post 
                    .PowerFront_RL_Image = My.Resources.Resources.Accessdoor
                Else                                                         ' Powerlocation
                    .PowerFront_RL_Image = My.Resources.Resources.powerLocation
                End If
                .PowerFront_RL_Location = New Point(x, y)
                .PowerFront_RL_Visible = True
            Else
                If vtPower = PowerVerticalLocations.AccessDoor Then
                    .PowerBack_RL_Image = My.Resources.Resources.Accessdoor
                Else
                    .PowerBack_RL_Image = My.Resources.Resources.powerLocation
                End If
                .PowerBack_RL_Location = New Point(x, y)
                .PowerBack_RL_Visible = True
            End If

        End With

    End Sub

    Private Sub SetLeftVerticalPowerImage _
                            (ByVal I As Integer, _
                             ByVal vtPower As PowerVerticalLocations, _
                             ByVal x As Integer, _
                             ByVal y As Integer, _
                             ByVal Front As Boolean)

        ' Mirrors the right-hand routine but writes the _LL properties instead of _RL.
        With _FileCase(I)
            If Front Then
                If vtPower = PowerVerticalLocations.AccessDoor Then           ' Accessdoor center post 
                    .PowerFront_LL_Image = My.Resources.Resources.Accessdoor
                Else                                                         ' Powerlocation
                    .PowerFront_LL_Image = My.Resources.Resources.powerLocation
                End If
                .PowerFront_LL_Location = New Point(x, y)
                .PowerFront_LL_Visible = True
            Else
                If vtPower = PowerVerticalLocations.AccessDoor Then
                    .PowerBack_LL_Image = My.Resources.Resources.Accessdoor
                Else
                    .PowerBack_LL_Image = My.Resources.Resources.powerLocation
                End If
                .PowerBack_LL_Location = New Point(x, y)
                .PowerBack_LL_Visible = True
            End If

        End With

    End Sub

    Private Sub HideVerticalPowerImage(ByVal I As Integer)

        ' Hides all four markers (front and back, left and right) without touching their images or
        ' positions. A later Set call then only has to show one again.
        With _FileCase(I)
            .PowerFront_LL_Visible = False
            .PowerBack_LL_Visible = False
            .PowerFront_RL_Visible = False
            .PowerBack_RL_Visible = False

        End With


    End Sub

    ''' <summary>
    ''' Vertical label text: the power letter followed by the location letter, "NN" for none.
    ''' </summary>
    Private Function SetPowerAccessLabelText(ByVal pw As PowerOptions, ByVal loc As PowerVerticalLocations) As String
        Return Patterns.ConvertePowerOptionToLetter(pw) & Patterns.ConverteVerticalPowerLocationToLetter(loc)
    End Function

    ''' <summary>
    ''' Shows the marker of the case's left (or right) vertical on the side shown when that
    ''' vertical is powered. A case with no powered vertical has all its markers hidden.
    ''' </summary>
    Private Sub SetVerticalPowerImage(ByVal I As Integer, ByVal left As Boolean)
        ' Markers sit at mid-height: the left one at x 0, the right one 16 pixels in from the
        ' right edge. For example, a 200 by 100 case puts the right marker at (184, 50). The front
        ' properties are used only when PatternSide is Front. With left True and an unpowered left
        ' vertical nothing changes, and the hide branch runs only when both verticals are
        ' unpowered.
        With _FileCase(I)
            If left Then
                If .LeftVerticalPower <> PowerOptions.NonePowered Then SetLeftVerticalPowerImage(I, .LeftVerticalPowerLocation, 0, .Height \ 2, PatternSide = Side.Front)
            ElseIf .VerticalPower <> PowerOptions.NonePowered Then
                SetRightVerticalPowerImage(I, .VerticalPowerLocation, .Width - 16, .Height \ 2, PatternSide = Side.Front)
            ElseIf .LeftVerticalPower = PowerOptions.NonePowered Then
                HideVerticalPowerImage(I)
            End If
        End With
    End Sub

    Private Sub lblBaseAccess_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
                                Handles lblBaseAccess.MouseMove, lblBaseAccess0.MouseMove, lblBaseAccess1.MouseMove _
                                , lblBaseAccess2.MouseMove, lblBaseAccess3.MouseMove, lblBaseAccess4.MouseMove _
                                , lblBaseAccess5.MouseMove, lblBaseAccess6.MouseMove, lblBaseAccess7.MouseMove _
                                , lblBaseAccess8.MouseMove, lblBaseAccess9.MouseMove
        ' Kept for the shared MouseDown handler's offset, as with the power labels.
        m_mouseX = e.X
        m_mouseY = e.Y
        ShowToolTip(True, "Click to change power location.")
    End Sub

End Class
