Partial Public Class frmPanelBuilder
    Inherits System.Windows.Forms.Form

#Region "Frames"

    ''' <summary>
    ''' Offers to save unsaved changes, then clears the tiles, the frames and their settings so a
    ''' new type can be designed or another one opened.
    ''' </summary>
    Private Sub CheckFrameAndClear()
        PromptForSaving()
        ClearAlltiles()
        For i As Short = 0 To 4
            Outsidepanel(i).Visible = False
            Insidepanel(i).Visible = False
            Outsidepanel(i).BackgroundImage = Nothing
            Insidepanel(i).BackgroundImage = Nothing
            cPanel(i) = New cU2Panel
            cPanel(i).Index = i
        Next
        cPanel(0).TopCap = "S"
        lblBaseHeight.Text = "0"
        lblStackHeight.Text = "0"
        StackOnLabel(0).Text = "0"
        StackOnLabel(1).Text = "0"
        strSIFtag3 = ""
        txtPanelTypeDescription.Text = ""
        cboTypes.Text = ""
        optionPage.Visible = False
        typeChanged = False
    End Sub

    ''' <summary>
    ''' Shows frame 0 at the given height. The design area shrinks to frame 0, its top cap and its
    ''' base rail, and keeps its bottom edge, so add-ons can grow it upward.
    ''' </summary>
    Private Sub SetupPanelFrames(ByVal type As cU2Panel.FrameTypes, ByVal height As cU2Panel.PanelHeights)
        Dim bottom As Integer = pnlType.Bottom
        For i As Integer = 0 To 4
            Outsidepanel(i).Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
            Insidepanel(i).Anchor = Outsidepanel(i).Anchor
        Next
        pnlType.Height = lblTopCap.Height + height + pnlType.Height - picoutsideframebase.Top
        pnlType.Top = bottom - pnlType.Height
        cPanel(0).pType = type
        cPanel(0).pPanelHeight = height
        SetPanelFrameHeight(0, height)
        Outsidepanel(0).Visible = True
        Insidepanel(0).Visible = True
        lblBaseHeight.Text = ConvertPanelHeight_Str(height)
        newType = True
        optionPage.Visible = True
        AssignPanelPartnumber(0)
        SetPowerOptionLabel()
        AssignImageOnTile()
    End Sub

    ''' <summary>
    ''' Sizes frame index; the PanelHeights value is its height in pixels. Frame 0 sits on the base
    ''' rail and each add-on on the frame below it, the design area growing upward by its height.
    ''' </summary>
    Private Sub SetPanelFrameHeight(ByVal index As Integer, ByVal height As cU2Panel.PanelHeights)
        If index > 0 Then
            pnlType.Height = pnlType.Height + height
            pnlType.Top = pnlType.Top - height
        End If
        Outsidepanel(index).Height = height
        Insidepanel(index).Height = height
        If index = 0 Then
            Outsidepanel(0).Top = picoutsideframebase.Top - height
        Else
            Outsidepanel(index).Top = Outsidepanel(index - 1).Top - height
        End If
        Insidepanel(index).Top = Outsidepanel(index).Top
        panelTop = pnlDesign.Top + pnlGroup.Top + pnlType.Top
        SetUpPanelLevel()
    End Sub

    ''' <summary>
    ''' Opens the panel options. On OK the part number, the power markers and the options of frame
    ''' 0 follow the new choice.
    ''' </summary>
    Private Sub SelectPanelOptions()
        Dim frm As New frmPanelOptions
        frm.ShowDialog(Me)
        If Not Cancel Then
            AssignPanelPartnumber(0)
            SetPowerOptionLabel()
            CatalogView_Panel(0, boolCatalogView, False)
            typeChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Puts the plain picture back on every frame of the palettes: Core and Monolithic share
    ''' PPHU_n, Segmented, Full Height and Laminate take the S, F and L pictures.
    ''' </summary>
    Private Sub ResetPicturesToWhite()
        Dim sizes() As String = {"32", "40", "48", "56", "64", "72", "80"}
        Dim frames()() As Label = {Frame32, Frame40, Frame48, Frame56, Frame64, Frame72, Frame80}
        Dim styles() As String = {"", "", "S", "F", "L"}
        For s As Integer = 0 To 6
            For i As Integer = 0 To 4
                If frames(s)(i) IsNot Nothing Then frames(s)(i).Image = My.Resources.ResourceManager.GetObject("PPHU_" & sizes(s) & styles(i))
            Next
        Next
        For i As Integer = 0 To 2
            GlassFrame(i).Image = My.Resources.ResourceManager.GetObject("PPHU_" & sizes(i + 4) & "G")
        Next
        DoorFrame.Image = My.Resources.ResourceManager.GetObject("PPHU_80D")
    End Sub

    ''' <summary>
    ''' Picks a 64, 72 or 80 frame (the label Tag gives the style as for the smaller sizes), a
    ''' glazed frame (Tag 0 to 2 for 64, 72 and 80) or the 80 door.
    ''' </summary>
    Private Sub BaseFrame_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles _
        lblFram64_0.MouseDown, lblFram64_1.MouseDown, lblFram64_2.MouseDown, lblFram64_3.MouseDown, lblFram64_4.MouseDown, _
        lblFram72_0.MouseDown, lblFram72_1.MouseDown, lblFram72_2.MouseDown, lblFram72_3.MouseDown, lblFram72_4.MouseDown, _
        lblFram80_0.MouseDown, lblFram80_1.MouseDown, lblFram80_2.MouseDown, lblFram80_3.MouseDown, lblFram80_4.MouseDown, _
        GlassFrame_0.MouseDown, GlassFrame_1.MouseDown, GlassFrame_2.MouseDown, DoorFrame.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Right Then Exit Sub
        CheckFrameAndClear()
        ResetPicturesToWhite()

        Dim type As cU2Panel.FrameTypes
        Dim height As cU2Panel.PanelHeights = cU2Panel.PanelHeights.PH_80
        Dim faceColor As Color = picStatusBarColor.BackColor
        If sender Is DoorFrame Then
            type = cU2Panel.FrameTypes.Door
        ElseIf Array.IndexOf(GlassFrame, sender) >= 0 Then
            type = cU2Panel.FrameTypes.Glazed
            height = ConvertPanelHeights_Str_PanelHeight(CStr(64 + 8 * cmm.ConvertStrToInt(sender.Tag.ToString)))
            faceColor = ColorTranslator.FromOle(15138790)
        Else
            type = Choose(cmm.ConvertStrToInt(sender.Tag.ToString) + 1, cU2Panel.FrameTypes.Core, cU2Panel.FrameTypes.Monolithic, _
                          cU2Panel.FrameTypes.Segmented, cU2Panel.FrameTypes.FullHeight, cU2Panel.FrameTypes.Laminate)
            height = ConvertPanelHeights_Str_PanelHeight(sender.Name.Substring(7, 2))
            If type = cU2Panel.FrameTypes.Core Then faceColor = Color.White
            If type = cU2Panel.FrameTypes.Laminate Then faceColor = cColor.panelColorLaminate
        End If
        sender.Image = My.Resources.ResourceManager.GetObject("PPHU_" & ConvertPanelHeight_Str(height) & "b")
        Insidepanel(0).BackColor = faceColor
        Outsidepanel(0).BackColor = faceColor

        SetupPanelFrames(type, height)
        cPanel(0).pPanelTotalHeight = CShort(ConvertPanelHeight_Str(height))

        If ShowOptionWindow Then
            SelectPanelOptions()
            If Cancel Then
                IncompleteOptions(True, 0)
                Cancel = False
            End If
        Else
            CatalogView_Panel(0, boolCatalogView, False)
        End If
    End Sub

    Private Sub BaseFrame_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles _
        lblFram64_0.MouseMove, lblFram64_1.MouseMove, lblFram64_2.MouseMove, lblFram64_3.MouseMove, lblFram64_4.MouseMove, _
        lblFram72_0.MouseMove, lblFram72_1.MouseMove, lblFram72_2.MouseMove, lblFram72_3.MouseMove, lblFram72_4.MouseMove, _
        lblFram80_0.MouseMove, lblFram80_1.MouseMove, lblFram80_2.MouseMove, lblFram80_3.MouseMove, lblFram80_4.MouseMove, _
        GlassFrame_0.MouseMove, GlassFrame_1.MouseMove, GlassFrame_2.MouseMove, DoorFrame.MouseMove
        BaseFrameMouseMove(sender)
    End Sub

    Private Sub BaseFrame_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles _
        lblFram64_0.MouseLeave, lblFram64_1.MouseLeave, lblFram64_2.MouseLeave, lblFram64_3.MouseLeave, lblFram64_4.MouseLeave, _
        lblFram72_0.MouseLeave, lblFram72_1.MouseLeave, lblFram72_2.MouseLeave, lblFram72_3.MouseLeave, lblFram72_4.MouseLeave, _
        lblFram80_0.MouseLeave, lblFram80_1.MouseLeave, lblFram80_2.MouseLeave, lblFram80_3.MouseLeave, lblFram80_4.MouseLeave, _
        GlassFrame_0.MouseLeave, GlassFrame_1.MouseLeave, GlassFrame_2.MouseLeave, DoorFrame.MouseLeave, _
        StackOn_0.MouseLeave, StackOn_1.MouseLeave, lblSlidingDoor.MouseLeave, lblDoorSwing.MouseLeave, optionPage.MouseLeave, _
        BaseRail_Info_0.MouseLeave, BaseRail_Info_1.MouseLeave, BaseRail_Info_2.MouseLeave, BaseRail_Info_3.MouseLeave, _
        BaseRail_Info_4.MouseLeave, BaseRail_Info_5.MouseLeave, BaseRail_WallOutlet_0.MouseLeave, BaseRail_WallOutlet_1.MouseLeave, _
        InsidePower_0.MouseLeave, InsidePower_1.MouseLeave, Outsidepower_0.MouseLeave, Outsidepower_1.MouseLeave
        BaseFrameMouseLeave(sender)
    End Sub

    ''' <summary>
    ''' Stacks a fabric (Tag 0) or glazed (Tag 1) add-on on the top frame; frames 1 and 2 take
    ''' add-ons. A glazed add-on asks for its glass first, and a cancel there adds nothing.
    ''' </summary>
    Private Sub StackOn_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles StackOn_0.MouseDown, StackOn_1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Or Not Outsidepanel(0).Visible Or cPanel(0).StackOnCount >= 2 Then Exit Sub
        Dim kind As Integer = cmm.ConvertStrToInt(sender.Tag.ToString)
        cPanel(0).StackOnCount = cPanel(0).StackOnCount + 1
        Dim n As Short = cPanel(0).StackOnCount
        cPanel(n).Index = n
        cPanel(n).pType = If(kind = 0, cU2Panel.FrameTypes.AddOn_Fabric, cU2Panel.FrameTypes.AddOn_Glazed)
        cPanel(n).pPanelHeight = cU2Panel.PanelHeights.PH_16
        If kind = 1 Then
            Dim frm As New frmAddOnGlassColor
            frm.ShowDialog(Me)
            If Cancel Then
                Cancel = False
                cPanel(0).StackOnCount = n - 1
                Exit Sub
            End If
        End If
        StackOnLabel(kind).Text = CStr(CShort(StackOnLabel(kind).Text) + 1)
        Outsidepanel(n).BackColor = picStatusBarColor.BackColor
        Insidepanel(n).BackColor = picStatusBarColor.BackColor
        If kind = 1 Then SetAddOnGlassColor(n, False)
        SetPanelFrameHeight(n, cPanel(n).pPanelHeight)
        Outsidepanel(n).Visible = True
        Insidepanel(n).Visible = True
        lblStackHeight.Text = cmm.ConvertStrToInt(lblStackHeight.Text) + cmm.ConvertStrToInt(ConvertPanelHeight_Str(cPanel(n).pPanelHeight))
        cPanel(0).pAddOnHeights = cmm.ConvertStrToInt(lblStackHeight.Text)
        cPanel(0).pPanelTotalHeight = cmm.ConvertStrToInt(lblBaseHeight.Text) + cPanel(0).pAddOnHeights
        AssignPanelPartnumber(n)
        AssignImageOnTile()
        CatalogView_Panel(n, boolCatalogView, False)
        typeChanged = True
    End Sub

    Private Sub StackOn_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles StackOn_0.MouseMove, StackOn_1.MouseMove
        Status_Text_Icon(StatusBar, "Click to stack an add-on on the panel.", Nothing)
        sender.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' The glass pictures follow the order of GlassAddOnSubType; an add-on with no glass chosen
    ''' shows clear glass.
    ''' </summary>
    Private Sub SetImageOnStack(ByVal index As Short)
        Dim names() As String = {"Glear", "Glear", "Frosted", "Bronze", "Englishreeder", "ChecksMix", "Verticalmoire"}
        Insidepanel(index).BackgroundImage = My.Resources.ResourceManager.GetObject("AddOnGlass_" & names(cPanel(index).pGlassAddOnSub))
        Outsidepanel(index).BackgroundImage = Insidepanel(index).BackgroundImage
    End Sub

    Private Sub SetAddOnGlassColor(ByVal index As Short, ByVal showImage As Boolean)
        Outsidepanel(index).BackColor = ColorTranslator.FromOle(15138790)
        Insidepanel(index).BackColor = Outsidepanel(index).BackColor
        If showImage Then SetImageOnStack(index)
    End Sub

#End Region

#Region "Part numbers and power"

    ''' <summary>
    ''' Rebuilds the part numbers of frames 0 to index and shows each on its faces, or the frame
    ''' type when View Part Number is off.
    ''' </summary>
    Private Sub AssignPanelPartnumber(ByVal index As Integer)
        For i As Integer = 0 To index
            If Outsidepanel(i).Visible Then
                cPanel(i).PartNumber = FindPartNumber_Frame(i, cU2Panel.PanelWidths.PW_36)
                OutsideLabel(i).Text = If(boolViewPartNumber, cPanel(i).PartNumber, Replace(cPanel(i).pType.ToString, "_", " "))
                InsideLabel(i).Text = OutsideLabel(i).Text
            End If
        Next
    End Sub

    ''' <summary>
    ''' The tile shows its part number when View Part Number is on, else its type.
    ''' </summary>
    Private Sub AssignTilePartnumbers(ByVal index As Short, ByVal partNumber As String)
        cTile(index).Caption = If(boolViewPartNumber, partNumber, Replace(cTile(index).Type.ToString, "_", " "))
        cTile(index).Refresh()
    End Sub

    ''' <summary>
    ''' The ported raceway cover: "E2RC-", the width in feet, then the openings (1P or 2P
    ''' information plates, 1W wall outlet) and the face (I inside, O outside, T both). A 48 wide
    ''' cover with one information plate inside gives "E2RC-4-1PI"; a plain cover gives "E2RC-4".
    ''' </summary>
    Private Function FindPartNumber_PRC(ByVal widthInches As Integer) As String
        Dim openings() As String = {"", "-1PI", "-1PO", "-1PT", "-2PI", "-2PO", "-2PT", "-1WI", "-1WO", "-1WT"}
        Return "E2RC-" & FindWidthInFeet(widthInches) & openings(cPanel(0).pPortedRaceWayCover)
    End Function

    ''' <summary>
    ''' The power markers on both base rails show N (non-powered), H (hardwire) or the circuit
    ''' count; the cover's information plates and wall outlet show on the faces it opens to.
    ''' </summary>
    Private Sub SetPowerOptionLabel()
        Dim power As String = cPanel(0).pPowerOption.ToString
        power = If(power.StartsWith("Circuit_"), Mid(power, 9, 1), power.Substring(0, 1))
        InsidePower_0.Text = power
        InsidePower_1.Text = power
        Outsidepower_0.Text = power
        Outsidepower_1.Text = power

        Dim cover As String = cPanel(0).pPortedRaceWayCover.ToString
        Dim outside As Boolean = cover.EndsWith("OutSide") Or cover.EndsWith("TwoSide")
        Dim inside As Boolean = cover.EndsWith("InSide") Or cover.EndsWith("TwoSide")
        BaseRail_Info_4.Visible = outside And cover.StartsWith("OneInfo")
        BaseRail_Info_5.Visible = inside And cover.StartsWith("OneInfo")
        BaseRail_Info_0.Visible = outside And cover.StartsWith("TwoInfo")
        BaseRail_Info_1.Visible = BaseRail_Info_0.Visible
        BaseRail_Info_2.Visible = inside And cover.StartsWith("TwoInfo")
        BaseRail_Info_3.Visible = BaseRail_Info_2.Visible
        BaseRail_WallOutlet_0.Visible = outside And cover.StartsWith("OneOutlet")
        BaseRail_WallOutlet_1.Visible = inside And cover.StartsWith("OneOutlet")
    End Sub

    Private Sub PanelOption_Click(ByVal sender As Object, ByVal e As EventArgs) Handles optionPage.MouseDown, _
        BaseRail_Info_0.Click, BaseRail_Info_1.Click, BaseRail_Info_2.Click, BaseRail_Info_3.Click, BaseRail_Info_4.Click, _
        BaseRail_Info_5.Click, BaseRail_WallOutlet_0.Click, BaseRail_WallOutlet_1.Click, _
        InsidePower_0.Click, InsidePower_1.Click, Outsidepower_0.Click, Outsidepower_1.Click
        If Outsidepanel(0).Visible Then SelectPanelOptions()
    End Sub

    Private Sub PanelOption_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles optionPage.MouseMove, _
        BaseRail_Info_0.MouseMove, BaseRail_Info_1.MouseMove, BaseRail_Info_2.MouseMove, BaseRail_Info_3.MouseMove, BaseRail_Info_4.MouseMove, _
        BaseRail_Info_5.MouseMove, BaseRail_WallOutlet_0.MouseMove, BaseRail_WallOutlet_1.MouseMove, _
        InsidePower_0.MouseMove, InsidePower_1.MouseMove, Outsidepower_0.MouseMove, Outsidepower_1.MouseMove, _
        lblSlidingDoor.MouseMove, lblDoorSwing.MouseMove
        If sender Is lblSlidingDoor Then
            Status_Text_Icon(StatusBar, ToolTip.GetToolTip(lblSlidingDoor), Nothing)
        ElseIf sender Is lblDoorSwing Then
            Status_Text_Icon(StatusBar, If(cPanel(0).DoorSwingRight, "Right", "Left") & " swing door. Click the panel options to change it.", Nothing)
        Else
            Status_Text_Icon(StatusBar, Replace(cPanel(0).pPowerOption.ToString & ", " & cPanel(0).pPortedRaceWayCover.ToString, "_", " ") & ". Click to select panel option.", Nothing)
        End If
    End Sub

#End Region

#Region "Ctrl-click insert"

    ''' <summary>
    ''' Every call also sets Ctrl_Insert and the status line. Cursors.No marks a bad point.
    ''' </summary>
    Private Function InsertStatus(ByVal goodPoint As Boolean) As Cursor
        Ctrl_Insert = goodPoint
        If goodPoint Then
            Status_Text_Icon(StatusBar, "Click to insert tile.", My.Resources.Button_Green)
            Return Cursors.Default
        End If
        Status_Text_Icon(StatusBar, "Cannot insert tile.", My.Resources.Button_Red)
        Return Cursors.No
    End Function

    ''' <summary>
    ''' Holding Ctrl while a tile is captured enters insert mode and stops any drag.
    ''' </summary>
    Private Sub frmPanelBuilder_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        CtrL_Down = e.KeyCode = Keys.ControlKey And Captured
        If CtrL_Down Then Dragging = False
    End Sub

    Private Sub frmPanelBuilder_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyUp
        If Not CtrL_Down Then Exit Sub
        CtrL_Down = False
        Status_Text_Icon(StatusBar, "", Nothing)
    End Sub

    ''' <summary>
    ''' With Ctrl held, a left click on a face inserts a copy of the captured tile at the level
    ''' under the cursor.
    ''' </summary>
    Private Sub Panel_0_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles InsidePanel_0.MouseDown, OutsidePanel_0.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            InsertTile(If(sender Is InsidePanel_0, DragButton.PBDragButton.PanelLocations.Inside, DragButton.PBDragButton.PanelLocations.Outside))
        End If
    End Sub

    Private Sub Panel_0_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles InsidePanel_0.MouseMove, OutsidePanel_0.MouseMove
        If Not (CtrL_Down And Captured) Then
            Status_Text_Icon(StatusBar, "Right click for options.", Nothing)
            Exit Sub
        End If
        Dim X1 As Integer = e.X + sender.Left + panelLeft
        Dim Y1 As Integer = e.Y + sender.Top + panelTop
        Dim Y2 As Integer = Y1 + cTile(Captured_index).Height
        Insert_Level = CheckTileLevel(Y1)
        sender.Cursor = InsertStatus(Y2 <= sender.Bottom + panelTop And Not BadInsertionPoint(X1, Y1, Y2))
    End Sub

#End Region

End Class
