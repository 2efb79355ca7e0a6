' Finds shelf-placement errors on the file cases, marks each one with a clickable error picture
' above the case, and applies the fix the user picks from a pop-up panel. CheckShelfPlaceError
' writes a case's CaseError and its PlaceShelvesError entry, and DisplayError places and shows
' picError(I) from that flag. Clicking a picture sets the shared CurrentCaseIndex from the
' picture's name and calls AutoFixOption, which shows only the fixes that suit the pattern type,
' the case's HorizontalType and its ErrorMsg text. The fix handlers act on CurrentCaseIndex, so
' that click must come first. They call FinishFixError to hide the panel and that case's error
' picture, and they resize, retype, add a drawer to or strip shelves from the case.
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when side 1's SuspendedShelfStyle is not in the list for the case height, or
    ''' when it is listed, NewDepth is DP_42 and side 2's style is not listed; otherwise returns
    ''' False. The lists grow with height: 4 styles at CH_44, 6 at CH_60 and CH_76, 11 at CH_92. For
    ''' other pattern types or heights no Return runs, and the Boolean default False comes back.
    ''' </summary>
    Private Function CheckShelfPlaceError1(I As Integer) As Boolean
        With _FileCase(I)
            If PatternType = clsPatterns.PatternTypes.Workwall Then
                Select Case .CaseHeight
                    Case clsPatterns.CaseHeights.CH_44
                        ' Example: CH_44, side 1 "_24", depth DP_42, side 2 "_24_16". Side 1 is
                        ' listed and side 2 is not, so the result is True.
                        If .SuspendedShelfStyle_side1 = "_16" Or .SuspendedShelfStyle_side1 = "_24" Or .SuspendedShelfStyle_side1 = "_8_16" Or _
                            .SuspendedShelfStyle_side1 = "_16_16" Then
                            If NewDepth = clsPatterns.Depth.DP_42 Then
                                If .SuspendedShelfStyle_side2 = "_16" Or .SuspendedShelfStyle_side2 = "_24" Or .SuspendedShelfStyle_side2 = "_8_16" Or _
                                    .SuspendedShelfStyle_side2 = "_16_16" Then
                                    Return False
                                Else
                                    Return True
                                End If
                            Else
                                ' At any depth other than DP_42, a listed side 1 style gives False
                                ' and side 2 is never looked at.
                                Return False
                            End If

                        Else
                            Return True
                        End If
                    Case clsPatterns.CaseHeights.CH_60, clsPatterns.CaseHeights.CH_76
                        ' CH_60 and CH_76 share one list, which adds "_24_16" and "_24_24" to the
                        ' CH_44 list.
                        If .SuspendedShelfStyle_side1 = "_16" Or .SuspendedShelfStyle_side1 = "_24" Or .SuspendedShelfStyle_side1 = "_8_16" Or .SuspendedShelfStyle_side1 = "_16_16" _
                        Or .SuspendedShelfStyle_side1 = "_24_16" Or .SuspendedShelfStyle_side1 = "_24_24" Then
                            If NewDepth = clsPatterns.Depth.DP_42 Then
                                If .SuspendedShelfStyle_side2 = "_16" Or .SuspendedShelfStyle_side2 = "_24" Or .SuspendedShelfStyle_side2 = "_8_16" Or .SuspendedShelfStyle_side2 = "_16_16" _
                                Or .SuspendedShelfStyle_side2 = "_24_16" Or .SuspendedShelfStyle_side2 = "_24_24" Then
                                    Return False
                                Else
                                    Return True
                                End If
                            Else
                                Return False
                            End If

                        Else
                            Return True
                        End If
                    Case clsPatterns.CaseHeights.CH_92
                        ' CH_92 adds the five three-part styles. A style such as "_8_16_16" gives
                        ' True at CH_44 because it is unlisted there, but here it gives False
                        ' unless the depth is DP_42 and side 2 is unlisted.
                        If .SuspendedShelfStyle_side1 = "_16" Or .SuspendedShelfStyle_side1 = "_24" Or .SuspendedShelfStyle_side1 = "_8_16" Or _
                            .SuspendedShelfStyle_side1 = "_16_16" Or .SuspendedShelfStyle_side1 = "_24_16" Or .SuspendedShelfStyle_side1 = "_24_24" Or _
                            .SuspendedShelfStyle_side1 = "_8_16_16" Or .SuspendedShelfStyle_side1 = "_16_16_16" Or .SuspendedShelfStyle_side1 = "_24_16_16" Or _
                             .SuspendedShelfStyle_side1 = "_24_24_16" Or .SuspendedShelfStyle_side1 = "_24_24_24" Then
                            If NewDepth = clsPatterns.Depth.DP_42 Then
                                If .SuspendedShelfStyle_side2 = "_16" Or .SuspendedShelfStyle_side2 = "_24" Or .SuspendedShelfStyle_side2 = "_8_16" Or _
             .SuspendedShelfStyle_side2 = "_16_16" Or .SuspendedShelfStyle_side2 = "_24_16" Or .SuspendedShelfStyle_side2 = "_24_24" Or _
             .SuspendedShelfStyle_side2 = "_8_16_16" Or .SuspendedShelfStyle_side2 = "_16_16_16" Or .SuspendedShelfStyle_side2 = "_24_16_16" Or _
              .SuspendedShelfStyle_side2 = "_24_24_16" Or .SuspendedShelfStyle_side2 = "_24_24_24" Then
                                    Return False
                                Else
                                    Return True
                                End If
                            Else
                                Return False
                            End If

                        Else
                            Return True
                        End If
                End Select
            End If
        End With
    End Function

    Private Function CheckShelfPlaceError(I As Integer) As Boolean
        If PatternType = clsPatterns.PatternTypes.Workwall Then
            If CaseCount > 0 Then
                With _FileCase(I)
                    If .Placed = True AndAlso .ShelfPlaced = True Then
                        Select Case .CaseHeight
                            Case clsPatterns.CaseHeights.CH_44

                                ' Over 2 suspended rows is an error when a credenza or floor shelf
                                ' also sits on that side. The front-floor test reads side 1 rows.
                                If (.SuspendedShelfRows_Side1 > 2 And IsShelfPlacedfront_Credenza(I)) _
                                Or (.SuspendedShelfRows_Side2 > 2 And IsShelfPlacedBack_Credenza(I)) _
                                Or (.SuspendedShelfRows_Side2 > 2 And IsShelfPlacedBack_Floor(I)) _
                                Or (.SuspendedShelfRows_Side1 > 2 And IsShelfPlacedFront_Floor(I)) Then
                                    .CaseError = True
                                Else
                                    ' With no row overflow, a suspended height of 40 or more on
                                    ' either side is an error, even on a side with nothing under
                                    ' it.
                                    If .SuspendedShelfHeightSide1 >= 40 Or .SuspendedShelfHeightSide2 >= 40 Then
                                        .CaseError = True
                                    Else
                                        ' The back is tested first, so when shelves sit under both
                                        ' sides only side 2 rows count. Example: back credenza,
                                        ' side 2 with one row, heights under 40 gives an error;
                                        ' the same rows with no credenza or floor shelf give none.
                                        If IsShelfPlacedBack_Credenza(I) Or IsShelfPlacedBack_Floor(I) Then
                                            If .SuspendedShelfRows_Side2 > 0 Then
                                                .CaseError = True
                                            Else
                                                .CaseError = False
                                            End If

                                        ElseIf IsShelfPlacedfront_Credenza(I) Or IsShelfPlacedFront_Floor(I) Then
                                            If .SuspendedShelfRows_Side1 > 0 Then
                                                .CaseError = True
                                            Else
                                                .CaseError = False
                                            End If
                                        Else
                                            .CaseError = False
                                        End If
                                    End If
                                End If
                            Case clsPatterns.CaseHeights.CH_60
                                ' CH_60 rejects 3 or more rows on either side outright. Below
                                ' that, only the side that carries a credenza or floor shelf has
                                ' its height checked, back before front, and 32 or more is an
                                ' error.
                                If .SuspendedShelfRows_Side1 >= 3 Or .SuspendedShelfRows_Side2 >= 3 Then
                                    .CaseError = True
                                Else
                                    If IsShelfPlacedBack_Credenza(I) Or IsShelfPlacedBack_Floor(I) Then
                                        If .SuspendedShelfHeightSide2 >= 32 Then
                                            .CaseError = True
                                        Else
                                            .CaseError = False
                                        End If
                                    ElseIf IsShelfPlacedfront_Credenza(I) Or IsShelfPlacedFront_Floor(I) Then
                                        If .SuspendedShelfHeightSide1 >= 32 Then
                                            .CaseError = True
                                        Else
                                            .CaseError = False
                                        End If
                                    Else
                                        .CaseError = False
                                    End If
                                End If

                            Case clsPatterns.CaseHeights.CH_76
                                ' CH_76 follows CH_60, but its height limit is strict: 40 passes
                                ' and 41 fails.
                                If .SuspendedShelfRows_Side1 >= 3 Or .SuspendedShelfRows_Side2 >= 3 Then
                                    .CaseError = True
                                Else
                                    If IsShelfPlacedBack_Credenza(I) Or IsShelfPlacedBack_Floor(I) Then
                                        If .SuspendedShelfHeightSide2 > 40 Then
                                            .CaseError = True
                                        Else
                                            .CaseError = False
                                        End If

                                    ElseIf IsShelfPlacedfront_Credenza(I) Or IsShelfPlacedFront_Floor(I) Then
                                        If .SuspendedShelfHeightSide1 > 40 Then
                                            .CaseError = True
                                        Else
                                            .CaseError = False
                                        End If
                                    Else
                                        .CaseError = False
                                    End If
                                End If
                            Case clsPatterns.CaseHeights.CH_92
                                ' CH_92 never flags an error in this check.
                                .CaseError = False
                        End Select
                        ' Heights not listed above leave CaseError unchanged, and that stored
                        ' value is still copied.
                        PlaceShelvesError(I) = .CaseError
                    End If
                    Return .CaseError
                End With
            End If
        End If

    End Function
    ''' <summary>
    ''' Centres picError(I) 30 pixels above case I. The span used is the case width less NewDepth
    ''' for a FullCase, or less twice NewDepth for other types. Example: Width 200, NewDepth 42,
    ''' picture 16 wide, FullCase gives Left + (200 - 42 - 16) / 2 = Left + 71. Visibility mirrors
    ''' CaseError, so this call also hides an error that has cleared.
    ''' </summary>
    Private Sub DisplayError(ByVal I As Integer)

        If _FileCase(I).Type = ctlFileCase.CaseTypes.FullCase Then
            picError(I).Location = New Point(_FileCase(I).Left + (_FileCase(I).Width - NewDepth - picError(I).Width) / 2, _FileCase(I).Top - 30)
        Else
            picError(I).Location = New Point(_FileCase(I).Left + (_FileCase(I).Width - NewDepth * 2 - picError(I).Width) / 2, _FileCase(I).Top - 30)
        End If
        picError(I).Visible = _FileCase(I).CaseError
    End Sub
    Private Sub picError_Click(sender As Object, e As EventArgs) Handles picError0.Click, picError9.Click, picError2.Click, picError5.Click, _
        picError6.Click, picError7.Click, picError8.Click, picError4.Click, picError3.Click, picError1.Click
        ' The index is the text after the eight characters of "picError", so picError7 selects
        ' case 7. Storing it in CurrentCaseIndex is what the fix handlers and the panel position
        ' depend on.
        CurrentCaseIndex = CInt(DirectCast(sender, PictureBox).Name.Substring(8))
        AutoFixOption(CurrentCaseIndex)

    End Sub
    ''' <summary>
    ''' Opens frmSelections for the current case with DoChangeType set, then applies NewType and
    ''' NewWidth. CancelOption = True leaves the case as it was. After applying the changes it moves
    ''' the group label, repaints the case and the room panel, and reruns CheckHorizontalType.
    ''' </summary>
    Private Sub ChangeType()
        SelectCaseToModify(_FileCase(CurrentCaseIndex))
        DoChangeType = True
        Dim FrmSelections As New frmSelections
        ' ShowDialog blocks until frmSelections closes, and the form is disposed before
        ' CancelOption, NewType and NewWidth are read.
        FrmSelections.ShowDialog()
        FrmSelections.Dispose()
        If CancelOption = True Then Exit Sub
        With _FileCase(CurrentCaseIndex)
            .HorizontalType = NewType
            ' NewWidth is turned into text through ConverteCaseWidthToString and NewSubString,
            ' since ChangeCaseWidth takes a string, as the size options show.
            ChangeCaseWidth(NewSubString(Patterns.ConverteCaseWidthToString(NewWidth)))
            GroupId(CurrentCaseIndex).Location = GroupIDLocation(_FileCase(CurrentCaseIndex), GroupId(CurrentCaseIndex))
            .Invalidate()
            ' Case 0 has no previous case. The previous case's TriangleBrush follows this case's
            ' top material: Gainsboro for Laminate and Sienna for Veneer. Any other material
            ' leaves the brush unchanged.
            If CurrentCaseIndex > 0 Then
                If .TopSurfaceMaterial = clsPatterns.Material.Laminate Then
                    _FileCase(CurrentCaseIndex - 1).TriangleBrush = Brushes.Gainsboro
                ElseIf .TopSurfaceMaterial = clsPatterns.Material.Veneer Then
                    _FileCase(CurrentCaseIndex - 1).TriangleBrush = Brushes.Sienna
                End If
            End If
            pnlRoom.Refresh()

            CheckHorizontalType()
        End With
    End Sub

    ''' <summary>
    ''' Each size option closes the panel and hides the error picture first, then passes its size as
    ''' text; the combined options set width before height.
    ''' </summary>
    Private Sub optwidth48_Click(sender As Object, e As EventArgs) Handles optwidth48.Click
        FinishFixError()
        ChangeCaseWidth("48")
    End Sub

    Private Sub optWidth60_Click(sender As Object, e As EventArgs) Handles optWidth60.Click
        FinishFixError()
        ChangeCaseWidth("60")
    End Sub

    Private Sub optwidth72_Click(sender As Object, e As EventArgs) Handles optwidth72.Click
        FinishFixError()
        ChangeCaseWidth("72")
    End Sub

    Private Sub optHeight30_Click(sender As Object, e As EventArgs) Handles optHeight30.Click
        FinishFixError()
        ChangeCaseHeight("30.5")
    End Sub
    Private Sub optHeight44_Click(sender As Object, e As EventArgs) Handles optHeight44.Click
        FinishFixError()
        ChangeCaseHeight("44.5")
    End Sub

    Private Sub optheight42_Click(sender As Object, e As EventArgs) Handles optheight42.Click
        FinishFixError()
        ChangeCaseHeight("42.5")
    End Sub

    Private Sub opt30x48_Click(sender As Object, e As EventArgs) Handles opt30x48.Click

        FinishFixError()
        ChangeCaseWidth("48")
        ChangeCaseHeight("30.5")
    End Sub

    Private Sub opt30x60_Click(sender As Object, e As EventArgs) Handles opt30x60.Click

        FinishFixError()
        ChangeCaseWidth("60")
        ChangeCaseHeight("30.5")

    End Sub

    Private Sub opt42x48_Click(sender As Object, e As EventArgs) Handles opt42x48.Click

        FinishFixError()
        ChangeCaseWidth("48")
        ChangeCaseHeight("42.5")

    End Sub

    Private Sub opt42x60_Click(sender As Object, e As EventArgs) Handles opt42x60.Click

        FinishFixError()
        ChangeCaseWidth("60")
        ChangeCaseHeight("42.5")

    End Sub

    Private Sub opt42x72_Click(sender As Object, e As EventArgs) Handles opt42x72.Click

        FinishFixError()
        ChangeCaseWidth("72")
        ChangeCaseHeight("42.5")

    End Sub
    Private Sub opt30x72_Click(sender As Object, e As EventArgs) Handles opt30x72.Click
        FinishFixError()
        ChangeCaseWidth("72")
        ChangeCaseHeight("30.5")
    End Sub
    Private Sub opt44x48_Click(sender As Object, e As EventArgs) Handles opt44x48.Click
        FinishFixError()
        ChangeCaseWidth("48")
        ChangeCaseHeight("44.5")
    End Sub

    Private Sub opt44x60_Click(sender As Object, e As EventArgs) Handles opt44x60.Click

        FinishFixError()
        ChangeCaseWidth("60")
        ChangeCaseHeight("44.5")
    End Sub

    Private Sub opt44x72_Click(sender As Object, e As EventArgs) Handles opt44x72.Click
        FinishFixError()
        ChangeCaseWidth("72")
        ChangeCaseHeight("44.5")
    End Sub

    Private Sub optChangeType_Click(sender As Object, e As EventArgs) Handles optChangeType.Click
        FinishFixError()
        ChangeType()
    End Sub
    ''' <summary>
    ''' Builds the fix panel for case i. Every option is first unchecked and hidden, so nothing from
    ''' an earlier case stays visible. A subset is then shown according to PatternType,
    ''' HorizontalType and the exact ErrorMsg text, and pnlError is sized to fit. Other pattern
    ''' types show the panel with no options.
    ''' </summary>
    Private Sub AutoFixOption(i As Integer)
        optReferenceTop.Checked = False
        optAddLateralFile.Checked = False
        optPortal.Checked = False
        optRemoveSuspendedShelves.Checked = False
        optRemoveFloorShelf.Checked = False
        optremoveCredenzaTop.Checked = False
        optChangeType.Checked = False
        opt30x48.Checked = False
        opt42x48.Checked = False
        opt30x60.Checked = False
        opt42x60.Checked = False
        opt30x72.Checked = False
        opt42x72.Checked = False
        optHeight30.Checked = False
        optheight42.Checked = False
        optwidth48.Checked = False
        optWidth60.Checked = False
        optwidth72.Checked = False
        opt44x48.Checked = False
        opt44x60.Checked = False
        opt44x72.Checked = False
        optHeight44.Checked = False

        optReferenceTop.Visible = False
        optAddLateralFile.Visible = False
        optPortal.Visible = False
        optRemoveSuspendedShelves.Visible = False
        optRemoveFloorShelf.Visible = False
        optremoveCredenzaTop.Visible = False
        optChangeType.Visible = False
        opt30x48.Visible = False
        opt42x48.Visible = False
        opt30x60.Visible = False
        opt42x60.Visible = False
        opt30x72.Visible = False
        opt42x72.Visible = False
        opt44x48.Visible = False
        opt44x60.Visible = False
        opt44x72.Visible = False
        optHeight44.Visible = False

        optHeight30.Visible = False
        optheight42.Visible = False
        optwidth48.Visible = False

        optWidth60.Visible = False
        optwidth72.Visible = False

        'change types error.
        If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
            ' FileEnclosure: Horizontal and Shell cases are offered a lateral file. Reference
            ' types get heights 30.5 and 42.5, widths 48, 60 and 72, or their six pairings,
            ' depending on which message matches. Any other message or type gets Change Type.
            Select Case _FileCase(i).HorizontalType

                Case clsPatterns.HorizontalTypes.Horizontal, clsPatterns.HorizontalTypes.Shell
                    optAddLateralFile.Visible = True
                    pnlError.Height = 50
                Case clsPatterns.HorizontalTypes.ReferenceTop, clsPatterns.HorizontalTypes.ReferenceReturn_L, clsPatterns.HorizontalTypes.ReferenceReturn_R
                    If _FileCase(i).ErrorMsg = "Invalid height." Then

                        optHeight30.Visible = True
                        optheight42.Visible = True
                        pnlError.Height = 80
                    ElseIf _FileCase(i).ErrorMsg = "Invalid width." Then
                        optwidth48.Visible = True
                        optWidth60.Visible = True
                        optwidth72.Visible = True
                        pnlError.Height = 100

                    ElseIf _FileCase(i).ErrorMsg = "Invalid height and width." Then
                        pnlError.Height = 180
                        opt30x48.Visible = True
                        opt42x48.Visible = True
                        opt30x60.Visible = True
                        opt42x60.Visible = True
                        opt30x72.Visible = True
                        opt42x72.Visible = True

                    Else
                        optChangeType.Visible = True
                        pnlError.Height = 50
                    End If
                Case Else
                    optChangeType.Visible = True
                    pnlError.Height = 50
            End Select
        ElseIf PatternType = clsPatterns.PatternTypes.Workwall Then
            Select Case _FileCase(i).HorizontalType
                Case clsPatterns.HorizontalTypes.Horizontal, clsPatterns.HorizontalTypes.Shell
                    ' Only the out-of-range message shows options here. With any other message
                    ' nothing is made visible, and pnlError keeps the height set for the previous
                    ' case. PatternSide 1 checks the front and other values check the back, and a
                    ' credenza top is offered ahead of a floor shelf.
                    If _FileCase(i).ErrorMsg = "Shelves are out of range." Then
                        optRemoveSuspendedShelves.Visible = True
                        If PatternSide = 1 Then
                            If IsShelfPlacedfront_Credenza(i) Then
                                optremoveCredenzaTop.Visible = True
                            ElseIf IsShelfPlacedFront_Floor(i) Then
                                optRemoveFloorShelf.Visible = True
                            End If
                        Else
                            If IsShelfPlacedBack_Credenza(i) Then
                                optremoveCredenzaTop.Visible = True
                            ElseIf IsShelfPlacedBack_Floor(i) Then
                                optRemoveFloorShelf.Visible = True
                            End If
                        End If
                        pnlError.Height = 80
                    End If


                Case clsPatterns.HorizontalTypes.ReferenceTop, clsPatterns.HorizontalTypes.ReferenceReturn_L, clsPatterns.HorizontalTypes.ReferenceReturn_R
                    ' Workwall Reference types are offered only height 44.5, so the combined fixes
                    ' are the three widths paired with 44.5.
                    If _FileCase(i).ErrorMsg = "Invalid height." Then
                        optHeight44.Visible = True
                        pnlError.Height = 50

                    ElseIf _FileCase(i).ErrorMsg = "Invalid width." Then
                        optwidth48.Visible = True
                        optWidth60.Visible = True
                        optwidth72.Visible = True
                        pnlError.Height = 100
                    ElseIf _FileCase(i).ErrorMsg = "Invalid height and width." Then
                        pnlError.Height = 100

                        opt44x48.Visible = True
                        opt44x60.Visible = True
                        opt44x72.Visible = True
                    Else
                        optChangeType.Visible = True
                        pnlError.Height = 50
                    End If
                ' Portals get only Change Type. Remaining Workwall types also get conversion to a
                ' portal or to a reference top.
                Case clsPatterns.HorizontalTypes.Portals
                    optChangeType.Visible = True
                    pnlError.Height = 50

                Case Else
                    optChangeType.Visible = True
                    optPortal.Visible = True
                    optReferenceTop.Visible = True

                    pnlError.Height = 100

            End Select
        End If

        'BuildLetteral Fixes.
        With pnlError
            ' The panel is positioned from picError(CurrentCaseIndex), not from i; picError_Click
            ' sets both to the same case. BringToFront raises the panel above its sibling
            ' controls.
            .Location = New Point(picError(CurrentCaseIndex).Left - WHITE_SPACE, picError(CurrentCaseIndex).Top - 20)
            .Visible = True
            .BringToFront()
        End With
    End Sub
    ''' <summary>
    ''' For FileEnclosure patterns, disables Add Lateral File on a CW_48 case and enables it for
    ''' every other width. Other patterns leave the button as it is.
    ''' </summary>
    Private Sub SetLetealFixOptions(i As Integer)
        If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
            With _FileCase(i)
                Select Case .CaseWidth
                    Case clsPatterns.CaseWidths.CW_48

                        optAddLateralFile.Enabled = False

                    Case Else
                        optAddLateralFile.Enabled = True

                End Select
            End With
        End If
    End Sub
    ''' <summary>
    ''' Uses the same name parsing as picError_Click. Blanking the title and icon resets the shared
    ''' ToolTip, whose title and icon apply to every control it serves.
    ''' </summary>
    Private Sub picError_MouseLeave(sender As Object, e As EventArgs) Handles picError0.MouseLeave, picError9.MouseLeave, picError2.MouseLeave, _
                picError5.MouseLeave, picError6.MouseLeave, picError7.MouseLeave, picError8.MouseLeave, picError4.MouseLeave, picError3.MouseLeave, picError1.MouseLeave
        Dim i As Integer
        i = CInt(DirectCast(sender, PictureBox).Name.Substring(8))
        ToolTip.ToolTipTitle = ""
        ToolTip.ToolTipIcon = ToolTipIcon.None
        ToolTip.SetToolTip(picError(i), "")
    End Sub

    ''' <summary>
    ''' Reapplies the error title, icon and case i's ErrorMsg on each mouse move, because MouseLeave
    ''' blanks them.
    ''' </summary>
    Private Sub picError_MouseMove(sender As Object, e As MouseEventArgs) Handles picError0.MouseMove, picError9.MouseMove, picError2.MouseMove, picError5.MouseMove, picError6.MouseMove, picError7.MouseMove, picError8.MouseMove, picError4.MouseMove, picError3.MouseMove, picError1.MouseMove
        Dim i As Integer
        i = CInt(DirectCast(sender, PictureBox).Name.Substring(8))
        ToolTip.ToolTipTitle = "Configuration Error."
        ToolTip.ToolTipIcon = ToolTipIcon.Error
        ToolTip.SetToolTip(picError(i), vbCr & _FileCase(i).ErrorMsg & vbCr & vbCr & "Click to select error fix option.")
    End Sub

#Region "Fix Errors: Set Fix Configuration Dialogue Invisible."

    ''' <summary>
    ''' Hides the fix panel and the group-ID text box, parks both at (1200, 1200), and clears the
    ''' status text and the group-ID text.
    ''' </summary>
    Private Sub HideConfigurationDialog()
        With pnlError
            .Visible = False
            .Location = New Point(1200, 1200)

        End With
        optAddLateralFile.Checked = False
        StatusHelptext.Text = ""
        With txtGroupID
            .Visible = False
            .Location = New Point(1200, 1200)
            .Text = ""

        End With

    End Sub
    Private Sub cobReferenceWidth_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)

        ' Setting Handled on every KeyPress drops each typed character.
        e.Handled = True
    End Sub


    ''' <summary>
    ''' Common ending for the fix handlers: hides the panel and the current case's error picture.
    ''' The picture is hidden directly rather than through DisplayError, so it stays hidden until
    ''' DisplayError runs again for that case.
    ''' </summary>
    Private Sub FinishFixError()

        'Set configuration dialogue box invisible.
        HideConfigurationDialog()
        picError(CurrentCaseIndex).Visible = False
        LabelTextVisible(True, False)
    End Sub
#End Region

    Private Sub optAddBacker_Click(sender As Object, e As EventArgs)

        ' Uses the same close-then-act order as the size options.
        FinishFixError()
        AddBackerToWorkWall()
    End Sub
    ''' <summary>
    ''' Removes shelves from the current case and decrements ShelfCount and the case's ShelfCounts
    ''' once per shelf. For suspended shelves it removes up to SuspendedShelfCount, re-reading
    ''' CaseError before each removal and stopping once it is False; a count of 0 removes nothing.
    ''' For any other type it scans the 40 _Shelf slots and clears every placed Credenza_Top or
    ''' Floor_Supported shelf based on this case, so either request removes both kinds.
    ''' </summary>
    Private Sub OutRemoveErrorShelves(ByVal shelf As ctlShelves.ShelfTypes, Optional ByVal SuspendedShelfCount As Short = 0)
        'Loop through the shelf collection.
        If shelf = ctlShelves.ShelfTypes.suspended_shelf Then
            For xCount As Short = 1 To SuspendedShelfCount
                If _FileCase(CurrentCaseIndex).CaseError = False Then Exit Sub
                RemoveSuspendedShelves(CurrentCaseIndex)
                ShelfCount -= 1
                _FileCase(CurrentCaseIndex).ShelfCounts -= 1
                ' CheckHorizontalType runs after each single removal, before CaseError is read
                ' again.
                CheckHorizontalType()
            Next
        Else
            For xCount As Short = 0 To 39

                With _Shelf(xCount)
                    If .Placed = True Then
                        If (.ShelfType = ctlShelves.ShelfTypes.Credenza_Top Or .ShelfType = ctlShelves.ShelfTypes.Floor_Supported) AndAlso .BaseCaseIndex = CurrentCaseIndex Then
                            ClearShelf(xCount)
                            ShelfCount -= 1
                            _FileCase(CurrentCaseIndex).ShelfCounts -= 1
                        End If
                    End If
                End With

            Next
            CheckHorizontalType()
        End If
        ' Once the case has no shelves left, ShelfPlaced is cleared, which also stops
        ' CheckShelfPlaceError from re-evaluating the case.
        If _FileCase(CurrentCaseIndex).ShelfCounts = 0 Then
            _FileCase(CurrentCaseIndex).ShelfPlaced = False
        End If
    End Sub
    Private Sub optremoveCredenzaTop_Click(sender As Object, e As EventArgs) Handles optremoveCredenzaTop.Click
        ' Acts only when the click leaves the option checked.
        If optremoveCredenzaTop.Checked = True Then
            FinishFixError()
            OutRemoveErrorShelves(ctlShelves.ShelfTypes.Credenza_Top)
        End If
    End Sub

    Private Sub optRemoveFloorShelf_Click(sender As Object, e As EventArgs) Handles optRemoveFloorShelf.Click
        If optRemoveFloorShelf.Checked = True Then
            FinishFixError()
            OutRemoveErrorShelves(ctlShelves.ShelfTypes.Floor_Supported)
        End If
    End Sub

    ''' <summary>
    ''' Removal runs for side 1's row count, then for side 2's count as read after the first pass.
    ''' RemoveSuspendedShelves takes only the case index, so the counts only cap the number of
    ''' iterations. Example: rows of 3 and 2 allow up to 5 removals, or fewer if CaseError clears
    ''' first.
    ''' </summary>
    Private Sub optRemoveSuspendedShelves_Click(sender As Object, e As EventArgs) Handles optRemoveSuspendedShelves.Click

        If optRemoveSuspendedShelves.Checked = True Then
            FinishFixError()
            If _FileCase(CurrentCaseIndex).SuspendedShelfRows_Side1 > 0 Then
                OutRemoveErrorShelves(ctlShelves.ShelfTypes.suspended_shelf, _FileCase(CurrentCaseIndex).SuspendedShelfRows_Side1)

            End If
            If _FileCase(CurrentCaseIndex).SuspendedShelfRows_Side2 > 0 Then
                OutRemoveErrorShelves(ctlShelves.ShelfTypes.suspended_shelf, _FileCase(CurrentCaseIndex).SuspendedShelfRows_Side2)

            End If

        End If

    End Sub

    Private Sub optAddLateralFile_Click(sender As Object, e As EventArgs) Handles optAddLateralFile.Click
        If optAddLateralFile.Checked = True Then


            HideConfigurationDialog()
            ' The drawer is tied to the current case before PlaceDrawerIntoPlace runs. When
            ' AvailableDrawer returns 100, no drawer is placed, but the panel and error picture
            ' are still closed.
            CurrentDrawerIndex = AvailableDrawer()
            If CurrentDrawerIndex <> 100 Then
                With _Drawer(CurrentDrawerIndex)
                    .BaseCaseIndex = CurrentCaseIndex
                    .BringToFront()
                    .Visible = True
                    PlaceDrawerIntoPlace(CurrentDrawerIndex)
                End With
            End If
            FinishFixError()
        End If
    End Sub

    Private Sub optPortal_Click(sender As Object, e As EventArgs) Handles optPortal.Click
        If optPortal.Checked = True Then
            If PatternType = clsPatterns.PatternTypes.Workwall Then
                ' Workwall only. A case wider than CW_96 is first set to 96 wide. Either way the
                ' height becomes 92.5. For other patterns only the panel closes.
                If _FileCase(CurrentCaseIndex).CaseWidth > clsPatterns.CaseWidths.CW_96 Then
                    ChangeCaseWidth("96")
                    ChangeCaseHeight("92.5")
                Else
                    ChangeCaseHeight("92.5")
                End If

            End If
            ' This handler closes the panel after the resize, the reverse of the order the size
            ' options use.
            FinishFixError()
        End If
    End Sub

End Class
