' Manages the builder form's lifecycle and surrounding chrome. On load it reads INI options, binds
' the numbered designer controls into indexed arrays, places the rulers and title bars, and
' reopens the last selected type file. On closing it asks whether to save, and once closed it
' writes the selected type back and clears state. In between, helpers show or hide the per-case
' size, group and power labels and the resize handles, and handlers move the dockable Types window
' between a tacked split-container panel and an auto-hide bar. The Changed flag is shared:
' ConfigurationChanged sets it, PromptForSaving reads and clears it, and the timer clears it while
' no cases are placed.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports Ruler
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' MouseUp and TextChanged both pass NewSubString of the combo text to ChangeCaseWidth, so
    ''' picking a width from the list and typing one apply the same way.
    ''' </summary>
    Private Sub cboWidth_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboWidth.MouseUp
        ChangeCaseWidth(NewSubString(cboWidth.Text))
    End Sub

    Private Sub cboWidth_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboWidth.TextChanged
        ChangeCaseWidth(NewSubString(cboWidth.Text))
    End Sub

    ''' <summary>
    ''' Walks the ten case slots and acts only on placed cases whose SizeLabelIndex equals their own
    ''' slot. For those it sets the size label's visibility and hides the light. When showing, it
    ''' either recomputes the size and group label positions or, in resize-to-height mode, only
    ''' lifts the group label WHITE_SPACE above the case top. Error pictures are all cleared first,
    ''' so DisplayError re-shows them only for the cases handled here.
    ''' </summary>
    Private Sub LabelTextVisible(ByVal IsVisible As Boolean, ByVal resizeToHeight As Boolean)
        ClearAllErrorPicture()
        For I As Integer = 0 To 9
            If _FileCase(I).Placed Then
                ' A case whose SizeLabelIndex points at another slot is skipped, so its labels are
                ' left untouched.
                If _FileCase(I).SizeLabelIndex = I Then
                    SizeLabel(I).Visible = IsVisible
                    light(I).Visible = False
                    If IsVisible = True Then
                        If resizeToHeight = False Then
                            SizeLabel(I).Location = CaseSizeLocation(_FileCase(I), SizeLabel(I), PowerLabel(I), verticalLabel(I))
                            GroupId(I).Location = GroupIDLocation(_FileCase(I), GroupId(I))
                        Else
                            ' While the height is being dragged the horizontal label placement
                            ' stays as it was; only the group label's vertical position follows
                            ' the case top.
                            GroupId(I).Top = _FileCase(I).Top - WHITE_SPACE
                        End If
                        DisplayError(I)
                    End If
                End If
            End If
        Next I
        ' Group names, power labels and access door labels are handled once after the loop, each
        ' by its own display routine.
        If ViewGroupName = True Then
            DisplayGroupName(IsVisible)
        End If
        If ViewPower = True Then
            DisplayPowerLabel(IsVisible)
        End If
        ' The access door labels are gated by the same ViewPower flag as the power labels.
        If ViewPower = True Then
            DisplayAccessDoorLabel(IsVisible)
        End If
    End Sub

    ''' <summary>
    ''' Hides any previous handles first, which resets the label colors, then marks the current
    ''' case's size and group labels blue and reparents both handle labels onto ctrl. CType throws
    ''' InvalidCastException if ctrl is not a Control.
    ''' </summary>
    Private Sub ShowResizeHandles(ByVal ctrl As Object)
        HideResizeHandle()
        SizeLabel(CurrentCaseIndex).ForeColor = Color.Blue
        GroupId(CurrentCaseIndex).ForeColor = Color.Blue
        With lblHandleHorizontal
            .Parent = CType(ctrl, Control)
            ' The horizontal handle sits 6 pixels in from the right edge and spans the height
            ' below the top surface. For a 200 by 150 control with TopSurfaceDepth 10 it lands at
            ' (194, 10) with height 140.
            .Height = CType(ctrl, Control).Height - TopSurfaceDepth
            .Location = New Point(CType(ctrl, Control).Width - 6, TopSurfaceDepth)
            .Visible = True
            .BringToFront()
        End With

        With lblHandleVertical
            .Parent = CType(ctrl, Control)
            ' A full case leaves NewDepth + 6 pixels clear on the left and ends 6 pixels before
            ' the horizontal handle, so its width is Width - NewDepth - 12. Other case types start
            ' at x 0 with width Width - 6. Both widths come from the current case, not from ctrl.
            If _FileCase(CurrentCaseIndex).Type = ctlFileCase.CaseTypes.FullCase Then
                .Location = New Point(NewDepth + 6, TopSurfaceDepth + 1)
                .Width = _FileCase(CurrentCaseIndex).Width - NewDepth - 12
            Else
                .Location = New Point(0, TopSurfaceDepth + 1)
                .Width = _FileCase(CurrentCaseIndex).Width - 6
            End If
            .Visible = True
            .BringToFront()
        End With
    End Sub

    ''' <summary>
    ''' Returns both handles to pnlRoom at the origin, hidden, so they are no longer children of a
    ''' case control. It then passes -1, an index outside the 0 to 9 case slots, to both label color
    ''' setters.
    ''' </summary>
    Private Sub HideResizeHandle()
        With lblHandleHorizontal
            .Parent = pnlRoom
            .Location = New Point(0, 0)
            .Visible = False
        End With
        With lblHandleVertical
            .Parent = pnlRoom
            .Location = New Point(0, 0)
            .Visible = False
        End With
        SetGroupLabelForeColor(-1)
        SetSizeLabelForecolor(-1)
    End Sub

    Private Sub SplitContainer_Panel2_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles SplitContainer.Resize
        ' Whenever the right panel shrinks to 198 pixels or less, the splitter is forced back to
        ' 576.
        If SplitContainer.Panel2.Width <= 198 Then
            SplitContainer.SplitterDistance = 576
        End If
    End Sub

    ''' <summary>
    ''' Stops itself once the builder has closed. Otherwise, on any tick where no cases are placed,
    ''' it clears Changed, so PromptForSaving finds nothing to save for an empty layout.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer.Tick
        If PanelBuilderClosed = True Then
            Timer.Enabled = False
            Exit Sub
        End If
        If CaseCount = 0 Then
            If Changed Then
                Changed = False
            End If
        End If
    End Sub
    Private Sub SetControlArrary()
        _FileCase(0) = FileCase0
        _FileCase(1) = FileCase1
        _FileCase(2) = FileCase2
        _FileCase(3) = FileCase3
        _FileCase(4) = FileCase4
        _FileCase(5) = FileCase5
        _FileCase(6) = FileCase6
        _FileCase(7) = FileCase7
        _FileCase(8) = FileCase8
        _FileCase(9) = FileCase9

        _Drawer(0) = Drawer0
        _Drawer(1) = Drawer1
        _Drawer(2) = Drawer2
        _Drawer(3) = Drawer3
        _Drawer(4) = Drawer4
        _Drawer(5) = Drawer5
        _Drawer(6) = Drawer6
        _Drawer(7) = Drawer7
        _Drawer(8) = Drawer8
        _Drawer(9) = Drawer9
        _Drawer(10) = Drawer10
        _Drawer(11) = Drawer11
        _Drawer(12) = Drawer12
        _Drawer(13) = Drawer13
        _Drawer(14) = Drawer14
        _Drawer(15) = Drawer15
        _Drawer(16) = Drawer16
        _Drawer(17) = Drawer17
        _Drawer(18) = Drawer18
        _Drawer(19) = Drawer19


        _Shelf(0) = CtlShelves0
        _Shelf(1) = CtlShelves1
        _Shelf(2) = CtlShelves2
        _Shelf(3) = CtlShelves3
        _Shelf(4) = CtlShelves4
        _Shelf(5) = CtlShelves5
        _Shelf(6) = CtlShelves6
        _Shelf(7) = CtlShelves7
        _Shelf(8) = CtlShelves8
        _Shelf(9) = CtlShelves9
        _Shelf(10) = CtlShelves10
        _Shelf(11) = CtlShelves11
        _Shelf(12) = CtlShelves12
        _Shelf(13) = CtlShelves13
        _Shelf(14) = CtlShelves14
        _Shelf(15) = CtlShelves15
        _Shelf(16) = CtlShelves16
        _Shelf(17) = CtlShelves17
        _Shelf(18) = CtlShelves18
        _Shelf(19) = CtlShelves19
        _Shelf(20) = CtlShelves20
        _Shelf(21) = CtlShelves21
        _Shelf(22) = CtlShelves22
        _Shelf(23) = CtlShelves23
        _Shelf(24) = CtlShelves24
        _Shelf(25) = CtlShelves25
        _Shelf(26) = CtlShelves26
        _Shelf(27) = CtlShelves27
        _Shelf(28) = CtlShelves28
        _Shelf(29) = CtlShelves29
        _Shelf(30) = CtlShelves30
        _Shelf(31) = CtlShelves31
        _Shelf(32) = CtlShelves32
        _Shelf(33) = CtlShelves33
        _Shelf(34) = CtlShelves34
        _Shelf(35) = CtlShelves35
        _Shelf(36) = CtlShelves36
        _Shelf(37) = CtlShelves37
        _Shelf(38) = CtlShelves38
        _Shelf(39) = CtlShelves39

        picShelf(0) = picShelf0
        picShelf(1) = picShelf1
        picShelf(2) = picShelf2

        SizeLabel(0) = lblReturnSize0
        SizeLabel(1) = lblReturnSize1
        SizeLabel(2) = lblReturnSize2
        SizeLabel(3) = lblReturnSize3
        SizeLabel(4) = lblReturnSize4
        SizeLabel(5) = lblReturnSize5
        SizeLabel(6) = lblReturnSize6
        SizeLabel(7) = lblReturnSize7
        SizeLabel(8) = lblReturnSize8
        SizeLabel(9) = lblReturnSize9

        GroupId(0) = lblGroupID0
        GroupId(1) = lblGroupID1
        GroupId(2) = lblGroupID2
        GroupId(3) = lblGroupID3
        GroupId(4) = lblGroupID4
        GroupId(5) = lblGroupID5
        GroupId(6) = lblGroupID6
        GroupId(7) = lblGroupID7
        GroupId(8) = lblGroupID8
        GroupId(9) = lblGroupID9

        PowerLabel(0) = lblPower0
        PowerLabel(1) = lblPower1
        PowerLabel(2) = lblPower2
        PowerLabel(3) = lblPower3
        PowerLabel(4) = lblPower4
        PowerLabel(5) = lblPower5
        PowerLabel(6) = lblPower6
        PowerLabel(7) = lblPower7
        PowerLabel(8) = lblPower8
        PowerLabel(9) = lblPower9

        verticalLabel(0) = lblBaseAccess0
        verticalLabel(1) = lblBaseAccess1
        verticalLabel(2) = lblBaseAccess2
        verticalLabel(3) = lblBaseAccess3
        verticalLabel(4) = lblBaseAccess4
        verticalLabel(5) = lblBaseAccess5
        verticalLabel(6) = lblBaseAccess6
        verticalLabel(7) = lblBaseAccess7
        verticalLabel(8) = lblBaseAccess8
        verticalLabel(9) = lblBaseAccess9

        picError(0) = picError0
        picError(1) = picError1
        picError(2) = picError2
        picError(3) = picError3
        picError(4) = picError4
        picError(5) = picError5
        picError(6) = picError6
        picError(7) = picError7
        picError(8) = picError8
        picError(9) = picError9

        light(0) = picLight0
        light(1) = picLight1
        light(2) = picLight2
        light(3) = picLight3
        light(4) = picLight4
        light(5) = picLight5
        light(6) = picLight6
        light(7) = picLight7
        light(8) = picLight8
        light(9) = picLight9

        LoadControl()
    End Sub
    ''' <summary>
    ''' Enables the three catalog view menu items to match boolCatalogView and stores the value
    ''' under Options / Catalog View in the INI file.
    ''' </summary>
    Private Sub ViewCatalog()
        mnuCatalogView_Lateral.Enabled = boolCatalogView
        mnuCatalogView_Shelf.Enabled = boolCatalogView
        mnuCatalogView_Case.Enabled = boolCatalogView
        cmm.INI_Write("Options", "Catalog View", boolCatalogView, iniPath)
    End Sub

    Private Sub tblCatalogView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tblCatalogView.Click
        ' The check state is flipped by hand, then copied into boolCatalogView before ViewCatalog
        ' applies and saves it.
        tblCatalogView.Checked = Not tblCatalogView.Checked
        boolCatalogView = tblCatalogView.Checked
        ViewCatalog()
    End Sub

    ''' <summary>
    ''' A missing key reads as an empty string, which is passed to ConvertStrToBool. The catalog
    ''' value only sets the toolbar check here; boolCatalogView and the menu items are left as they
    ''' are.
    ''' </summary>
    Private Sub GetINISettings()
        Dim strTemp As String = ""
        strTemp = cmm.INI_Read("Options", "Ruler", iniPath, "")
        boolViewRuler = cmm.ConvertStrToBool(strTemp)
        strTemp = cmm.INI_Read("Options", "Catalog View", iniPath, "")
        tblCatalogView.Checked = cmm.ConvertStrToBool(strTemp)
    End Sub

    ''' <summary>
    ''' Lays both rulers over pnlRoom with gradient backgrounds and shows them only when
    ''' boolViewRuler is set, so GetINISettings has to run first.
    ''' </summary>
    Private Sub ShowRuler()
        With hrRuler
            .Parent = pnlRoom
            .Orientation = Ruler.ctlRuler.enumOrientation.Horizontal
            ' The horizontal ruler is 20 pixels high and starts WHITE_SPACE + NewDepth in from the
            ' left. It is one pixel wider than the room, and its anchoring lets it stretch with
            ' the room's width.
            .Location = New Point(WHITE_SPACE + NewDepth, 0)
            .Size = New Size(pnlRoom.Width + 1, 20)
            .GradientColor1 = Color.White
            .GradientColor2 = Color.LightGray
            .GradientMode = LinearGradientMode.ForwardDiagonal
            .Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
            .Visible = boolViewRuler
            .BringToFront()
        End With
        lblRulerHeader.Visible = boolViewRuler
        With vtRuler
            .Parent = pnlRoom
            .Orientation = Ruler.ctlRuler.enumOrientation.Vertical
            ' The vertical ruler starts at y 19, overlapping the bottom pixel row of the 20-pixel
            ' horizontal ruler. It is one pixel taller than the room.
            .Location = New Point(0, 19)
            .Size = New Size(20, pnlRoom.Height + 1)
            .GradientColor1 = Color.White
            .GradientColor2 = Color.LightGray
            .GradientMode = LinearGradientMode.Vertical
            .Anchor = AnchorStyles.Left Or AnchorStyles.Bottom Or AnchorStyles.Top
            .Visible = boolViewRuler
            .BringToFront()
        End With
    End Sub

    ''' <summary>
    ''' Pins each of the three title bars to the top of its panel at full panel width. The close and
    ''' auto-hide picture buttons are reparented onto their bar so they are drawn and moved with it.
    ''' </summary>
    Private Sub LoadControl()
        With DockWindowTitlebar
            .Parent = pnlDockWindow
            .Location = New Point(0, 0)
            .Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
            .Size = New Size(pnlDockWindow.Width, 18)
            .Caption = "Types"
            .Visible = True
            bntAutoHide.Parent = DockWindowTitlebar
            bntClose.Parent = DockWindowTitlebar
        End With
        With ConfigurationTitlebar
            .Parent = pnlError
            .Location = New Point(0, 0)
            .Size = New Size(pnlError.Width, 15)
            .Caption = "Error Fix Options"
            .Visible = True
            picErrClose.Parent = ConfigurationTitlebar
        End With
        With BaseAccessTileBar
            .Parent = pnlBase
            .Location = New Point(0, 0)
            .Size = New Size(pnlBase.Width, 15)
            .Caption = "Power Location Options"
            .Visible = True
            picBaseClose.Parent = BaseAccessTileBar

        End With
    End Sub

    ''' <summary>
    ''' An empty pty becomes "Untitled". The pattern type text is inserted between the fixed prefix
    ''' and ProjectName only when PatternType is not NoneType. With NoneType and an empty pty the
    ''' result ends in "- ProjectName [ Untitled ]".
    ''' </summary>
    Private Function GetFormText(ByVal pty As String) As String
        If pty = "" Then pty = "Untitled"
        Dim strTemp As String = ""
        If PatternType <> clsPatterns.PatternTypes.NoneType Then
            strTemp = "ProjectConfigurator for Zalvovex Patterns  -  " & Patterns.ConvertePaternTypesToString(PatternType) _
            & " - " & ProjectName & " [ " & pty & " ]"
        Else
            strTemp = "ProjectConfigurator for Zalvovex Patterns  -  " & ProjectName & " [ " & pty & " ]"
        End If
        Return strTemp
    End Function

    Private Sub frmBuilder_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' TopMost is reasserted on every activation.
        Me.TopMost = True
    End Sub

    Private Sub frmBuilder_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The error and base-access panels are hidden before the save prompt appears.
        If pnlError.Visible = True Then pnlError.Visible = False
        If pnlBase.Visible = True Then pnlBase.Visible = False

        ' Cancelling the save prompt cancels the close; answering Yes or No lets the close
        ' continue.
        If PromptForSaving() Then
            e.Cancel = True
        End If
    End Sub

    Private Sub CloseBuilder()
        ' The closed flag is set first so a timer tick arriving during teardown disables the timer
        ' and exits.
        PanelBuilderClosed = True
        ' The selected type is written under the iniFileName section before cmm is released on the
        ' next line. This is the value frmBuilder_Load reads back on the next run.
        cmm.INI_Write(iniFileName, "Current Selected Type", TypeName, iniPath)
        cmm = Nothing
        cCursors = Nothing
        Timer.Enabled = False
        ClearAll()
    End Sub

    Private Sub frmBuilder_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseBuilder()
    End Sub

    ''' <summary>
    ''' The order matters here. Sizes are fixed before the room measurements are derived from
    ''' pnlRoom, settings are read before ShowRuler uses boolViewRuler, and SetControlArrary runs
    ''' before ClearAll touches the arrays.
    ''' </summary>
    Private Sub frmBuilder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PanelBuilderClosed = False
        Me.Size = New System.Drawing.Size(800, 600)
        TypeName = cmm.INI_Read(iniFileName, "Current Selected Type", iniPath, "")
        Me.Text = GetFormText(TypeName)
        PatternType = clsPatterns.PatternTypes.NoneType
        pnlDesigner.Size = New System.Drawing.Size(570, 494)
        pnlRoom.Size = New System.Drawing.Size(562, 486)
        ' Room width minus the access door label gives DefaultRoomWidth. DefinedLength then drops
        ' WHITE_SPACE + NewDepth + 1, and the label is half of that in inches. With
        ' AccessDoorLabelLength 40, WHITE_SPACE 10 and NewDepth 20: 562 - 40 = 522, then 522 - 30
        ' - 1 = 491, labelled "245.5 in.".
        DefaultRoomWidth = pnlRoom.Width - AccessDoorLabelLength
        DefinedLength = DefaultRoomWidth - (WHITE_SPACE + NewDepth) - 1
        DefinedLengthLabel = DefinedLength * 0.5 & " in."
        LastCaseRight = WHITE_SPACE
        'find the ini setting
        GetINISettings()
        SetControlArrary()
        ShowRuler()
        cCursors.LoadCustomCursors()
        ClearAll()
        UpdateMenuView()
        Timer.Enabled = True
        ' When a type name was stored, its .pty file in ProjectPath is reopened automatically.
        If TypeName <> "" Then
            OpenPty(ProjectPath & "\" & TypeName & ".pty")
            NewRunType = False
        End If
    End Sub
    ''' <summary>
    ''' Marks the layout as modified so PromptForSaving asks before closing.
    ''' </summary>
    Private Sub ConfigurationChanged()
        If Changed = False Then
            Changed = True
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the user chooses Cancel, telling the caller to abort. It returns
    ''' False when nothing changed, when the user declines to save (clearing Changed), or after
    ''' saving.
    ''' </summary>
    Private Function PromptForSaving() As Boolean
        If Changed Then
            ' The "Untitled" name is used only in the prompt text and is reset to empty straight
            ' after, so an unnamed type falls through to SaveAs instead of writing a file called
            ' Untitled.
            If TypeName = "" Then TypeName = "Untitled"
            Dim result As MsgBoxResult = MsgBox("Do you want to save changes to """ & TypeName & """ ?", CType(MsgBoxStyle.YesNoCancel + MsgBoxStyle.Exclamation, MsgBoxStyle), "Zalvovex Patterns")
            If TypeName = "Untitled" Then TypeName = ""
            Select Case result
                Case MsgBoxResult.Cancel
                    Return True
                Case MsgBoxResult.No
                    NewRunType = False
                    Changed = False
                    Return False
            End Select
            ' A Yes answer reaches this point. An unnamed type goes to SaveAs; a named one is
            ' saved to its .pty path under ProjectPath.
            If TypeName = "" Then
                SaveAs()
            Else
                SaveFiles(ProjectPath & "\" & TypeName & ".pty", PatternType, False)
            End If
        End If
        Return False
    End Function

    Private Sub menuFileClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFileClose.Click, tbBack.Click
        ' Every close request goes through FormClosing, so the save prompt always gets a chance to
        ' cancel it.
        Me.Close()
    End Sub

    Private Sub tbBuiltPlace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbBuiltPlace.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A pressed picture button shows a single-line border.
    ''' </summary>
    Private Sub ButtonMouseDownColor(ByVal sender As PictureBox)
        sender.BorderStyle = BorderStyle.FixedSingle
    End Sub

    ''' <summary>
    ''' On hover the button gets a border and a MistyRose background; leaving restores no border and
    ''' a transparent background.
    ''' </summary>
    Private Sub ButtonMouseHoverColor(ByVal sender As PictureBox)
        With sender
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.MistyRose
        End With
    End Sub

    Private Sub ButtonMouseLeaveColor(ByVal sender As PictureBox)
        With sender
            .BorderStyle = BorderStyle.None
            .BackColor = Color.Transparent
        End With

    End Sub

    Private Sub bntAutoHide_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles bntAutoHide.MouseDown
        ButtonMouseDownColor(bntAutoHide)
    End Sub

    Private Sub bntAutoHide_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles bntAutoHide.MouseHover
        ButtonMouseHoverColor(bntAutoHide)
    End Sub

    Private Sub bntAutoHide_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles bntAutoHide.MouseLeave
        ButtonMouseLeaveColor(bntAutoHide)
    End Sub

    ''' <summary>
    ''' Toggles the Types window between tacked and auto-hide modes. In tacked mode the dock window
    ''' fills the right split panel and the auto-hide bar is disabled and hidden. In auto-hide mode
    ''' the right panel collapses, the bar appears 28 pixels in from the form's right edge, and the
    ''' dock window becomes a hidden child of the form, matching the split container's height and
    ''' top with its right edge against the bar.
    ''' </summary>
    Private Sub bntAutoHide_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles bntAutoHide.MouseUp
        If boolAutoHide = True Then
            boolAutoHide = False
            bntAutoHide.Image = My.Resources.Tacked
            SplitContainer.Panel2Collapsed = False
            With pnlDockWindow
                .Parent = SplitContainer.Panel2
                .Dock = DockStyle.Fill
                .BringToFront()
                .Visible = True
            End With
            With pnlAutoHideBar
                .Enabled = False
                .Visible = False
                .SendToBack()
            End With
        Else
            boolAutoHide = True
            bntAutoHide.Image = My.Resources.Tack
            SplitContainer.Panel2Collapsed = True
            With pnlAutoHideBar
                .Left = Me.Width - 28
                .Enabled = True
                .Visible = True
                .BringToFront()
                picTypesLabel.Refresh()
            End With
            With pnlDockWindow
                .Visible = False
                .Parent = Me
                .Dock = DockStyle.None
                .Anchor = AnchorStyles.Right
                .Height = SplitContainer.Height
                .Top = SplitContainer.Top
                .Left = pnlAutoHideBar.Left - .Width
            End With
        End If
    End Sub

    ''' <summary>
    ''' In auto-hide mode, moving the mouse over the vertical Types bar reveals the floating window
    ''' and brings it in front.
    ''' </summary>
    Private Sub picTypesLabel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTypesLabel.MouseMove
        With pnlDockWindow
            If Not .Visible Then
                .Visible = True
                .BringToFront()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Fills the bar with a white-to-blue vertical gradient, then moves the origin to the
    ''' bottom-left corner and rotates 270 degrees, so the spaced caption reads from bottom to top
    ''' along the bar. The gradient brush is disposed by hand and the font by Using.
    ''' </summary>
    Private Sub picTypesLabel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picTypesLabel.Paint

        Dim grad_rect As New Rectangle(0, 0, picTypesLabel.Width, _
           picTypesLabel.Height)
        Dim grad_brush As New Drawing2D.LinearGradientBrush(grad_rect, _
            Color.White, Color.DodgerBlue, LinearGradientMode.Vertical)
        Dim G As Graphics = e.Graphics
        G.FillRectangle(grad_brush, grad_rect)
        grad_brush.Dispose()
        e.Graphics.TranslateTransform(0, picTypesLabel.Height)
        e.Graphics.RotateTransform(270)
        Using typesFont As New Font("Verdana", 12, FontStyle.Italic, GraphicsUnit.Pixel)
            G.DrawString("T y p e s", typesFont, Brushes.Orange, 0, 2)
        End Using
    End Sub

    ''' <summary>
    ''' In auto-hide mode, hovering over the split container hides the floating window; in tacked
    ''' mode the same hover makes it visible.
    ''' </summary>
    Private Sub SplitContainer_Panel1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles SplitContainer.MouseHover
        If boolAutoHide = True Then
            pnlDockWindow.Visible = False
        Else
            pnlDockWindow.Visible = True

        End If
    End Sub

    Private Sub bntClose_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles bntClose.MouseDown
        ButtonMouseDownColor(bntClose)
    End Sub

    Private Sub bntClose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles bntClose.MouseHover
        ButtonMouseHoverColor(bntClose)
        StatusHelptext.Text = "Close this window"
    End Sub

    Private Sub bntClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles bntClose.MouseLeave
        ButtonMouseLeaveColor(bntClose)
    End Sub

    ''' <summary>
    ''' In tacked mode closing collapses the right split panel; in auto-hide mode it only hides the
    ''' floating window.
    ''' </summary>
    Private Sub bntClose_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles bntClose.MouseUp
        If boolAutoHide = False Then
            SplitContainer.Panel2Collapsed = True
        Else
            pnlDockWindow.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Reopens the Types window the same way it was closed: by expanding the split panel when
    ''' tacked, or by showing the floating window when auto-hidden.
    ''' </summary>
    Private Sub toolOptionWindow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tblItemWindow.Click
        If Not boolAutoHide Then
            SplitContainer.Panel2Collapsed = False
        Else
            pnlDockWindow.Visible = True
        End If
    End Sub

    Private Sub tabFileEnclosure_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tabFileEnclosure.MouseMove
        ' Moving over the tabs clears any hover help left in the status bar.
        StatusHelptext.Text = ""
    End Sub


    ''' <summary>
    ''' Expanding the file section collapses the wall section, so only one of them is open at a
    ''' time. With no cases placed it also switches to the case tab. Either way the sections below
    ''' are restacked 4 pixels apart.
    ''' </summary>
    Private Sub szFile_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles szFile.SizeChanged
        If szFile.Collapsed = False Then
            If CaseCount = 0 Then tabFileEnclosure.SelectedTab = tabCase
            szWall.Collapsed = True
        End If
        szWall.Top = szFile.Top + szFile.Height + 4
        szProperty.Top = szWall.Top + szWall.Height + 4
    End Sub

    Private Sub szWall_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles szWall.SizeChanged
        If szWall.Collapsed = False Then
            szFile.Collapsed = True
        End If
        ' The shell tab is selected whenever no shelves exist, whether this section has just
        ' expanded or collapsed.
        If ShelfCount = 0 Then tabWorkwall.SelectedTab = tabShell
        szProperty.Top = szWall.Top + szWall.Height + 4
    End Sub

    ''' <summary>
    ''' ShowPropertyWindow mirrors whether the property section is expanded.
    ''' </summary>
    Private Sub szProperty_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles szProperty.SizeChanged
        If szProperty.Collapsed = False Then
            ShowPropertyWindow = True
        Else
            ShowPropertyWindow = False
        End If
    End Sub
    Private Sub Clearlights(ByVal I As Integer)
        light(I).Visible = False
    End Sub

    ''' <summary>
    ''' Hides every visible error picture across the ten case slots.
    ''' </summary>
    Private Sub ClearAllErrorPicture()
        For I As Integer = 0 To 9
            If picError(I).Visible = True Then picError(I).Visible = False
        Next
    End Sub

    ''' <summary>
    ''' Hiding a size label or group label also resets it to black, undoing the blue highlight set
    ''' by ShowResizeHandles.
    ''' </summary>
    Private Sub ClearSizeLabel(ByVal I As Integer)
        With SizeLabel(I)
            .Visible = False
            .ForeColor = Color.Black
        End With
    End Sub

    Private Sub ClearGroupID(ByVal I As Integer)
        With GroupId(I)
            .Visible = False
            .ForeColor = Color.Black
        End With
    End Sub
End Class
