' Partial form code for the panel builder. It builds option tooltips for accessory shelves,
' toggles tooltip display and saves that choice to an INI file, and keeps each option picture
' box's visibility in step with its part-number label. It also blocks typing in list-only combo
' boxes, refreshes the window title and side label on a timer, moves the panel-type panel between
' docking tabs, swaps stanchion-kit function-option images and applies stanchion height changes to
' the kit, its hutch shelf and the base below. The form-level state these parts share includes
' Tips, boolViewTips, cBase, cStanchionKit and currentStanchionIndex. Tooltip text reaches the
' screen only through SetToolTips, which does nothing while boolViewTips is False.
Imports System.Drawing.Printing
Imports C1.Win.C1Command
Imports PBComm

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the shelf 1 tooltip from the product description, two carriage returns, a header row
    ''' and a dashed rule, then one row per option for each (i, j) from 1 up to GTable_Counter and
    ''' ON_Level(i). For example, GTable_Counter 2 with ON_Level(1)=3 and ON_Level(2)=1 appends 4
    ''' rows. When GTable_Counter is 0, only the description and header remain. The text is stored
    ''' in the shared Tips field, set on sender and returned.
    ''' </summary>
    Private Function ShowAccessoryShelf1Option(ByVal index As Integer, ByVal sender As Object, Optional ByVal Title As String = "") As String
        Dim s As String, i As Integer, j As Integer
        s = cmm.OptionsOnToolTip(1, "Option", "Description")
        s = s & "-----------------------------------------------------"
        Tips = ""

        With cBase(index)
            Tips = .AccessoryShelf1_sifData.PD & vbCr & vbCr
            Tips = Tips & s & vbCr
            If .AccessoryShelf1_GTable_Counter > 0 Then
                ' A group table with no option names clears the whole tip, description included,
                ' so the control gets an empty tooltip.
                If .AccessoryShelf1_ON_Counter > 0 Then
                    For i = 1 To .AccessoryShelf1_GTable_Counter
                        For j = 1 To .AccessoryShelf1_ON_Level(i)
                            Tips = Tips & cmm.OptionsOnToolTip(.AccessoryShelf1_ON_Counter, .AccessoryShelf1_sifData.ONs(i, j), .AccessoryShelf1_sifData.ODs(i, j))
                        Next
                    Next
                Else
                    Tips = ""
                End If
            End If
        End With

        SetToolTips(sender, Tips, Title, ToolTipIcon.Info)
        ShowAccessoryShelf1Option = Tips
    End Function
    ''' <summary>
    ''' Same layout and rules as the shelf 1 version, but it reads the AccessoryShelf2 counters and
    ''' data. Changes to one of the two usually belong in both.
    ''' </summary>
    Private Function ShowAccessoryShelf2Option(ByVal index As Integer, ByVal sender As Object, Optional ByVal Title As String = "") As String
        Dim s As String, i As Integer, j As Integer
        s = cmm.OptionsOnToolTip(1, "Option", "Description")
        s = s & "-----------------------------------------------------"
        Tips = ""

        With cBase(index)
            Tips = .AccessoryShelf2_sifData.PD & vbCr & vbCr
            Tips = Tips & s & vbCr
            If .AccessoryShelf2_GTable_Counter > 0 Then
                If .AccessoryShelf2_ON_Counter > 0 Then
                    For i = 1 To .AccessoryShelf2_GTable_Counter
                        For j = 1 To .AccessoryShelf2_ON_Level(i)
                            Tips = Tips & cmm.OptionsOnToolTip(.AccessoryShelf2_ON_Counter, .AccessoryShelf2_sifData.ONs(i, j), .AccessoryShelf2_sifData.ODs(i, j))
                        Next
                    Next
                Else
                    Tips = ""
                End If
            End If
        End With

        SetToolTips(sender, Tips, Title, ToolTipIcon.Info)
        ShowAccessoryShelf2Option = Tips
    End Function

    ''' <summary>
    ''' Title and icon are properties of the single shared ToolTip component, so whichever call ran
    ''' last sets the title and icon for every control it serves. Nothing is written while tips are
    ''' switched off.
    ''' </summary>
    Private Sub SetToolTips(ByVal sender As Object, ByVal text As String, Optional ByVal title As String = "", Optional ByVal ico As System.Windows.Forms.ToolTipIcon = ToolTipIcon.None)
        If boolViewTips Then
            With ToolTip
                .ToolTipTitle = title
                .ToolTipIcon = ico
                .SetToolTip(sender, text)
            End With
        End If
    End Sub

    ''' <summary>
    ''' The menu item and the toolbar button flip the same flag, so they act as one switch. ShowTips
    ''' then brings both check marks back into line.
    ''' </summary>
    Private Sub mnuShowTip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuShowTip.Click
        boolViewTips = Not boolViewTips
        Call ShowTips()
    End Sub

    Private Sub btToolTip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btToolTip.Click
        boolViewTips = Not boolViewTips
        Call ShowTips()
    End Sub

    Private Sub ShowTips()
        mnuShowTip.Checked = boolViewTips
        btToolTip.Checked = boolViewTips

        ' Deactivating the component hides every tip but keeps the text already assigned, so tips
        ' come back when it is reactivated. The flag is saved as "True" or "False" under section
        ' Options, key Show Tip.
        ToolTip.Active = boolViewTips
        cmm.INI_Write("Options", "Show Tip", CStr(boolViewTips), strPathINI)
    End Sub


    ''' <summary>
    ''' The sender's Tag holds the array index shared by the label array and the picture array. The
    ''' option picture is shown only while the part-number label has text.
    ''' </summary>
    Private Sub lblBasepartnumber_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim index As Integer
        On Error Resume Next
        index = CInt(CType(sender, Label).Tag.ToString)
        If lblBasePartNumber(index).Text <> "" Then
            picOptionBase(index).Visible = True
        Else
            picOptionBase(index).Visible = False
        End If
    End Sub

    Private Sub lblBackpartnumber_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim index As Integer
        On Error Resume Next
        index = CInt(CType(sender, Label).Tag.ToString)

        If lblBackPartnumber(index).Text <> "" Then
            picOptionBaseBack(index).Visible = True
        Else
            picOptionBaseBack(index).Visible = False
        End If
    End Sub

    Private Sub lblBasetoppartnumber_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim index As Integer
        On Error Resume Next
        index = CInt(CType(sender, Label).Tag.ToString)
        ' Unlike the other TextChanged handlers, this one makes the picture follow the top label's
        ' visibility, not whether its text is empty.
        picOptionBaseTop(index).Visible = lblTopPartnumber(index).Visible
    End Sub

    Private Sub lblStanchionKitPartnumber_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim index As Integer
        On Error Resume Next
        index = CInt(CType(sender, Label).Tag.ToString)

        If lblStanchionKitPartnumber(index).Text <> "" Then
            picOptionStanchionKit(index).Visible = True
        Else
            picOptionStanchionKit(index).Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Each VisibleChanged handler copies its label's visibility onto the paired option picture, so
    ''' a hidden part never shows an option icon.
    ''' </summary>
    Private Sub lblStanchionKitPartnumber_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim index As Integer
        On Error Resume Next
        index = CInt(CType(sender, Label).Tag.ToString)
        picOptionStanchionKit(index).Visible = lblStanchionKitPartnumber(index).Visible
    End Sub

    Private Sub lblHutchshelfPartnumber_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim index As Integer
        On Error Resume Next
        index = CInt(CType(sender, Label).Tag.ToString)
        picOptionHutchshelf(index).Visible = lblHutchShelfPartNumber(index).Visible
    End Sub

    Private Sub lblBasePartnumber_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)


        Dim index As Integer
        On Error Resume Next
        index = CInt(CType(sender, Label).Tag.ToString)
        picOptionBase(index).Visible = lblBasePartNumber(index).Visible
    End Sub

    Private Sub lblBackPartnumber_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim index As Integer
        On Error Resume Next
        index = CInt(CType(sender, Label).Tag.ToString)
        picOptionBaseBack(index).Visible = lblBackPartnumber(index).Visible
    End Sub

    Private Sub lblBaseTopPartnumber_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim index As Integer
        On Error Resume Next
        index = CInt(CType(sender, Label).Tag.ToString)
        picOptionBaseTop(index).Visible = lblTopPartnumber(index).Visible
    End Sub

    Private Sub lblOverheadPartnumber_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim index As Integer
        On Error Resume Next
        index = CInt(CType(sender, Label).Tag.ToString)
        picOptionOverhead(index).Visible = lblOverheadPartnumber(index).Visible
    End Sub

    ''' <summary>
    ''' Swallows every typed character in these combo boxes, so values can come only from their
    ''' lists. Arrow keys do not raise KeyPress, so they still move the selection.
    ''' </summary>
    Private Sub cboStanchionHeight_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboStanchionHeight.KeyPress, cboStanchionWidth.KeyPress, mnucboAccessoryFun.KeyPress, mnuCboStanchionHeight.KeyPress, mnuCboStanchionwidth.KeyPress, mnuCboKits.KeyPress, mnuCboChangeStorageTop.KeyPress, cboWidth.KeyPress
        e.Handled = True
    End Sub

    Private Sub cboStanchionHeight_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStanchionHeight.TextChanged
        ' The static t is set once, from the text at the first call, and is never updated
        ' afterwards. Clearing the box therefore restores that first value, not the last one.
        ' Assigning Text raises TextChanged again, but the text is then non-empty, so there is no
        ' loop.
        Static t As String = cboStanchionHeight.Text
        If cboStanchionHeight.Text = "" Then
            cboStanchionHeight.Text = t
        End If

        NewStanchionHeight = ConvertStanchionHeight_Str_SH(cboStanchionHeight.Text)

        Call updateFuncationOptionCaption()
    End Sub

    Private Sub txtNumberOfBaseUnits_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim sValidateString As String
        ' Only digits and backspace get through. Any other key is marked handled and discarded.
        sValidateString = "0123456789" & vbBack ' only accept these characters
        If sValidateString.IndexOf(e.KeyChar) = -1 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The timer stops itself once the builder is closed. Until then it rebuilds the title and the
    ''' side label on every tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        If PanelBuilderClosed Then
            Timer1.Enabled = False
            Exit Sub
        End If
        Dim s As String
        s = sTITLE & " - Panel Builder "

        ' Unregistered copies get a demo-mode suffix. Registered ones add the storage type with a
        ' .pty extension when a type name is set.
        If PMRegistered = False Then
            Me.Text = s & " [ " & strTheProjectName & " ]" & " - DEMO MODE"
        Else
            If StorageTypeName <> "" Then
                Me.Text = s & " [" & strTheProjectName & " - " & StorageTypeName & ".pty]"
            Else
                Me.Text = s & " [" & strTheProjectName & "]"
            End If
        End If

        ' The in-line model reads the working side. Every other model reads the working location,
        ' where only SideOne shows FRONT and anything else shows BACK.
        If AppPlanningModel = cStorage.PlanningModel.InLine Then
            If workingOnSide = cStorage.StorageSide.Front Then
                lblSide.Text = "FRONT"
            Else
                lblSide.Text = "BACK"
            End If
        Else
            If workingOnLocation = cStorage.StorageLocations.SideOne Then
                lblSide.Text = "FRONT"
            Else
                lblSide.Text = "BACK"
            End If
        End If

    End Sub

    ''' <summary>
    ''' A single pnlType panel is reparented into whichever tab page is selected, at the same
    ''' offset. Its toolbar controls appear only on the second tab, and selecting the first tab also
    ''' resets the design tab control to its first page.
    ''' </summary>
    Private Sub C1DockingTab1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1DockingTabControl.SelectedIndexChanged
        Dim i As Integer

        If Me.C1DockingTabControl.TabPages(0).IsSelected Then
            tabctrlDesign.SelectedIndex = 0

            pnlType.Parent = C1DockingTabControl.TabPages(0)
            pnlType.Location = New Point(1, 22)
            SetPanelTypeToolBar(False)
        ElseIf Me.C1DockingTabControl.TabPages(1).IsSelected Then
            pnlType.Parent = C1DockingTabControl.TabPages(1)
            pnlType.Location = New Point(1, 22)
            SetPanelTypeToolBar(True)
        ElseIf Me.C1DockingTabControl.TabPages(2).IsSelected Then
            pnlType.Parent = C1DockingTabControl.TabPages(2)
            pnlType.Location = New Point(1, 22)
            SetPanelTypeToolBar(False)
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides the open, select-all, delete and refresh controls for panel types together.
    ''' </summary>
    Private Sub SetPanelTypeToolBar(ByVal isVisible As Boolean)
        btnOpenPanelType.Visible = isVisible
        btnSelectAll.Visible = isVisible
        mnuDeleteType.Visible = isVisible
        mnuRefreshType.Visible = isVisible
    End Sub

    ''' <summary>
    ''' k is the kit name and f the function option. The matching kit panel is brought to the front,
    ''' then the option images are chosen from f. Kits G and H set no images, and an unrecognised
    ''' kit falls back to the G panel. When f matches no case, the images from the previous call
    ''' stay in place.
    ''' </summary>
    Private Sub SetStanchionKitFunctionOption(ByVal k As String, ByVal f As String)
        Select Case k
            Case "Kit - G"
                Kit_G.BringToFront()
            Case "Kit - H"
                Kit_H.BringToFront()
            Case "Kit - M"

                Kit_M.BringToFront()
                Select Case f
                    Case "SNG ACCY RT", "DBL ACCY RT"
                        picKitM_FunctionOption1.Image = My.Resources.M_R1
                    Case "DBL ACCY LF", "SNG ACCY LF"
                        picKitM_FunctionOption1.Image = My.Resources.M_L1
                    Case "NO ACCY LF"
                        picKitM_FunctionOption1.Image = My.Resources.M_NO_ACCY_LF1
                    Case "NO ACCY RT"
                        picKitM_FunctionOption1.Image = My.Resources.M_NO_ACCY_RT2
                End Select
            Case "Kit - N"

                Kit_N.BringToFront()
                Select Case f
                    Case "SNG ACCY RT", "DBL ACCY RT"
                        picKitN_FunctionOption1.Image = My.Resources.N_R1
                    Case "DBL ACCY LF", "SNG ACCY LF"
                        picKitN_FunctionOption1.Image = My.Resources.N_L2
                    Case "NO ACCY LF"
                        picKitN_FunctionOption1.Image = My.Resources.M_NO_ACCY_LF1
                    Case "NO ACCY RT"
                        picKitN_FunctionOption1.Image = My.Resources.M_NO_ACCY_RT2
                End Select

            Case "Kit - P"
                Kit_P.BringToFront()
                ' The first option of kit P is shown only for widths exactly "24", "30", "36" or
                ' "42". With "48" it is hidden, but its image is still assigned below.
                Select Case cboStanchionWidth.Text
                    Case "24", "30", "36", "42"
                        picKitP_FunctionOption1.Visible = True
                        lblKitP_FunctionOption1.Visible = True
                    Case Else
                        picKitP_FunctionOption1.Visible = False
                        lblKitP_FunctionOption1.Visible = False
                End Select

                Select Case f
                    Case "SNG ACCY RT", "DBL ACCY RT"
                        picKitP_FunctionOption1.Image = My.Resources.P_DBL_ACCY_R1
                        picKitP_FunctionOption2.Image = My.Resources.P_DBL_Accy_R2
                        picKitP_FunctionOption3.Image = My.Resources.P_DBL_Accy_R3
                    Case "SNG ACCY LF", "DBL ACCY LF"
                        picKitP_FunctionOption1.Image = My.Resources.P_ACCY_L1
                        picKitP_FunctionOption2.Image = My.Resources.P_Accy_L2
                        picKitP_FunctionOption3.Image = My.Resources.P_accy_L3
                    Case "SNG ACCY PR", "DBL ACCY PR"
                        picKitP_FunctionOption1.Image = My.Resources.P_DBL_ACCY_PR1
                        picKitP_FunctionOption2.Image = My.Resources.P_DBL_ACCY_PR2
                        picKitP_FunctionOption3.Image = My.Resources.P_DBL_ACCY_PR3

                    Case "NO ACCY"
                        picKitP_FunctionOption1.Image = My.Resources.P_NO_ACCY1
                        picKitP_FunctionOption2.Image = My.Resources.P_NO_ACCY2
                        picKitP_FunctionOption3.Image = My.Resources.P_NO_ACCY3
                End Select
            Case "Kit - Q"
                Kit_Q.BringToFront()
                Select Case f
                    Case "SNG ACCY RT", "DBL ACCY RT"
                        picKitQ_FunctionOption1.Image = My.Resources.Q_accy_Inline_r
                        picKitQ_FunctionOption2.Image = My.Resources.Q_accy_DualLeft_R
                        picKitQ_FunctionOption3.Image = My.Resources.Q_ACCY_DualRight_R
                    Case "SNG ACCY LF", "DBL ACCY LF"
                        picKitQ_FunctionOption1.Image = My.Resources.Q_accy_Inline_L
                        picKitQ_FunctionOption2.Image = My.Resources.Q_ACCY_DualLeft_L
                        picKitQ_FunctionOption3.Image = My.Resources.Q_ACCY_DualRight_L

                    Case "SNG ACCY PR", "DBL ACCY PR"

                        picKitQ_FunctionOption1.Image = My.Resources.Q_ACCY_Inline_B
                        picKitQ_FunctionOption2.Image = My.Resources.Q_ACCY_DualLeft_B
                        picKitQ_FunctionOption3.Image = My.Resources.Q_ACCY_DuableRight_B
                    Case "NO ACCY"
                        picKitQ_FunctionOption1.Image = My.Resources.Q_accy_Inline_N
                        picKitQ_FunctionOption2.Image = My.Resources.Q_ACCY_DualLeft_N
                        picKitQ_FunctionOption3.Image = My.Resources.Q_Accy_Dualright_N
                End Select

            Case Else
                Kit_G.BringToFront()
        End Select
    End Sub

    ''' <summary>
    ''' For example, "Kit - M", height 60, width 30 and "SNG ACCY RT" give "Stanchion Kit - M, 60h''
    ''' x, 30'' w, SNG ACCY RT".
    ''' </summary>
    Private Sub updateFuncationOptionCaption()
        grpFuncationOption.Text = "Stanchion " & cboKits.Text & ", " & cboStanchionHeight.Text & "h'' x, " & cboStanchionWidth.Text & "'' w, " & cboAccessoryFun.Text

    End Sub

    ''' <summary>
    ''' A negative currentStanchionIndex means no kit is selected, so nothing changes. Otherwise the
    ''' new orientation is stored, completeness is rechecked and the property grid is redrawn.
    ''' </summary>
    Private Sub mnuCboStanchionFunctionOption_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCboStanchionFunctionOption.TextChanged

        On Error Resume Next
        If currentStanchionIndex >= 0 Then
            With cStanchionKit(currentStanchionIndex)
                .Orientation = ConvertFunctionOption_Str_FO(mnuCboStanchionFunctionOption.Text)

                Call StanchionKitOptionsIncomplete(currentStanchionIndex)
            End With
            PropertyGrid.Refresh()
        End If

    End Sub

    Private Sub mnuCboStanchionHeight_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCboStanchionHeight.TextChanged
        Dim index As Integer, DHeight As Integer
        On Error Resume Next
        If currentStanchionIndex < 0 Then Exit Sub

        index = currentStanchionIndex
        With cStanchionKit(index)
            ' The height difference is taken before KitHeight is overwritten on the next line,
            ' which is why this order matters. For example, old "60" and new "72" give DHeight =
            ' 360 - 300 = 60.
            DHeight = CInt(mnuCboStanchionHeight.Text.Trim) * 5 - (CInt(ConvertStanchionHeight_SH_str(.KitHeight)) * 5)
            .KitHeight = ConvertStanchionHeight_Str_SH(mnuCboStanchionHeight.Text.Trim)
            ' The part number is recalculated for the new height. The kit is marked incomplete
            ' until its options are checked again.
            .Partnumber = StanchionKitsPartnumber(currentStanchionIndex)
            .Complete = False
            '+++++++++++++++++++++++++++++++++
            ' update top position for stanchionkit and hutch shelf.
            '+++++++++++++++++++++++++++++++++
            If .Level <= 1 Then
                ' A first-level kit sits above its base, clearing the storage top height plus 1. A
                ' higher level sits above the kit at FirstBaseIndex, clearing that kit's hutch
                ' shelf height.
                .Top = cBase(.FirstBaseIndex).Top - StorageTopHeight - 1 - .Height
            Else
                .Top = cStanchionKit(.FirstBaseIndex).Top - .Height - HutchShelfHeight
            End If

            ' Any hutch shelf is restacked directly on top of the moved kit.
            If .hasHutchShelf Then
                cHutchShelf(.HutchShelfIndex).Top = .Top - cHutchShelf(.HutchShelfIndex).Height
            End If

            ' The base's total height is adjusted by the difference rather than recalculated, so
            ' it depends on the previous total being right. In the example above, 60 / 5 adds 12.
            cBase(.FirstBaseIndex).TotalHeight = cBase(.FirstBaseIndex).TotalHeight + (DHeight / 5)
            setTotalHeightLabel(.FirstBaseIndex)

            lblTotalStorageHeight(.FirstBaseIndex).Text = CStr(cBase(.FirstBaseIndex).TotalHeight) & "''" & " H"


            ' The label gets the recalculated part number, so the kit's row on the panel reflects
            ' the new height.
            lblStanchionKitPartnumber(currentStanchionIndex).Text = .Partnumber
        End With


        PropertyGrid.Refresh()

    End Sub


End Class
