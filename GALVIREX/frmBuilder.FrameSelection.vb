' Builds the frame part of the panel builder form: clicks on base-frame, glass, open and
' sliding-door thumbnails set the type and height of the base panel cPanel(0), and clicks on the
' stack thumbnails add stack frames on top of it. Each base-frame click handler saves the current
' values before the optional option window and puts them back when the shared Cancel flag comes
' back set. Otherwise it clears the frame, rebuilds it through SetBaseFrameInfo and redraws the
' catalog view. SetPanelOptionLabel maps the base panel's raceway, beltline and sliding-door
' settings onto labels and images. Stack clicks depend on Stack_Ok, which only the stack MouseMove
' handler sets, so a stack can be added only after the pointer has passed over it.
Imports PBComm.cComm
Imports PBPrint.gHardCopy

Imports GALVIREX.mPanelInfo
Imports GALVIREX.mDeclare
Imports GALVIREX.mTileInfo
Imports GALVIREX.mMainLogic
Imports GALVIREX.cHCPanel
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    '######################################
    '#######################################
    Private Sub SetPanelOptionLabel()
        ' Fills every raceway, beltline and sliding-door label and image from cPanel(0) alone;
        ' stacked panels are not read here.
        SetTopcap()
        lblFramePN(0).Text = cPanel(0).PartNumber
        lblSlidingDoorHandedness.Visible = False
        lblLocking.Visible = False

        lblBeltlinePower.Text = cPanel(0).pBeltlinePower
        lblAcousticalLevel.Text = cPanel(0).pAcousticalLevel
        lblRacewayPower_0.Text = cPanel(0).pRacewayPower
        lblRacewayPower_1.Text = cPanel(0).pRacewayPower
        lblCover_Outside.Text = cPanel(0).pRacewayCover_Outside

        ' The two flags passed below track the covers: the first is True only when the outside
        ' cover is "N", the second only when the inside cover is "N". For example, outside "N"
        ' with inside "H" gives (True, False). When raceway power is "N" or its type is none, both
        ' are False whatever the covers are.
        If cPanel(0).pRacewayPower = "N" Or cPanel(0).pRacewayPowerType = cHCPanel.BaseRacewayPowerType.none Then
            setBaseRacewayPowerLbl(False, False)

        ElseIf cPanel(0).pRacewayCover_Outside = "N" And cPanel(0).pRacewayCover_Inside = "N" Then
            setBaseRacewayPowerLbl(True, True)

        ElseIf cPanel(0).pRacewayCover_Outside = "N" And cPanel(0).pRacewayCover_Inside <> "N" Then
            setBaseRacewayPowerLbl(True, False)

        ElseIf cPanel(0).pRacewayCover_Outside <> "N" And cPanel(0).pRacewayCover_Inside = "N" Then
            setBaseRacewayPowerLbl(False, True)
        ElseIf cPanel(0).pRacewayCover_Outside <> "N" And cPanel(0).pRacewayCover_Inside <> "N" Then
            setBaseRacewayPowerLbl(False, False)
        End If

        ' The second argument is the base outside frame's height less 71, so a 400-pixel frame
        ' passes 329. It is 0 when there is no beltline power.
        If cPanel(0).pBeltlinePowerType <> cHCPanel.BeltlinePowerType.none Then
            setBeltlinePowerLable(True, Outsidepanel(0).Height - 71)
        Else
            setBeltlinePowerLable(False, 0)
        End If

        ' Cover "N" shows the plain frame bottom with no knockouts. Any other code shows the
        ' raceway. "H" and "G" add knockout images to both slots, and "G" also shows the
        ' single-gang label.
        If cPanel(0).pRacewayCover_Outside = "N" Then
            OutsidePanel_raceway.BackgroundImage = My.Resources.Frame_Bottom
            lblSingleGang_0.Visible = False
            imgKnockouts_0.Image = Nothing
            imgKnockouts_1.Image = Nothing
        Else
            OutsidePanel_raceway.BackgroundImage = My.Resources.Raceway
            If cPanel(0).pRacewayCover_Outside = "H" Or cPanel(0).pRacewayCover_Outside = "G" Then
                imgKnockouts_0.Image = My.Resources.Pw_holes
                imgKnockouts_1.Image = My.Resources.Pw_holes
            Else
                imgKnockouts_0.Image = Nothing
                imgKnockouts_1.Image = Nothing
            End If
            If cPanel(0).pRacewayCover_Outside = "G" Then
                lblSingleGang_0.Visible = True
            Else
                lblSingleGang_0.Visible = False
            End If
        End If

        lblCover_Inside.Text = cPanel(0).pRacewayCover_Inside
        ' Same mapping as the outside cover, applied to the inside raceway with knockout slots 2
        ' and 3 and single-gang label 1.
        If cPanel(0).pRacewayCover_Inside = "N" Then
            InsidePanel_raceway.BackgroundImage = My.Resources.Frame_Bottom
            lblSingleGang_1.Visible = False
            imgKnockouts_2.Image = Nothing
            imgKnockouts_3.Image = Nothing
        Else
            InsidePanel_raceway.BackgroundImage = My.Resources.Raceway
            If cPanel(0).pRacewayCover_Inside = "H" Or cPanel(0).pRacewayCover_Inside = "G" Then
                imgKnockouts_2.Image = My.Resources.Pw_holes
                imgKnockouts_3.Image = My.Resources.Pw_holes
            Else
                imgKnockouts_2.Image = Nothing
                imgKnockouts_3.Image = Nothing
            End If
            If cPanel(0).pRacewayCover_Inside = "G" Then
                lblSingleGang_1.Visible = True
            Else
                lblSingleGang_1.Visible = False
            End If
        End If
        ' Runs after the cover block on purpose: glass-no-raceway, open and sliding-door types
        ' overwrite the bottom images that block chose and blank all four raceway labels. Moving
        ' it earlier would let the cover images show on these types.
        If cPanel(0).Type = PanelTypes.PT_Glass_NoRaceway Then
            OutsidePanel_raceway.BackgroundImage = My.Resources.GlassFrame_Bottom
            lblRacewayPower_0.Text = ""
            lblCover_Outside.Text = ""
            InsidePanel_raceway.BackgroundImage = My.Resources.GlassFrame_Bottom
            lblRacewayPower_1.Text = ""
            lblCover_Inside.Text = ""
        ElseIf cPanel(0).Type = PanelTypes.PT_Open Then
            OutsidePanel_raceway.BackgroundImage = My.Resources.OpenFrame_Bottom
            lblRacewayPower_0.Text = ""
            lblCover_Outside.Text = ""
            InsidePanel_raceway.BackgroundImage = My.Resources.OpenFrame_Bottom
            lblRacewayPower_1.Text = ""
            lblCover_Inside.Text = ""
        ElseIf cPanel(0).Type = PanelTypes.PT_SlidingDoor Then
            lblSlidingDoorHandedness.Visible = True
            lblLocking.Visible = True
            ' Insert G uses the clear images and any other insert uses the frosted ones. In both
            ' cases a right-hand door swaps the Out and In images between the outside and inside
            ' panels.
            If cPanel(0).pSlidingDoorInsert = SlidingDoorInsert.G Then
                OutsidePanel_raceway.BackgroundImage = My.Resources.SlidingClearBottom
                InsidePanel_raceway.BackgroundImage = My.Resources.SlidingClearBottom
                If cPanel(0).pSlidingDoorHandRight = False Then
                    Outsidepanel(0).BackgroundImage = My.Resources.SlidingOutClear66
                    Insidepanel(0).BackgroundImage = My.Resources.SlidingInClear66
                    lblSlidingDoorHandedness.Text = "L"
                Else
                    lblSlidingDoorHandedness.Text = "R"
                    Insidepanel(0).BackgroundImage = My.Resources.SlidingOutClear66
                    Outsidepanel(0).BackgroundImage = My.Resources.SlidingInClear66
                End If
            Else
                OutsidePanel_raceway.BackgroundImage = My.Resources.SlidingFrostBottom
                InsidePanel_raceway.BackgroundImage = My.Resources.SlidingFrostBottom
                If cPanel(0).pSlidingDoorHandRight = False Then
                    Outsidepanel(0).BackgroundImage = My.Resources.SlidingOutFrost66
                    Insidepanel(0).BackgroundImage = My.Resources.SlidingInFrost66
                    lblSlidingDoorHandedness.Text = "L"
                Else
                    Insidepanel(0).BackgroundImage = My.Resources.SlidingOutFrost66
                    Outsidepanel(0).BackgroundImage = My.Resources.SlidingInFrost66
                    lblSlidingDoorHandedness.Text = "R"
                End If
            End If
            lblLocking.Text = cPanel(0).pSlidingDoorLocking.ToString
            lblRacewayPower_0.Text = ""
            lblCover_Outside.Text = ""
            lblRacewayPower_1.Text = ""
            lblCover_Inside.Text = ""

        End If
        ' Forces the design area and both base panels to repaint at once, so the new background
        ' images show.
        pnlDesign.Refresh()
        Insidepanel(0).Refresh()
        Outsidepanel(0).Refresh()
    End Sub
    ''' <summary>
    ''' A tile that has not been placed is left as it is. A placed tile shows either its part number
    ''' or its type name, depending on boolViewPartNumber.
    ''' </summary>
    Private Sub AssignTilePartnumber(ByVal cnt As Integer)
        If cTile(cnt).Placed = True Then
            If boolViewPartNumber = True Then
                cTile(cnt).Caption = cTile(cnt).PartNumber
            Else
                cTile(cnt).Caption = ConvertTileType_TT_STR(cTile(cnt).Type)
            End If
            cTile(cnt).Refresh()
        End If
    End Sub
    Private Sub AssignPanelPartNumber(ByVal CNT As Integer) '
        Dim frameIndex As Integer = 0
        ' Walks frames 0 to 2, the base frame and up to two stacks. Frames whose outside panel is
        ' hidden keep whatever label text they already had.
        Do While frameIndex <= 2
            If Outsidepanel(frameIndex).Visible = True Then
                If boolViewPartNumber = True Then
                    lblFramePN(frameIndex).Text = cPanel(frameIndex).PartNumber ' panel model 
                Else
                    lblFramePN(frameIndex).Text = ConvertPanelTypeToStirng(frameIndex)
                End If
            End If
            frameIndex = frameIndex + 1
        Loop
    End Sub

    ''' <summary>
    ''' Writes the part number straight into the frame label at that index, whatever the
    ''' boolViewPartNumber setting is.
    ''' </summary>
    Private Sub SetListPanelPartnumber(ByVal listCount As Integer, ByVal PN As String)
        lblFramePN(listCount).Text = PN
    End Sub

    '
    Private Sub SetStackOnLabel()
        Dim i As Integer
        ' cPanel(cPanel(0).StackOnCount) is the newest stack, so StackOnCount is both the stack
        ' count and that stack's index. Each stack kind has its own counter label, and the counter
        ' is parsed with CShort and raised by one for each add.
        If cPanel(cPanel(0).StackOnCount).Type = PanelTypes.PT_GlassStack Then
            ' A glass stack only updates a counter for 24 or 16; any other height leaves the
            ' counters and thumbnails alone.
            Select Case cPanel(cPanel(0).StackOnCount).pHeight
                Case PanelHeights.PH_24
                    lblStackNumber_2.Text = CShort(lblStackNumber_2.Text) + 1
                    Ex_AddFrame_2.Image = imgStack_a(2)
                Case PanelHeights.PH_16
                    lblStackNumber_1.Text = CShort(lblStackNumber_1.Text) + 1
                    Ex_AddFrame_1.Image = imgStack_a(1)
            End Select
            For i = 0 To 3 'does not belong in here
                InsideStackOn(i).Visible = False 'does not belong in here
                OutsideStackOn(i).Visible = False
                Outsidepanel(cPanel(0).StackOnCount).BackgroundImage = My.Resources.GlassFrame
                Insidepanel(cPanel(0).StackOnCount).BackgroundImage = My.Resources.GlassFrame
            Next
        ElseIf cPanel(cPanel(0).StackOnCount).Type = PanelTypes.PT_Stack Then
            lblStackNumber_0.Text = CShort(lblStackNumber_0.Text) + 1
            Ex_AddFrame_0.Image = imgStack_a(0)
            For i = 0 To 3 'does not belong in here
                InsideStackOn(i).Visible = True
                OutsideStackOn(i).Visible = True
            Next

            Outsidepanel(cPanel(0).StackOnCount).BackgroundImage = My.Resources.Frame
            Insidepanel(cPanel(0).StackOnCount).BackgroundImage = My.Resources.Frame
        End If
        ' Shows the stack total in parentheses, for example "(2)" after two adds. The top cap is
        ' set again because the top frame has changed.
        lblNumberOfStack.Text = "(" & CStr(cPanel(0).StackOnCount) & ")"
        SetTopcap()
    End Sub
    ''' <summary>
    ''' Acts only if the last MouseMove over this thumbnail left Stack_Ok True. Tag 0 adds a 16-inch
    ''' plain stack, tag 1 a 16-inch glass stack and tag 2 a 24-inch glass stack.
    ''' </summary>
    Private Sub Ex_AddFrame_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Ex_AddFrame_0.MouseDown, Ex_AddFrame_1.MouseDown, Ex_AddFrame_2.MouseDown
        Dim Cnt As Integer
        If Stack_Ok = True Then
            Cnt = cmm.ConvertStrToInt(DirectCast(sender, PictureBox).Tag)
            Select Case Cnt
                Case 2
                    cPanel(0).StackOn_Add(PanelHeights.PH_24, PanelTypes.PT_GlassStack)
                Case 1
                    cPanel(0).StackOn_Add(PanelHeights.PH_16, PanelTypes.PT_GlassStack)
                Case 0
                    cPanel(0).StackOn_Add(PanelHeights.PH_16, PanelTypes.PT_Stack)
            End Select
            ' Everything after the add indexes the new stack through StackOnCount, so these calls
            ' must come after StackOn_Add.
            SetExFrameImage(cPanel(cPanel(0).StackOnCount).Type)
            SetPanelFrameHeights(cPanel(0).StackOnCount, cPanel(cPanel(0).StackOnCount).pHeight)
            SetStackOnLabel()
            SetListPanelPartnumber(cPanel(0).StackOnCount, cPanel(cPanel(0).StackOnCount).PartNumber)
            CatalogView_Panel(cPanel(0).StackOnCount, boolCatalogView, False, False)
        End If
    End Sub

    Private Sub Ex_AddFrame_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ex_AddFrame_0.MouseLeave, Ex_AddFrame_1.MouseLeave, Ex_AddFrame_2.MouseLeave

        Status_Text_Icon("", Nothing)
    End Sub

    ''' <summary>
    ''' Decides whether the hovered stack may be added, sets Stack_Ok for the MouseDown handler, and
    ''' shows the reason in the status bar. Nothing happens while Wait is True.
    ''' </summary>
    Private Sub Ex_AddFrame_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Ex_AddFrame_0.MouseMove, Ex_AddFrame_1.MouseMove, Ex_AddFrame_2.MouseMove
        Dim strMsg As String = ""
        Dim Cnt As Integer
        Cnt = cmm.ConvertStrToInt(DirectCast(sender, System.Windows.Forms.PictureBox).Tag)
        If Wait = False Then
            ' Checks run in order: two stacks already placed, a glass or sliding-door base, then
            ' the total height. At a total of 90 or more, Stack_Ok is cleared with no message.
            If cPanel(0).StackOnCount = 2 Then
                Stack_Ok = False
                strMsg = "Only can place two stacks to panel."
            ElseIf cPanel(0).Type = PanelTypes.PT_Glass Or cPanel(0).Type = PanelTypes.PT_Glass_NoRaceway Or cPanel(0).Type = PanelTypes.PT_SlidingDoor Then
                Stack_Ok = False
                strMsg = "Not for using on glass panel."
            ElseIf cmm.ConvertStrToInt(lblTotalHeight.Text) >= 90 Then
                Stack_Ok = False
            Else
                Select Case Cnt
                    Case 0
                        ' Each limit leaves room for the stack being added. A 16-inch stack needs
                        ' a current total of at most 74 (74 + 16 = 90), and the 24-inch stack
                        ' needs at most 66 (66 + 24 = 90).
                        If cmm.ConvertStrToInt(lblTotalHeight.Text) > 74 Then
                            Stack_Ok = False
                            strMsg = "Overall height including panel frame and stack frame(s) cannot exceed 90"" (2286mm)."
                        ElseIf cPanel(1).Visible = True Then
                            If cPanel(1).Type = PanelTypes.PT_GlassStack Then
                                Stack_Ok = False
                                strMsg = "Cannot place this stack frame on a glass stack frame."
                            Else
                                Stack_Ok = True
                            End If
                        Else
                            Stack_Ok = True
                        End If
                    Case 1
                        If cmm.ConvertStrToInt(lblTotalHeight.Text) > 74 Then
                            Stack_Ok = False
                            strMsg = "Overall height including panel frame and stack frame(s) cannot exceed 90"" (2286mm)."
                        Else
                            Stack_Ok = True
                        End If

                    Case 2
                        If cmm.ConvertStrToInt(lblTotalHeight.Text) > 66 Then
                            Stack_Ok = False
                            strMsg = "Overall height including panel frame and stack frame(s) cannot exceed 90"" (2286mm)."
                        ElseIf cPanel(1).Visible = True And cPanel(1).Type = PanelTypes.PT_GlassStack Then
                            Stack_Ok = False
                            strMsg = "Cannot place this stack frame on a 16-inch glass stack frame."
                        Else
                            Stack_Ok = True
                        End If

                End Select
            End If
        Else
            Stack_Ok = False
        End If
        ' Runs last, so a hidden base frame blocks the stack and replaces any earlier message.
        If Outsidepanel(0).Visible = False Then
            Stack_Ok = False
            strMsg = "Select base frame first."
        End If

        ' A blocked stack gets custom cursor 6 and a red status icon. An allowed stack gets the
        ' hand cursor and the click prompt.
        If Stack_Ok = False Then
            DirectCast(sender, Control).Cursor = cCursors.customCursors(6)
            Status_Text_Icon(strMsg, My.Resources.Button_Red)
        Else
            strMsg = "Click To Select Stacking Frame."
            DirectCast(sender, Control).Cursor = Cursors.Hand
            Status_Text_Icon(strMsg, Nothing)
        End If
    End Sub


    ''' <summary>
    ''' Sets the type before the option window opens, so the window sees the glass-no-raceway type.
    ''' The height is set only after the window is confirmed, so a cancel only needs to put back the
    ''' saved type.
    ''' </summary>
    Private Sub Ex_GlassFrame_NoRaceway_Click(sender As Object, e As EventArgs) Handles Ex_GlassFrame_NRC0.Click, Ex_GlassFrame_NRC1.Click, Ex_GlassFrame_NRC2.Click, Ex_GlassFrame_NRC3.Click, Ex_GlassFrame_NRC4.Click
        Dim Cnt As Integer
        Cnt = cmm.ConvertStrToInt(DirectCast(sender, PictureBox).Tag)
        Dim tempPanelType As PanelTypes = cPanel(0).Type
        cPanel(0).Type = PanelTypes.PT_Glass_NoRaceway
        If ShowOptionWindow Then
            ShowPanelOption(True, False)
        End If
        ' Cancel is read after the optional window. If it is set, it is cleared and the previous
        ' type is restored, and nothing else on the frame changes.
        If Cancel Then
            Cancel = False
            cPanel(0).Type = tempPanelType
        Else
            ClearFrame()

            ' Tags 0 to 4 map to heights 42 through 74 in 8-inch steps. Any other tag keeps the
            ' current height.
            Select Case (Cnt)
                Case 0
                    cPanel(0).pHeight = PanelHeights.PH_42
                Case 1
                    cPanel(0).pHeight = PanelHeights.PH_50
                Case 2
                    cPanel(0).pHeight = PanelHeights.PH_58
                Case 3
                    cPanel(0).pHeight = PanelHeights.PH_66
                Case 4
                    cPanel(0).pHeight = PanelHeights.PH_74
            End Select
            SetBaseFrameInfo()
            ' When the top cap is not "N", the catalog view is refreshed once with the last
            ' argument True before the usual refresh with False.
            If cPanel(0).TopCap <> "N" Then
                CatalogView_Panel(0, boolCatalogView, False, True)
            End If
            CatalogView_Panel(0, boolCatalogView, False, False)
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the no-raceway glass handler, but it sets the glass-with-raceway type and runs
    ''' on MouseDown instead of Click.
    ''' </summary>
    Private Sub Ex_GlassFrame_WithRaceway_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Ex_GlassFrame_RC0.MouseDown, Ex_GlassFrame_RC1.MouseDown, Ex_GlassFrame_RC2.MouseDown, Ex_GlassFrame_RC3.MouseDown, Ex_GlassFrame_RC4.MouseDown
        Dim Cnt As Integer
        Cnt = cmm.ConvertStrToInt(DirectCast(sender, PictureBox).Tag)
        Dim tempPanelType As PanelTypes = cPanel(0).Type
        cPanel(0).Type = PanelTypes.PT_Glass
        If ShowOptionWindow = True Then
            ShowPanelOption(True, False)
        End If
        If Cancel = True Then
            Cancel = False
            cPanel(0).Type = tempPanelType
        Else
            ClearFrame()

            Select Case (Cnt)
                Case 0
                    cPanel(0).pHeight = PanelHeights.PH_42
                Case 1
                    cPanel(0).pHeight = PanelHeights.PH_50
                Case 2
                    cPanel(0).pHeight = PanelHeights.PH_58
                Case 3
                    cPanel(0).pHeight = PanelHeights.PH_66
                Case 4
                    cPanel(0).pHeight = PanelHeights.PH_74
            End Select
            SetBaseFrameInfo()
            If cPanel(0).TopCap <> "N" Then
                CatalogView_Panel(0, boolCatalogView, False, True)
            End If
            CatalogView_Panel(0, boolCatalogView, False, False)
        End If
    End Sub
    ''' <summary>
    ''' Shared by all ten glass thumbnails; it resets the cursor and clears the status text.
    ''' </summary>
    Private Sub Ex_GlassFrame_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ex_GlassFrame_NRC0.MouseLeave, Ex_GlassFrame_NRC1.MouseLeave, Ex_GlassFrame_NRC2.MouseLeave, Ex_GlassFrame_NRC3.MouseLeave, Ex_GlassFrame_NRC4.MouseLeave, Ex_GlassFrame_RC0.MouseLeave, Ex_GlassFrame_RC1.MouseLeave, Ex_GlassFrame_RC2.MouseLeave, Ex_GlassFrame_RC3.MouseLeave, Ex_GlassFrame_RC4.MouseLeave
        DirectCast(sender, Control).Cursor = Cursors.Default
        Status_Text_Icon("", Nothing)
    End Sub

    Private Sub Ex_GlassFrame_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Ex_GlassFrame_NRC0.MouseMove, Ex_GlassFrame_NRC1.MouseMove, Ex_GlassFrame_NRC2.MouseMove, Ex_GlassFrame_NRC3.MouseMove, Ex_GlassFrame_NRC4.MouseMove, Ex_GlassFrame_RC0.MouseMove, Ex_GlassFrame_RC1.MouseMove, Ex_GlassFrame_RC2.MouseMove, Ex_GlassFrame_RC3.MouseMove, Ex_GlassFrame_RC4.MouseMove
        DirectCast(sender, Control).Cursor = Cursors.Hand
        Status_Text_Icon("Click to select a base frame.", Nothing)
    End Sub
    ''' <summary>
    ''' Unlike the glass handlers, this one sets both the type and the height before the option
    ''' window, so the window sees the chosen height. Both are saved first and restored together on
    ''' cancel.
    ''' </summary>
    Private Sub Ex_BaseFrame_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Ex_BaseFrame_0.MouseDown, Ex_BaseFrame_1.MouseDown, Ex_BaseFrame_2.MouseDown, Ex_BaseFrame_3.MouseDown, Ex_BaseFrame_4.MouseDown, Ex_BaseFrame_5.MouseDown
        Dim Cnt As Integer
        Dim tempPanelType As PanelTypes
        Dim tempPanelHeight As PanelHeights
        Cnt = cmm.ConvertStrToInt(DirectCast(sender, PictureBox).Tag)
        tempPanelType = cPanel(0).Type
        tempPanelHeight = cPanel(0).pHeight
        cPanel(0).Type = PanelTypes.PT_Full

        ' Tags 0 to 5 map to 34 through 74 in 8-inch steps. For example, tag 3 is 58.
        Select Case (Cnt)
            Case 0
                cPanel(0).pHeight = PanelHeights.PH_34
            Case 1
                cPanel(0).pHeight = PanelHeights.PH_42
            Case 2
                cPanel(0).pHeight = PanelHeights.PH_50
            Case 3
                cPanel(0).pHeight = PanelHeights.PH_58
            Case 4
                cPanel(0).pHeight = PanelHeights.PH_66
            Case 5
                cPanel(0).pHeight = PanelHeights.PH_74
        End Select
        If ShowOptionWindow = True Then
            ShowPanelOption(True, False)
        End If
        If Cancel = True Then
            Cancel = False
            cPanel(0).Type = tempPanelType
            cPanel(0).pHeight = tempPanelHeight
        Else
            ' ClearFrame runs before SetBaseFrameInfo, so the new base is built on an emptied
            ' frame.
            ClearFrame()

            SetBaseFrameInfo()
            If cPanel(0).TopCap <> "N" Then
                CatalogView_Panel(0, boolCatalogView, False, True)
            End If
            CatalogView_Panel(0, boolCatalogView, False, False)
        End If
    End Sub
    ''' <summary>
    ''' An open frame starts with raceway power "N" and both covers "O", and the 34-inch size also
    ''' starts with beltline power turned off. The previous raceway, cover and beltline values are
    ''' saved first so a cancel can put all eight values back.
    ''' </summary>
    Private Sub Ex_OpenBaseFrame_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Ex_OpenBaseFrame_0.MouseDown, Ex_OpenBaseFrame_1.MouseDown, Ex_OpenBaseFrame_2.MouseDown, Ex_OpenBaseFrame_3.MouseDown, Ex_OpenBaseFrame_4.MouseDown, Ex_OpenBaseFrame_5.MouseDown
        Dim Cnt As Integer
        Dim tempPanelType As PanelTypes
        Dim tempPanelHeight As PanelHeights
        Cnt = cmm.ConvertStrToInt(DirectCast(sender, PictureBox).Tag)
        tempPanelType = cPanel(0).Type
        tempPanelHeight = cPanel(0).pHeight
        Dim tempRacewayPower As String = cPanel(0).pRacewayPower
        Dim tempRacewayPowerType As cHCPanel.BaseRacewayPowerType = cPanel(0).pRacewayPowerType
        Dim tempCoverInside As String = cPanel(0).pRacewayCover_Inside
        Dim tempCoverOutside As String = cPanel(0).pRacewayCover_Outside
        Dim tempBeltlinePowerType As cHCPanel.BeltlinePowerType = cPanel(0).pBeltlinePowerType
        Dim tempBeltlinePower As String = cPanel(0).pBeltlinePower
        cPanel(0).Type = PanelTypes.PT_Open
        ' These raceway values are set, and the power type cleared, before the option window opens.
        ' On Cancel they are put back along with the type, height and beltline power.
        cPanel(0).pRacewayPower = "N"
        cPanel(0).pRacewayCover_Inside = "O"
        cPanel(0).pRacewayCover_Outside = "O"

        Select Case (Cnt)
            Case 0
                cPanel(0).pHeight = PanelHeights.PH_34
                'Disallow Beltline Power for 34 inch height
                cPanel(0).pBeltlinePowerType = cHCPanel.BeltlinePowerType.none
                cPanel(0).pBeltlinePower = "N"
            Case 1
                cPanel(0).pHeight = PanelHeights.PH_42
            Case 2
                cPanel(0).pHeight = PanelHeights.PH_50
            Case 3
                cPanel(0).pHeight = PanelHeights.PH_58
            Case 4
                cPanel(0).pHeight = PanelHeights.PH_66
            Case 5
                cPanel(0).pHeight = PanelHeights.PH_74
        End Select
        If ShowOptionWindow = True Then
            ShowPanelOption(True, False)
        End If
        ' The restore must match the save list above. Any field added to the pre-window setup also
        ' needs saving and restoring here, or a cancelled click would leave it changed.
        If Cancel = True Then
            Cancel = False
            cPanel(0).Type = tempPanelType
            cPanel(0).pHeight = tempPanelHeight
            cPanel(0).pRacewayPower = tempRacewayPower
            cPanel(0).pRacewayPowerType = tempRacewayPowerType
            cPanel(0).pRacewayCover_Inside = tempCoverInside
            cPanel(0).pRacewayCover_Outside = tempCoverOutside
            cPanel(0).pBeltlinePowerType = tempBeltlinePowerType
            cPanel(0).pBeltlinePower = tempBeltlinePower
        Else
            ClearFrame()

            SetBaseFrameInfo()
            If cPanel(0).TopCap <> "N" Then
                CatalogView_Panel(0, boolCatalogView, False, True)
            End If
            CatalogView_Panel(0, boolCatalogView, False, False)
        End If
    End Sub

    ''' <summary>
    ''' Shows only the option page icon at the given index among slots 0 to 6 and hides the rest.
    ''' Empty slots are skipped. An index outside 0 to 6 hides every icon.
    ''' </summary>
    Private Sub setPanelOptionsPageIcon(ByVal index As Integer)
        Dim i As Integer = 0
        While (i <= 6)

            If (PanelOptions(i) IsNot Nothing) Then
                If i = index Then
                    PanelOptions(i).Visible = True
                Else
                    PanelOptions(i).Visible = False
                End If
            End If
            i = i + 1
        End While
    End Sub
    ''' <summary>
    ''' One leave handler covers the open, full and sliding-door thumbnails. It restores the default
    ''' cursor and clears the status bar.
    ''' </summary>
    Private Sub Ex_BaseFrame_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ex_OpenBaseFrame_0.MouseLeave, Ex_OpenBaseFrame_1.MouseLeave, Ex_OpenBaseFrame_2.MouseLeave, Ex_OpenBaseFrame_3.MouseLeave, Ex_OpenBaseFrame_4.MouseLeave, Ex_OpenBaseFrame_5.MouseLeave, Ex_BaseFrame_1.MouseLeave, Ex_BaseFrame_0.MouseLeave, Ex_BaseFrame_2.MouseLeave, Ex_BaseFrame_3.MouseLeave, Ex_BaseFrame_4.MouseLeave, Ex_BaseFrame_5.MouseLeave, Ex_SlidingDoor0.MouseLeave, Ex_SlidingDoor1.MouseLeave, Ex_SlidingDoor2.MouseLeave
        DirectCast(sender, Control).Cursor = Cursors.Default
        Status_Text_Icon("", Nothing)
    End Sub

    ''' <summary>
    ''' Shares the base-frame prompt and hand cursor with the open and sliding-door thumbnails.
    ''' </summary>
    Private Sub Ex_BaseFrame_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Ex_OpenBaseFrame_0.MouseMove, Ex_OpenBaseFrame_1.MouseMove, Ex_OpenBaseFrame_2.MouseMove, Ex_OpenBaseFrame_3.MouseMove, Ex_OpenBaseFrame_4.MouseMove, Ex_OpenBaseFrame_5.MouseMove, Ex_BaseFrame_1.MouseMove, Ex_BaseFrame_0.MouseMove, Ex_BaseFrame_2.MouseMove, Ex_BaseFrame_3.MouseMove, Ex_BaseFrame_4.MouseMove, Ex_BaseFrame_5.MouseMove, Ex_SlidingDoor0.MouseMove, Ex_SlidingDoor1.MouseMove, Ex_SlidingDoor2.MouseMove
        DirectCast(sender, Control).Cursor = Cursors.Hand
        Status_Text_Icon("Click to select a base frame.", Nothing)
    End Sub
    ''' <summary>
    ''' Follows the glass pattern: only the type is saved and changed before the window, and the
    ''' height is set after confirmation. Tags 0 to 2 map to 66, 74 and 82.
    ''' </summary>
    Private Sub Ex_SlidingDoor_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Ex_SlidingDoor0.MouseDown, Ex_SlidingDoor1.MouseDown, Ex_SlidingDoor2.MouseDown
        Dim Cnt As Integer
        Cnt = cmm.ConvertStrToInt(DirectCast(sender, PictureBox).Tag)
        Dim tempPanelType As PanelTypes = cPanel(0).Type
        cPanel(0).Type = PanelTypes.PT_SlidingDoor
        If ShowOptionWindow Then
            ShowPanelOption(True, False)
        End If
        If Cancel Then
            Cancel = False
            cPanel(0).Type = tempPanelType
        Else
            ClearFrame()

            Select Case (Cnt)
                Case 0
                    cPanel(0).pHeight = PanelHeights.PH_66
                Case 1
                    cPanel(0).pHeight = PanelHeights.PH_74
                Case 2
                    cPanel(0).pHeight = PanelHeights.PH_82
            End Select
            ' This handler makes no top-cap catalog call. It goes straight to the single refresh
            ' with False.
            SetBaseFrameInfo()
            CatalogView_Panel(0, boolCatalogView, False, False)
        End If
    End Sub

End Class
