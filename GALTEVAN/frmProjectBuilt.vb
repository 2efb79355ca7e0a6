' Hosts a PBProject project panel in a window and adds command buttons that hand work to other
' code: PanelBuilder design, a 2D plan form, AutoCAD build and place commands, and symbol
' assignment. Most actions hide this form, run the external step, then show it again. A timer
' polls shared flags to close the form, bring it back after a print preview, or refresh which
' buttons are usable. Load must run first: it docks and loads the panel from the INI settings,
' resets the flags and starts the timer. Most handlers first call GetProjectDir, which takes
' directories from the panel or else from INI entries.
Imports PBComm.cComm
Imports Autodesk.AutoCAD.Geometry
Imports PBProject
Imports ProjectPanel
Imports ProjectPanel.WidthCheck
Imports ProjectPanel.Declare

Public Class frmProjectBuilt


    Dim cmm As New PBComm.cComm
    ''' <summary>
    ''' The embedded project panel, added to Controls in Load. Its ProjectName and PanelTypes decide
    ''' which buttons UpdateButtons enables.
    ''' </summary>
    Private WithEvents PbPrj As New PBProject.PBProject

#Region "Properties"
    <System.ComponentModel.Category("Geometry")> _
    Public Overridable ReadOnly Property GeometricExtents() As Autodesk.AutoCAD.DatabaseServices.Extents3d
        Get
            ' The local is never assigned, so the getter returns the default Extents3d value.
            Dim extents As Autodesk.AutoCAD.DatabaseServices.Extents3d
            Return extents
        End Get
    End Property

    ''' <summary>
    ''' Shared backing field, so the value is common to every instance of the form.
    ''' </summary>
    Private Shared _Point2d As Point2d
    Private Shared Property Point2d() As Point2d
        Get
            Return _Point2d
        End Get
        Set(ByVal value As Point2d)
            _Point2d = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' The checks run in a fixed order: a close request wins, then a pending print preview, and
    ''' only when neither applies are the buttons refreshed. While a preview is pending, the form
    ''' stays hidden and button states are left alone.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        If PbPrj.ClosePanelBuilder = True Then
            ' Clearing the flag first means the close request is acted on only once.
            PbPrj.ClosePanelBuilder = False
            Me.Visible = False
            Me.Close()
            Timer.Enabled = False
            Exit Sub
        End If
        If (PanelBuilder.PrintPreview = True) Then
            Dim PB As New ProjectPanel.PanelBuilder
            ' A new PanelBuilder is asked on every tick whether the builder for this INI file has
            ' closed. Only then is the preview cleared, the panel refreshed and the form shown
            ' again.
            If PB.PanelBuilderClosed(iniFileName) = True Then
                PanelBuilder.PrintPreview = False
                Call UpdateUI()
                Me.Visible = True
            End If
            Exit Sub
        End If
        UpdateButtons()

    End Sub

    ''' <summary>
    ''' With no project name, all five command buttons are disabled. For the five codes TFF, TAL,
    ''' TOX, RSS and HPT, Assign and Plan stay disabled, and Place and Build follow PanelTypes &gt;
    ''' 0. Other codes enable Plan and tie Build, Assign and Place to PanelTypes. For example, "RSS"
    ''' with PanelTypes 0 leaves only Design enabled. Each property is set only when its value
    ''' differs, since the timer calls this method repeatedly.
    ''' </summary>
    Private Sub UpdateButtons()

        If PbPrj.ProjectName <> "" Then
            If cmdDesign.Enabled = False Then cmdDesign.Enabled = True
            If CatalogCode = "TFF" Or CatalogCode = "TAL" Or CatalogCode = "TOX" Or CatalogCode = "RSS" Or CatalogCode = "HPT" Then
                If cmdAssign.Enabled = True Then cmdAssign.Enabled = False
                If cmdPlan.Enabled = True Then cmdPlan.Enabled = False
                If PbPrj.PanelTypes > 0 Then
                    If cmdPlace.Enabled = False Then cmdPlace.Enabled = True
                    If cmdBuild.Enabled = False Then cmdBuild.Enabled = True
                Else
                    If cmdPlace.Enabled = True Then cmdPlace.Enabled = False
                    If cmdBuild.Enabled = True Then cmdBuild.Enabled = False
                End If
            Else
                If cmdPlan.Enabled = False Then cmdPlan.Enabled = True
                If PbPrj.PanelTypes > 0 Then
                    If cmdBuild.Enabled = False Then cmdBuild.Enabled = True
                    If cmdAssign.Enabled = False Then cmdAssign.Enabled = True
                    If cmdPlace.Enabled = False Then cmdPlace.Enabled = True
                Else
                    If cmdBuild.Enabled = True Then cmdBuild.Enabled = False
                    If cmdAssign.Enabled = True Then cmdAssign.Enabled = False
                    If cmdPlace.Enabled = True Then cmdPlace.Enabled = False
                End If
            End If
        Else
            If cmdDesign.Enabled = True Then cmdDesign.Enabled = False
            If cmdPlan.Enabled = True Then cmdPlan.Enabled = False
            If cmdBuild.Enabled = True Then cmdBuild.Enabled = False
            If cmdAssign.Enabled = True Then cmdAssign.Enabled = False
            If cmdPlace.Enabled = True Then cmdPlace.Enabled = False
        End If

        ' Elevated is hidden for seven codes: the five above plus HAW and HAN.
        If CatalogCode = "TFF" Or CatalogCode = "TAL" Or CatalogCode = "TOX" Or CatalogCode = "RSS" Or CatalogCode = "HPT" Or CatalogCode = "HAW" Or CatalogCode = "HAN" Then
            cmdElevated.Visible = False
        Else
            cmdElevated.Visible = True
        End If

    End Sub
    Private Sub frmProjectBuilt_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Errors are ignored, so a 3DSym directory that cannot be entered does not stop
        ' activation.
        On Error Resume Next
        Me.TopMost = True
        ' Makes the 3DSym folder the working directory each time the form is activated, so
        ' relative paths resolve there.
        ChDir(PbPrj.the3DSym_Dir)
    End Sub

    Private Sub frmProjectBuilt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Sets the shared close flag and clears the running-instance marker when the form goes
        ' away.
        PanelBuilder.ClosePanelBuilder = True
        InstanceIsRuning = False
    End Sub

    Private Sub frmProjectBuilt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' INSTANCE IS ALREADY RUNING

        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Then
            Dim strwarning As String
            strwarning = "This program has already been run."
            MsgBox(strwarning, MsgBoxStyle.Information)
            ' Closing here skips all of the setup in the Else branch.
            Me.Close()
        Else

            ' The form takes the panel's size before the panel is docked to fill it.
            Me.Size = New Size(PbPrj.Width, PbPrj.Height)
            Me.Controls.Add(PbPrj)
            With PbPrj
                .Parent = Me
                .Visible = True
                .Dock = DockStyle.Fill
                ' Name and path are cleared so that LoadProject and GetProjectDir fill them.
                ' SendToBack keeps the form's own buttons drawn above the docked panel.
                .ACAD = False
                .ProjectName = Nothing
                .ProjectPath = Nothing
                .SendToBack()
            End With

            ' Lines the added buttons up in one column with the panel's close-project button.
            Dim IntBtnLeft As Integer = PbPrj.cmdCloseProject.Left
            cmdPlan.Left = IntBtnLeft
            cmdDesign.Left = IntBtnLeft
            cmdPlace.Left = IntBtnLeft
            cmdAssign.Left = IntBtnLeft
            cmdBuild.Left = IntBtnLeft
            cmdElevated.Left = IntBtnLeft
            Me.Icon = iconicon
            Dim NewClass As New PBComm.cDisableCloseButton
            ' Disables the title-bar close button through this window's handle.
            NewClass.DisableCloseButton(Me.Handle)
            NewClass = Nothing
            Dim cmm As New PBComm.cComm
            Dim mPB As New ProjectPanel.PanelBuilder
            With PbPrj
                Me.Text = mPB.SetFormCaption(CatalogCode)
                ' RSS, HPT and TFF get a short form of 285 pixels. This overrides the height taken
                ' from the panel.
                If (CatalogCode = "RSS" Or CatalogCode = "HPT" Or CatalogCode = "TFF") Then
                    Me.Height = 285
                Else
                    Me.Height = 560
                End If
                ' The project is loaded before the directories are resolved, so GetProjectDir sees
                ' the panel's properties filled in.
                .LoadProject(strINIPath, iniFileName, iconicon)
                Call GetProjectDir()
                Call UpdateUI()
            End With
            ' The shared flags are reset before the timer starts, so the first tick does not act
            ' on stale values.
            PanelBuilder.PrintPreview = False
            PanelBuilder.DesignPanel = False
            PanelBuilder.ClosePanelBuilder = False
            Timer.Enabled = True
            Call UpdateButtons()

        End If
    End Sub

    ''' <summary>
    ''' Refreshes the type list, then restores the type saved under "Current Selected Type", which
    ''' cmdDesign writes before designing. An empty "3DSym Path" entry makes the panel update the
    ''' project INI file.
    ''' </summary>
    Private Sub UpdateUI()
        With PbPrj
            .UpdateTypeList()
            Dim cmm As New PBComm.cComm
            strPanelTypeName = cmm.INI_Read(iniFileName, "Current Selected Type", strINIPath, "")
            .UpdateUI(strPanelTypeName)
            Dim str3DSym_Path As String = cmm.INI_Read(iniFileName, "3DSym Path", strINIPath, "")
            If str3DSym_Path = Nothing Or str3DSym_Path.Length = 0 Then .UpdateProject_INIFile()

        End With
    End Sub

    ''' <summary>
    ''' Each of the five globals takes the panel property when it is non-empty, otherwise the
    ''' matching INI key. For example, an empty ProjectName falls back to "Project Name". IIf
    ''' evaluates both arguments, so every INI read runs either way.
    ''' </summary>
    Private Sub GetProjectDir()
        Dim cmm As New PBComm.cComm
        With PbPrj
            strTheProjectName = IIf(.ProjectName <> "", .ProjectName, cmm.INI_Read(iniFileName, "Project Name", strINIPath, ""))
            strTheProjectPath = IIf(.ProjectPath <> "", .ProjectPath, cmm.INI_Read(iniFileName, "Project Path", strINIPath, ""))
            strThe3DSym_Dir = IIf(.the3DSym_Dir <> "", .the3DSym_Dir, cmm.INI_Read(iniFileName, "3DSym Path", strINIPath, ""))
            strTheDrawings_Dir = IIf(.Drawings_Dir <> "", .Drawings_Dir, cmm.INI_Read(iniFileName, "Drawing Path", strINIPath, ""))
            strTheSIFFiles_Dir = IIf(.SIFFiles_Dir <> "", .SIFFiles_Dir, cmm.INI_Read(iniFileName, "SIF Path", strINIPath, ""))
        End With
    End Sub


    Private Sub ProjectBuilt_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        On Error Resume Next
        ' Defaults the remembered width to the first list entry when none has been chosen. The
        ' error raised by an empty list is swallowed by On Error Resume Next.
        If PbPrj.lstTypeWidths.Items.Count >= 0 Then
            If PbPrj.LastWidthSelected = "" Then PbPrj.LastWidthSelected = PbPrj.lstTypeWidths.Items(0)
        End If


    End Sub


    ''' <summary>
    ''' Requires a project path and name, then runs PanelBuilder.Design with this form hidden.
    ''' Afterwards, the "Print"/"MeVisible" entry decides who shows the form again. "True" shows it
    ''' here, provided the builder was not closed and DesignPanel is still set. Any other value
    ''' marks a preview as pending so Timer_Tick shows it later.
    ''' </summary>
    Private Sub cmdDesign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDesign.Click

        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()
        Call GetProjectDir()
        If strTheProjectPath = "" Or strTheProjectName = "" Then
            Me.Cursor = Cursors.Default
            Dim strWarning As String
            strWarning = "There is currently no project selected to work on." & vbCr
            strWarning &= "Click ""Open Projet"" to work on an existing project, or click ""New Project"" to create a new project."
            MsgBox(strWarning, MsgBoxStyle.Exclamation, "  No Project Selected")
            Exit Sub
        End If

        ' set program global variables
        strThe3DSym_Dir = strTheProjectPath & "\3DSYM"
        strTheDrawings_Dir = strTheProjectPath & "\DRAWINGS"
        strTheSIFFiles_Dir = strTheProjectPath & "\SIFFILES"

        cDeclare.bmpPanelType = Nothing
        PbPrj.UpdatePicPanelType(Nothing)
        cDeclare.strPanelTypeName = PbPrj.CurrentSelectedType
        Dim cmm As New PBComm.cComm
        ' Saved so UpdateUI can restore the selection after the design session.
        cmm.INI_Write(iniFileName, "Current Selected Type", PbPrj.CurrentSelectedType, strINIPath)
        Me.Hide()
        PbPrj.CurrentSelectedType = ""
        PanelBuilder.DesignPanel = True
        Dim PB As New ProjectPanel.PanelBuilder
        PB.Design(boolRegistered, iniFileName, False)
        PB = Nothing
        Me.Cursor = Cursors.Default

        If cmm.INI_Read("Print", "MeVisible", strINIPath, "") = "True" Then
            PanelBuilder.PrintPreview = False
            ' Design can change these shared flags, so both are checked again before the form is
            ' shown.
            If PanelBuilder.ClosePanelBuilder = False Then
                If PanelBuilder.DesignPanel = True Then
                    Call UpdateUI()
                    Me.Show()
                End If
            End If
        Else
            PanelBuilder.PrintPreview = True
            Me.Visible = False
        End If

        cmm = Nothing



    End Sub

    ''' <summary>
    ''' Opens the plan form modelessly and leaves this form hidden.
    ''' </summary>
    Private Sub cmdPlan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlan.Click

        Try

            Call GetProjectDir()
            Me.Hide()
            Dim Plan As New frm2Dplan
            Plan.Show()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "Plan panel type")
        End Try

    End Sub

    ''' <summary>
    ''' A VB array declared with bound intTypeList has intTypeList+1 slots, so the second loop's 0
    ''' To intTypeList stays in range. Its last slot is Nothing, and Nothing &lt;&gt; "" is False,
    ''' so that slot is skipped.
    ''' </summary>
    Private Sub cmdBuild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuild.Click
        Try

            Call GetProjectDir()
            Dim intMultAssyNew As Integer
            Dim intTypeList As Integer = PbPrj.lstTypesBuilt.Items.Count
            Dim strTheTypes(intTypeList) As String

            For intX As Integer = 0 To intTypeList - 1 Step 1
                If PbPrj.lstTypesBuilt.GetSelected(intX) = True Then
                    If PbPrj.lstTypesBuilt.Items(intX) <> "" Then
                        strTheTypes(intX) = PbPrj.lstTypesBuilt.Items(intX)
                        intMultAssyNew = intMultAssyNew + 1
                    Else
                        strTheTypes(intX) = ""
                    End If
                Else
                    strTheTypes(intX) = ""
                End If
            Next

            If intMultAssyNew = 0 Then
                Dim strWarning As String
                strWarning = "You must select a panel type to build first"
                MsgBox(strWarning, MsgBoxStyle.Exclamation, "  No Panel Type Selected")
                Exit Sub
            End If

            Dim cmm As New PBComm.cComm
            ' The selection goes into PPTEMP00.TMP in the user's temp folder as a [List] section.
            ' With "A.dwg" and "C.dwg" selected at indexes 0 and 2, it holds Count=2,
            ' 1=<3DSym>\A.dwg and 2=<3DSym>\C.dwg. Count is rewritten on every match, so it ends
            ' at the total.
            Dim PBBuild As String = cmm.GetUserWinTemp & "PPTEMP00.TMP"
            ' The counter is reset so it can be reused as the sequential key number.
            intMultAssyNew = 0
            Dim x As Integer
            For x = 0 To intTypeList
                If strTheTypes(x) <> "" Then
                    intMultAssyNew = intMultAssyNew + 1
                    cmm.INI_Write("List", "Count", CStr(intMultAssyNew), PBBuild)
                    cmm.INI_Write("List", CStr(intMultAssyNew), strThe3DSym_Dir & "\" & strTheTypes(x), PBBuild)
                End If
            Next x
            Me.Hide()
            Dim b As New autoCadCommand
            b.sendBuildMultAssyNewCommand(PBBuild)
            b = Nothing
            Me.Show()
            ' Focus moves to Assign, the next step after a build.
            Me.cmdAssign.Focus()
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & ex.ToString, MsgBoxStyle.Information, "Build panel type")
        End Try

    End Sub

    ''' <summary>
    ''' Exactly one non-empty selected type is required. Selecting more than one also clears the
    ''' selection. The last four characters are dropped, so "P1.dwg" becomes "P1". An item shorter
    ''' than four characters raises an error that the Catch reports.
    ''' </summary>
    Private Sub cmdAssign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAssign.Click
        Try
            Call GetProjectDir()
            Dim intSelectedCount As Integer
            Dim str2DSymbol As String
            Dim Select2DSym As AssignSymbol
            Dim intTypeList As Integer = PbPrj.lstTypesBuilt.Items.Count

            For X As Integer = 0 To intTypeList - 1 Step 1
                If PbPrj.lstTypesBuilt.GetSelected(X) = True Then
                    If PbPrj.lstTypesBuilt.Items(X) <> "" Then intSelectedCount = intSelectedCount + 1
                End If
            Next X

            If intSelectedCount > 1 Then
                Dim strWarning As String
                strWarning = "You can not assign more than one panel type at a time." & vbCr
                strWarning &= "Make sure that you only have one panel type selected, then try again."
                MsgBox(strWarning, MsgBoxStyle.Exclamation, "  Can't Assign Multiple Panel Types")
                PbPrj.lstTypesBuilt.ClearSelected()
                Exit Sub
            End If

            If intSelectedCount <= 0 Then
                Dim strWarning As String
                strWarning = "Please select a Panel Type to assign from the 'Available Types' list."
                MsgBox(strWarning, MsgBoxStyle.Information, "  No Panel Type Selected To Assign")
                Exit Sub

            End If

            str2DSymbol = PbPrj.lstTypesBuilt.SelectedItem
            If str2DSymbol = "" Then
                Dim strWarning As String
                strWarning = "You must select a panel type first"
                MsgBox(strWarning, MsgBoxStyle.Exclamation, "  No Panel Type Selected")
                Exit Sub
            End If

            str2DSymbol = str2DSymbol.Remove(Len(str2DSymbol) - 4)
            Me.Hide()
            Select2DSym = New AssignSymbol
            ' The workspace setting chooses between combined 2D/3D placement and 2D-only
            ' placement.
            If (Programe.isWorkSpace) Then
                Select2DSym.Place2D3DSymbol(str2DSymbol)
            Else
                Select2DSym.Place2DSymbol(str2DSymbol)
            End If
            Me.Show()
            Me.cmdDesign.Focus()
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & ex.ToString, MsgBoxStyle.Information, "Assign panel type")
        End Try

    End Sub

    Private Sub cmdPlace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlace.Click
        Call GetProjectDir()
        Dim strPlace2DSymbol As String
        Dim str2DSymbol As String
        Dim str2DWidth As String
        str2DSymbol = PbPrj.lstTypesBuilt.SelectedItem
        str2DWidth = PbPrj.lstTypeWidths.SelectedItem

        ' Both a type and a width must be selected.
        If str2DSymbol Is Nothing Or str2DSymbol = "" Or str2DWidth Is Nothing Or str2DWidth = "" Then
            MsgBox("Please select a type to place.", MsgBoxStyle.Information)
            Exit Sub
        End If

        str2DSymbol = str2DSymbol.Substring(0, str2DSymbol.Length - 4)
        ' VB is case-insensitive, so catalogCode is the same identifier as CatalogCode. For codes
        ' other than TFF and HPT, the width is prefixed: width "24" with "P1.dwg" gives "24P1".
        If catalogCode <> "TFF" And catalogCode <> "HPT" Then
            strPlace2DSymbol = str2DWidth & str2DSymbol
        Else
            strPlace2DSymbol = str2DSymbol
        End If
        Me.Hide()
        Dim b As New autoCadCommand
        b.sendPpnCommand(strPlace2DSymbol)
        b = Nothing
        Me.Show()
    End Sub

    ''' <summary>
    ''' The form is hidden before validation, so the empty-selection branch shows it again before
    ''' the message. "P1.dwg" is sent as "P1_ELE".
    ''' </summary>
    Private Sub btnElevated_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdElevated.Click
        Dim StrELE As String
        Me.Hide()
        Dim b As New autoCadCommand
        Dim strPanelType As String = PbPrj.lstTypesBuilt.SelectedItem

        If strPanelType Is Nothing OrElse strPanelType = "" Then
            Me.Show()
            MsgBox("Please select a type to place.", MsgBoxStyle.Information)
            Exit Sub
        End If

        strPanelType = strPanelType.Remove(Len(strPanelType) - 4)

        StrELE = strPanelType & "_ELE"
        b.sendPpnCommand(StrELE)
        b = Nothing
        Me.Show()
    End Sub

    ''' <summary>
    ''' Moves the form to the top-right corner of the working area on the screen that contains its
    ''' current location.
    ''' </summary>
    Private Sub setFormLocation()
        Dim ScreenForThisForm As Screen

        ScreenForThisForm = Screen.FromPoint(Me.Location)
        Me.Location = New Point(ScreenForThisForm.WorkingArea.Right - Me.Width, ScreenForThisForm.WorkingArea.Top)

    End Sub

End Class
