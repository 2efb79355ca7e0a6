Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    '*********************************************************************************
    '*  SetExFrameImage()
    '*
    '*  Edit - 06/05/2012
    '*
    '*  Set frame image for Ex tab
    '*
    '*********************************************************************************
    Private Sub SetExFrameImage(ByVal pnlType As cHCPanel.PanelTypes)

        Dim PanelHeight As cHCPanel.PanelHeights

        ' Each picture array is indexed by height position. Glass arrays start at PH_42, while
        ' base and open arrays start at PH_34. Heights not listed for a type change nothing, and
        ' the stack types change nothing at all.
        If pnlType = cHCPanel.PanelTypes.PT_Glass Then

            PanelHeight = cPanel(0).pHeight

            Select Case PanelHeight
                Case cHCPanel.PanelHeights.PH_42
                    Ex_GlassFrame(0).Image = imgGlassFrame0_a(0)
                Case cHCPanel.PanelHeights.PH_50
                    Ex_GlassFrame(1).Image = imgGlassFrame0_a(1)
                Case cHCPanel.PanelHeights.PH_58
                    Ex_GlassFrame(2).Image = imgGlassFrame0_a(2)
                Case cHCPanel.PanelHeights.PH_66
                    Ex_GlassFrame(3).Image = imgGlassFrame0_a(3)
                Case cHCPanel.PanelHeights.PH_74
                    Ex_GlassFrame(4).Image = imgGlassFrame0_a(4)
            End Select

        ElseIf pnlType = cHCPanel.PanelTypes.PT_Glass_NoRaceway Then

            PanelHeight = cPanel(0).pHeight

            Select Case PanelHeight
                Case cHCPanel.PanelHeights.PH_42
                    ' The base frame images start at PH_34, so each glass height uses the base
                    ' image one slot up: PH_42 uses index 1.
                    Ex_GlassFrame0(0).Image = imgBaseFrame_a(1)
                Case cHCPanel.PanelHeights.PH_50
                    Ex_GlassFrame0(1).Image = imgBaseFrame_a(2)
                Case cHCPanel.PanelHeights.PH_58
                    Ex_GlassFrame0(2).Image = imgBaseFrame_a(3)
                Case cHCPanel.PanelHeights.PH_66
                    Ex_GlassFrame0(3).Image = imgBaseFrame_a(4)
                Case cHCPanel.PanelHeights.PH_74
                    Ex_GlassFrame0(4).Image = imgBaseFrame_a(5)

            End Select

        ElseIf pnlType = cHCPanel.PanelTypes.PT_Full Then

            PanelHeight = cPanel(0).pHeight

            Select Case PanelHeight
                Case cHCPanel.PanelHeights.PH_34
                    Ex_BaseFrame(0).Image = imgBaseFrame_a(0)
                Case cHCPanel.PanelHeights.PH_42
                    Ex_BaseFrame(1).Image = imgBaseFrame_a(1)
                Case cHCPanel.PanelHeights.PH_50
                    Ex_BaseFrame(2).Image = imgBaseFrame_a(2)
                Case cHCPanel.PanelHeights.PH_58
                    Ex_BaseFrame(3).Image = imgBaseFrame_a(3)
                Case cHCPanel.PanelHeights.PH_66
                    Ex_BaseFrame(4).Image = imgBaseFrame_a(4)
                Case cHCPanel.PanelHeights.PH_74
                    Ex_BaseFrame(5).Image = imgBaseFrame_a(5)
            End Select

        ElseIf pnlType = cHCPanel.PanelTypes.PT_Open Then

            PanelHeight = cPanel(0).pHeight

            Select Case PanelHeight
                Case cHCPanel.PanelHeights.PH_34
                    Ex_OpenBaseFrame(0).Image = imgOpenBaseFrame_a(0)
                Case cHCPanel.PanelHeights.PH_42
                    Ex_OpenBaseFrame(1).Image = imgOpenBaseFrame_a(1)
                Case cHCPanel.PanelHeights.PH_50
                    Ex_OpenBaseFrame(2).Image = imgOpenBaseFrame_a(2)
                Case cHCPanel.PanelHeights.PH_58
                    Ex_OpenBaseFrame(3).Image = imgOpenBaseFrame_a(3)
                Case cHCPanel.PanelHeights.PH_66
                    Ex_OpenBaseFrame(4).Image = imgOpenBaseFrame_a(4)
                Case cHCPanel.PanelHeights.PH_74
                    Ex_OpenBaseFrame(5).Image = imgOpenBaseFrame_a(5)
            End Select

        ElseIf pnlType = cHCPanel.PanelTypes.PT_SlidingDoor Then

            PanelHeight = cPanel(0).pHeight

            Select Case PanelHeight

                Case cHCPanel.PanelHeights.PH_66
                    ' All three sliding door pictures get the same highlighted image; only the
                    ' picture's position tells the height.
                    Ex_SlidingDoor0.Image = My.Resources.SlidingDoor66a
                Case cHCPanel.PanelHeights.PH_74
                    Ex_SlidingDoor1.Image = My.Resources.SlidingDoor66a
                Case cHCPanel.PanelHeights.PH_82
                    Ex_SlidingDoor2.Image = My.Resources.SlidingDoor66a

            End Select

        ElseIf pnlType = cHCPanel.PanelTypes.PT_GlassStack Then

            'Exit this at this time

        ElseIf pnlType = cHCPanel.PanelTypes.PT_Stack Then


            'Exit this at this time


        End If

    End Sub

    '*********************************************************************************
    '*  ClearExFrameImage()
    '*
    '*  Edit - 06/05/2012
    '*
    '*  Clear frame image for Ex tab
    '*
    '*********************************************************************************
    Private Sub ClearExFrameImage()

        Dim i As Integer

        ' The counts are fixed: six base and six open pictures, five of each glass kind and three
        ' stack pictures. Each array must hold at least that many.
        For i = 0 To 5
            Ex_BaseFrame(i).Image = imgBaseFrame(i)
            Ex_OpenBaseFrame(i).Image = imgOpenBaseFrame(i)
        Next i

        For i = 0 To 4
            Ex_GlassFrame0(i).Image = imgGlassFrame0(i)
            Ex_GlassFrame(i).Image = imgGlassFrame(i)
        Next i

        For i = 0 To 2
            Ex_AddFrame(i).Image = imgStack(i)
        Next

        Ex_SlidingDoor0.Image = My.Resources.SlidingDoor66
        Ex_SlidingDoor1.Image = My.Resources.SlidingDoor66
        Ex_SlidingDoor2.Image = My.Resources.SlidingDoor66


    End Sub

    '*********************************************************************************
    '*  SetBaseFrameInfo()
    '*
    '*  Edit - 06/05/2012
    '*
    '*  Set frame info by using the info of cPanel 0
    '*
    '*********************************************************************************
    Private Sub SetBaseFrameInfo()

        'Base Frame's part number: has _xx at the end of the part number

        cPanel(0).PartNumber = mPanelInfo.FindPartNumber_Panel(cPanel(0).Type, mPanelInfo.ConvertPanelHeight_PH_STR(cPanel(0).pHeight), "xx")


        ' The part number must be set first, since SetPanelFrameHeights copies it into
        ' lblFramePN(0).
        SetPanelFrameHeights(0, cPanel(0).pHeight)
        ' setPanelTypes always works on frame 0.
        setPanelTypes(0, cPanel(0).Type)
        setPanelOptionsPageIcon(cPanel(0).Type)
        ' This only lights the picture for the current type and height. Earlier highlights are
        ' reset by ClearExFrameImage.
        SetExFrameImage(cPanel(0).Type)
        SetListPanelPartnumber(0, cPanel(0).PartNumber)


    End Sub

    '*********************************************************************************
    '*  setPanelTypes()
    '*
    '*  Edit - 01/16/2012
    '*
    '*  Set Panel Types (differences: marking indicators and insert Object visibility)
    '*  Only for the base panel
    '*
    '*********************************************************************************
    Private Sub setPanelTypes(ByVal Index As Integer, ByVal pnlType As cHCPanel.PanelTypes)

        Dim iLoop As Int16

        Select Case pnlType

            ' Index is not used. The base frame's views and marks 1 to 8 are always changed; mark
            ' 0 is never touched.
            Case cHCPanel.PanelTypes.PT_Full, cHCPanel.PanelTypes.PT_Open
                Outsidepanel(0).BackgroundImage = My.Resources.Frame
                Insidepanel(0).BackgroundImage = My.Resources.Frame

                'Enable full panel marking method
                For iLoop = 1 To 8
                    MarkOutside(iLoop).Visible = True
                    MarkInside(iLoop).Visible = True
                Next iLoop

                Me.lblBeltlinePower.Visible = True
                Me.lblAcousticalLevel.Visible = True

            Case cHCPanel.PanelTypes.PT_Glass
                Outsidepanel(0).BackgroundImage = My.Resources.GlassFrame
                Insidepanel(0).BackgroundImage = My.Resources.GlassFrame

                'Disable marking method
                For iLoop = 1 To 8
                    MarkOutside(iLoop).Visible = False
                    MarkInside(iLoop).Visible = False
                Next iLoop

                Me.lblBeltlinePower.Visible = False
                Me.lblAcousticalLevel.Visible = False

            Case cHCPanel.PanelTypes.PT_Glass_NoRaceway
                Outsidepanel(0).BackgroundImage = My.Resources.GlassFrame
                Insidepanel(0).BackgroundImage = My.Resources.GlassFrame

                'Disable marking method
                For iLoop = 1 To 8
                    MarkOutside(iLoop).Visible = False
                    MarkInside(iLoop).Visible = False
                Next iLoop

                Me.lblBeltlinePower.Visible = False
                Me.lblAcousticalLevel.Visible = False

            ' The sliding door keeps whatever frame background it already had.
            Case cHCPanel.PanelTypes.PT_SlidingDoor


                'Disable marking method
                For iLoop = 1 To 8
                    MarkOutside(iLoop).Visible = False
                    MarkInside(iLoop).Visible = False
                Next iLoop

                Me.lblBeltlinePower.Visible = False
                Me.lblAcousticalLevel.Visible = False


        End Select

        ' This runs for every type, including types no case matches.
        SetPanelOptionLabel()

    End Sub

    '*********************************************************************************
    '*  SetPanelFrameHeights(ByVal index As Integer, _
    '*                       ByVal PnlHeight As cHCPanel.PanelHeights)
    '*
    '*  Edit - 01/04/2012
    '*
    '*  Change frame heights on the building design screen
    '*
    '*********************************************************************************
    Private Sub SetPanelFrameHeights(ByVal index As Integer, _
                                     ByVal PnlHeight As cHCPanel.PanelHeights)

        Dim Top_Pos As Integer          'Top Position of the Frame

        Dim Tlimit As Integer           'Top Limit of the Panel Design Panel

        Dim iLoop As Integer            'Loop Integer

        Try

            'Calculate the Frame Panel Setup
            'Base (Bottom) of the Panel Design Panel => actual value for the base
            Tlimit = pnlType.Height - (pnlType.Height - OutsidePanel_raceway.Top)

            'CP: Get the new top position for the frame
            Top_Pos = Tlimit - CInt(PnlHeight)


            ' Stacked frames sit on the frame below. Level 1 takes its top from frame 0 and level
            ' 2 from frame 1, so level 1 must be placed first. The enum value is used as the pixel
            ' height: a frame below with Top 200 and a height value of 24 puts the new top at 176.
            ' Level 0 keeps the value computed above, which reduces to OutsidePanel_raceway.Top.
            Select Case index
                Case 1
                    Top_Pos = Outsidepanel(0).Top - CInt(PnlHeight)

                Case 2
                    Top_Pos = Outsidepanel(1).Top - CInt(PnlHeight)
            End Select


            ' Both views get the same height and top so the inside and outside frames stay
            ' aligned.
            Insidepanel(index).Height = CInt(PnlHeight)
            Insidepanel(index).Top = Top_Pos

            Outsidepanel(index).Height = CInt(PnlHeight)
            Outsidepanel(index).Top = Top_Pos

            ' This uses pnlType.Top as it is at this point; pnlType is moved later in this method.
            pnlPartnumber(index).Top = Top_Pos + pnlType.Top

            'Set the Panel Visibility
            If PnlHeight = cHCPanel.PanelHeights.PH_0 Then

                ' A height of PH_0 is how an empty level is hidden. Its part-number text is left
                ' as it was.
                Insidepanel(index).Visible = False
                Outsidepanel(index).Visible = False
                pnlPartnumber(index).Visible = False

            Else

                ' Visible levels take the base frame's Left so the stack lines up in one column.
                Insidepanel(index).Left = Insidepanel(0).Left
                Insidepanel(index).Visible = True

                Outsidepanel(index).Left = Outsidepanel(0).Left
                Outsidepanel(index).Visible = True

                pnlPartnumber(index).Visible = True

                lblFramePN(index).Text = cPanel(index).PartNumber
            End If

            'Setup Height Info
            lblBaseHeight.Text = cPanel(0).pHeightSTR
            ' The stack label shows the total of all stack-ons, and the type box shows base plus
            ' stack. For example, "50" and "16" give "66".
            lblStackHeight.Text = cPanel(0).Find_TotalHeight_StackOnsSTR()

            cboTypes.Text = CStr(cmm.ConvertStrToInt(lblBaseHeight.Text) + cmm.ConvertStrToInt(lblStackHeight.Text))


            ' Bottom anchoring keeps each frame a fixed distance from pnlType's bottom while
            ' pnlType is resized below. Without it the frames would drift when pnlType grows
            ' upward.
            For iLoop = 0 To 2

                Outsidepanel(iLoop).Anchor = (AnchorStyles.Left Or AnchorStyles.Bottom)
                Insidepanel(iLoop).Anchor = (AnchorStyles.Left Or AnchorStyles.Bottom)

            Next iLoop

            'Calculate the Panel Type Properties
            'Bottom of the Panel Design Panel => This is the number of all panels
            Tlimit = pnlType.Height + pnlType.Top

            'Base Height
            If index = 0 Then

                'CP: Get the new Left (height) position for the Panel Type
                Top_Pos = Tlimit - CInt(PnlHeight) - (OutsidePanel_raceway.Height + pnlSideLabel.Height + pnlTopCap.Height + _
                            1)

                'CP: Set the new height value for the Panel Type
                pnlType.Height = CInt(PnlHeight) + (OutsidePanel_raceway.Height + pnlSideLabel.Height + pnlTopCap.Height + _
                            1)
            Else

                'CP: Get the new Left (height) position for the Panel Type
                Top_Pos = Tlimit - pnlType.Height - CInt(PnlHeight)

                'CP: Set the new height value for the Panel Type
                pnlType.Height = pnlType.Height + CInt(PnlHeight)

            End If

            'Set the new left setting for the Panel Type
            pnlType.Top = Top_Pos

            ' pnlType grows upward: Top drops by as much as Height rises, keeping its bottom at
            ' Tlimit. For a stacked level with Tlimit 600, Height 100 and a height value of 24,
            ' Top becomes 476 and Height becomes 124. A base frame instead resets Height to the
            ' frame plus raceway, side label, top cap and 1.
            panelTop = pnlDesign.Top + pnlGroup.Top + pnlType.Top

            SetupLevel()
            newType = True

        Catch ex As Exception
            ' Errors are only shown. The method returns, and callers go on with whatever was set
            ' before the failure.
            MsgBox(ex.Message, MsgBoxStyle.Information, "Set Panel Frame Heights  - Error")
        End Try

    End Sub

    '*********************************************************************************
    '*  ClearFrame()
    '*
    '*  Edit - 11/18/2011
    '*
    '*  Clear Frame
    '*
    '*  Notes: This not only clears the Frames, but all of the other Design items..
    '*         Ex: Tiles, Top Trim Information, All of the Stack Ons, In addition
    '*         to the cPanels, cTiles and cHCCP values. The GTables are still there
    '*         prepped for the next design.
    '*
    '*********************************************************************************
    Private Sub ClearFrame()

        'Clear Design items
        ClearAllTiles()
        ' Stack-ons are removed while the cPanel types and heights are still set, since
        ' StackOn_Remove reads them. ClearFrameOptions runs last.
        RemoveAllStackOns()
        ' This runs after the stack-ons are gone, so every Ex picture ends up unhighlighted.
        ClearExFrameImage()

        Me.cboTypes.Text = ""
        Me.txtPanelTypeDescription.Text = ""

        'Clear Panel and HCCP objects
        ClearFrameOptions()

    End Sub

    '*********************************************************************************
    '*  ClearFrameOptions(optional toptrim, optional frame)
    '*
    '*  Edit - 4/30/2015
    '*
    '*  Clear Frame Options
    '*
    '*********************************************************************************

    Private Sub ClearFrameOptions(Optional ByVal toptrim As Boolean = True, Optional ByVal frame As Boolean = True)


        ' Passing False for either flag keeps that part as it is. ClearFrame uses both defaults
        ' and clears both.
        If frame Then

            Dim iLoop As Integer

            For iLoop = 0 To 2

                ' Slots 0 to 2 are the base plus two stack-on levels. Each slot is marked
                ' incomplete again.
                With cPanel(iLoop)
                    'Clear all information

                    'sif data
                    .sifData = New PBComm.cSifDataStructure.SIFDataStructure
                    .FrameON_Counter = 0
                    .GTable_Counter = 0
                    .FrameON_Level = Nothing
                    .FrameOptions = ""
                    .FrameOptionDescriptions = ""
                    .Complete = False

                    'Show red ball (Not completed)
                    lblFrameOPT(iLoop).Image = My.Resources.Incomplete

                End With

            Next

        End If


        ' Top trim lives only on cPanel(0).
        If toptrim Then

            'Clear Top Trim Option and set the TopCap 
            With cPanel(0)

                'sif data


                .TopTrimON_Counter = 0
                .TopTrim_Gtable_Counter = 0
                .TopTrimON_Level = Nothing
                .TopTrimOption = New PBComm.cSifDataStructure.SIFDataStructure
                .TopTrimOptions = ""
                .TopTrimOptiondescriptions = ""
                .TopTrimOptionComplete = False

                'Show red ball (Not completed)
                picTopTrimOption.Image = My.Resources.Incomplete
            End With

        End If

    End Sub
    '*********************************************************************************
    '*  StackOn Remove(Index)
    '*
    '*  Edit - 6/20/2012
    '*
    '*  Remove StackOn
    '*
    '*  Notes: At this time, we are not tracking Stack On part numbers
    '*
    '*********************************************************************************
    Public Sub StackOn_Remove(ByVal Index As Integer)

        Dim StackOnIndex As Integer

        ' The level removed is always the top-most one, StackOnCount, whatever Index is. Index
        ' only chooses whose displayed height is taken off pnlType at the end.
        StackOnIndex = cPanel(0).StackOnCount

        ' With no stack-ons nothing changes, not even the labels or pnlType.
        If StackOnIndex = 0 Then
            Exit Sub
        End If

        'Remove tiles placed in this StackOn level
        Dim iLoop As Integer
        ' There are twenty tile slots, 0 to 19. Only placed tiles on the level being removed are
        ' cleared; tiles on lower levels stay.
        For iLoop = 0 To 19
            If cTile(iLoop).Placed Then
                If cTile(iLoop).StackOnLevel = StackOnIndex Then
                    ClearTile(iLoop)
                End If
            End If
        Next iLoop

        'Update Display
        If cPanel(StackOnIndex).Type = cHCPanel.PanelTypes.PT_GlassStack Then
            'If it was a Glass Stack ...

            'Check the size (height) of the Glass Stack
            Select Case cPanel(StackOnIndex).pHeight

                'IS this (PH_16, PH_24), since we are dealing with 3 different heights only remove that image
                Case cHCPanel.PanelHeights.PH_16
                    ' The counters are kept as label text: _0 counts plain stacks, _1 glass stacks
                    ' of PH_16 and _2 glass stacks of PH_24. A glass stack of any other height
                    ' changes no counter and no image.
                    lblStackNumber_1.Text = CStr(cmm.ConvertStrToInt(lblStackNumber_1.Text) - 1)
                    Ex_AddFrame_1.Image = imgStack(1)

                Case cHCPanel.PanelHeights.PH_24
                    lblStackNumber_2.Text = CStr(cmm.ConvertStrToInt(lblStackNumber_2.Text) - 1)
                    Ex_AddFrame_2.Image = imgStack(2)
            End Select

        Else

            'If it was a Stack ...
            lblStackNumber_0.Text = CStr(cmm.ConvertStrToInt(lblStackNumber_0.Text) - 1)
            ' The plain stack picture goes back to normal only when level 1 is removed, which is
            ' when no stack-on remains.
            If StackOnIndex = 1 Then
                Ex_AddFrame_0.Image = imgStack(0)
            End If

        End If

        'Remove Stack On info
        cPanel(StackOnIndex).pHeight = cHCPanel.PanelHeights.PH_0
        Outsidepanel(StackOnIndex).Visible = False
        Insidepanel(StackOnIndex).Visible = False
        pnlPartnumber(StackOnIndex).Visible = False
        cPanel(StackOnIndex).PartNumber = ""
        cPanel(StackOnIndex).Type = cHCPanel.PanelTypes.PT_None

        'Reduce the number of stack on by "1"
        cPanel(0).StackOnCount = StackOnIndex - 1

        'TopCap Calculation
        If cPanel(0).StackOnCount > 0 Then
            'If there are other stackons left, adjust the topcap...

            'Send the new stack height
            lblStackHeight.Text = cPanel(cPanel(0).StackOnCount).pHeightSTR

            'Adjust the Topcap only if the topcap display is set to "Y"
            If cPanel(0).TopCap <> "N" Then

                'cycle thru the design and adjust the the top cap
                If cPanel(cPanel(0).StackOnCount).Type = cHCPanel.PanelTypes.PT_GlassStack Then
                    'IF the last stack on is a glass stack, adjust the top cap that is being viewed
                    'Base Topcap setup
                    If cPanel(0).TopCap = "HS" Then
                        ' While the top cap is shown, its code follows the new top level: "HG"
                        ' over a glass stack, "HS" over anything else. A code of "N" is never
                        ' changed.
                        cPanel(0).TopCap = "HG"
                    End If
                Else
                    If cPanel(0).TopCap = "HG" Then
                        cPanel(0).TopCap = "HS"
                    End If
                End If
            End If
        Else
            'Set stack on height to 0..
            lblStackHeight.Text = "0"

            'If zero stack ons, adjust the topcap...
            If cPanel(0).TopCap <> "N" Then
                ' With no stack-ons left, only a full or open base turns "HG" back to "HS". Other
                ' base types keep their code.
                If cPanel(0).Type <> cHCPanel.PanelTypes.PT_None Then
                    If cPanel(0).Type = cHCPanel.PanelTypes.PT_Full Or cPanel(0).Type = cHCPanel.PanelTypes.PT_Open Then
                        If cPanel(0).TopCap = "HG" Then
                            cPanel(0).TopCap = "HS"
                        End If
                    End If

                End If

            End If
        End If

        ' Shows the count in brackets, e.g. "(2)".
        lblNumberOfStack.Text = "(" & cPanel(0).StackOnCount & ")"

        'Update Part numbers
        For iLoop = 0 To cPanel(0).StackOnCount
            ' Only levels 0 to the new StackOnCount are refreshed.
            SetListPanelPartnumber(iLoop, cPanel(iLoop).PartNumber)
        Next

        'Panel Design Screen

        'Set the total height of the HCPP Type design area
        pnlType.Height = pnlType.Height - Insidepanel(Index).Height

        'CP: Get the new Left (height) position for the Panel Type
        pnlType.Top = pnlType.Top + Insidepanel(Index).Height
        ' pnlType shrinks from the top: its height drops and its Top grows by the same amount, so
        ' its bottom stays where it was. panelTop is rebuilt from the nested offsets and must
        ' follow every change to pnlType.Top.
        panelTop = pnlDesign.Top + pnlGroup.Top + pnlType.Top

        ' SetTopcap runs last so it sees the updated TopCap code and stack count.
        SetTopcap()

    End Sub
    '*********************************************************************************
    '*  RemoveAllStackOns()
    '*
    '*  Update - 12/7/2011
    '*
    '*  Remove All StackOns
    '*
    '*********************************************************************************
    Private Sub RemoveAllStackOns()

        If cPanel(0).StackOnCount = 0 Then
        Else

            Dim i As Integer
            ' The end value is read once, so the loop runs as many times as there were stack-ons,
            ' even though each call lowers StackOnCount. Each call removes the current top level,
            ' not level i. The value i only picks whose height is taken off pnlType. Every index
            ' from 1 to the count is passed once, so the total taken off still matches: levels 16
            ' and 24 pixels high shrink pnlType by 40 in all.
            For i = 1 To cPanel(0).StackOnCount
                StackOn_Remove(i)
            Next

        End If


    End Sub

    '*********************************************************************************
    '*  AssignTileImage(index) 
    '*
    '*  Update - 01/17/2012
    '*
    '*  Assign Image to the the current tile
    '*
    '*  Change Notes:
    '*  1. Fold Table combination tiles to Regular Vinyl Fabric
    '*  2. Big and Regular Markerboards combined / show only 1 markerboard image 
    '*  3 Technology Slate - dark blue graphic - not able to paint - bitmap doesn't display/loading/decode out...(since it has 2 tile images(left and right) in the bitmap,
    '*    using left half of the bitmap for left, using 2nd half of the bitmap for the right.
    '*    Keep it as is.
    '*     
    '*********************************************************************************
    Public Sub AssignTileImage(ByVal Index As Integer)

        'Make sure the tile is placed...

        If cTile(Index).Placed Then
            'If the tile view mode is on...
            If boolViewImgOnTile Then

                ' Tile types not listed keep their previous picture.
                Select Case cTile(Index).Type
                    ' The Technology flag picks the image for the paired fabric types.
                    Case HCPAD.TileTypes.Fabric, HCPAD.TileTypes.Technology_Fab_Dbl, HCPAD.TileTypes.Fabric_Green, HCPAD.TileTypes.Technology_FabGreen_Dbl
                        'Laminate System (Fabric pair- Fabric pair( Fabric Green pair))
                        If cTile(Index).Technology Then
                            cTile(Index).Picture = My.Resources.Tech_Fab
                        Else
                            cTile(Index).Picture = My.Resources.Fabric
                        End If


                    Case HCPAD.TileTypes.Technology_Fab_L, HCPAD.TileTypes.Technology_FabGreen_L
                        'Laminate System (Fabric Left))
                        cTile(Index).Picture = My.Resources.Tech_Fab_L

                    Case HCPAD.TileTypes.Technology_Fab_R, HCPAD.TileTypes.Technology_FabGreen_R
                        'Laminate System (Fabric Right))
                        cTile(Index).Picture = My.Resources.Tech_Fab_R

                    ' Heights other than TH_8, TH_16 and TH_24 all use Ex_Markboard_3.
                    Case HCPAD.TileTypes.Markerboard
                        'Markerboard System
                        If cTile(Index).TileHeight = HCPAD.TileHeights.TH_8 Then
                            ' This takes whatever image that picture box shows at the moment of
                            ' the call.
                            cTile(Index).Picture = Ex_Markboard_0.Image
                        ElseIf cTile(Index).TileHeight = HCPAD.TileHeights.TH_16 Then '*3.4.0.2 changed smaller markerboard to regular markerboard
                            cTile(Index).Picture = Ex_Markboard_1.Image
                        ElseIf cTile(Index).TileHeight = HCPAD.TileHeights.TH_24 Then
                            cTile(Index).Picture = Ex_Markboard_2.Image
                        Else
                            cTile(Index).Picture = Ex_Markboard_3.Image
                        End If

                    Case HCPAD.TileTypes.Wood
                        'Wood System (2 x 4)
                        cTile(Index).Picture = My.Resources.Wood


                    Case HCPAD.TileTypes.Technology_Wood_Dbl
                        'Wood System (2 x 4)
                        If cTile(Index).TileHeight = HCPAD.TileHeights.TH_16 Then
                            cTile(Index).Picture = Wood_Tech1.Image
                        Else
                            cTile(Index).Picture = Wood_Tech4.Image
                        End If

                    Case HCPAD.TileTypes.Technology_Wood_L
                        'Wood System (Wood Left)
                        If cTile(Index).TileHeight = HCPAD.TileHeights.TH_16 Then
                            cTile(Index).Picture = Wood_Tech2.Image
                        Else
                            cTile(Index).Picture = Wood_Tech5.Image
                        End If

                    Case HCPAD.TileTypes.Technology_Wood_R
                        'Wood System (Wood Right)
                        If cTile(Index).TileHeight = HCPAD.TileHeights.TH_16 Then
                            cTile(Index).Picture = Wood_Tech3.Image
                        Else
                            cTile(Index).Picture = Wood_Tech6.Image
                        End If

                    Case HCPAD.TileTypes.Laminate
                        'Laminate System (Single)
                        cTile(Index).Picture = My.Resources.Laminate

                    Case HCPAD.TileTypes.Technology_Laminate_Dbl
                        'Laminate System (2 x 4)
                        If cTile(Index).TileHeight = HCPAD.TileHeights.TH_16 Then
                            cTile(Index).Picture = Ex_Laminate_Tech1.Image
                        Else
                            cTile(Index).Picture = Ex_Laminate_Tech4.Image
                        End If

                    Case HCPAD.TileTypes.Technology_Laminate_L
                        'Laminate System (Laminate Left))
                        If cTile(Index).TileHeight = HCPAD.TileHeights.TH_16 Then
                            cTile(Index).Picture = Ex_Laminate_Tech2.Image
                        Else
                            cTile(Index).Picture = Ex_Laminate_Tech5.Image
                        End If

                    Case HCPAD.TileTypes.Technology_Laminate_R
                        'Laminate System (Laminate Right))
                        If cTile(Index).TileHeight = HCPAD.TileHeights.TH_16 Then
                            cTile(Index).Picture = Ex_Laminate_Tech3.Image
                        Else
                            cTile(Index).Picture = Ex_Laminate_Tech6.Image
                        End If

                    Case HCPAD.TileTypes.Slat
                        'Slat System (Single)
                        If cTile(Index).TileHeight = HCPAD.TileHeights.TH_8 Then
                            cTile(Index).Picture = Ex_Slat_0.Image
                        Else
                            cTile(Index).Picture = Ex_Slat_1.Image
                        End If

                    Case HCPAD.TileTypes.Technology_Slat_Dbl
                        'Slat System (2 x 4)
                        cTile(Index).Picture = Ex_Slat_Tech1.Image

                    Case HCPAD.TileTypes.Technology_Slat_L
                        'Slat System (Slat Left))
                        cTile(Index).Picture = Ex_Slat_Tech2.Image

                    Case HCPAD.TileTypes.Technology_Slat_R
                        'Slat System (Slat Right))
                        cTile(Index).Picture = Ex_Slat_Tech3.Image

                    Case HCPAD.TileTypes.Steel
                        'Steel System (Single)
                        If cTile(Index).TileHeight = HCPAD.TileHeights.TH_8 Then
                            cTile(Index).Picture = Ex_Steel0.Image
                        ElseIf cTile(Index).TileHeight = HCPAD.TileHeights.TH_16 Then
                            cTile(Index).Picture = Ex_Steel1.Image
                        ElseIf cTile(Index).TileHeight = HCPAD.TileHeights.TH_24 Then
                            cTile(Index).Picture = Ex_Steel2.Image
                        Else 'TH_32 setting
                            cTile(Index).Picture = Ex_Steel3.Image
                        End If

                    Case HCPAD.TileTypes.MatchedWoodSet
                        cTile(Index).Picture = My.Resources.Wood

                    Case HCPAD.TileTypes.Open
                        cTile(Index).Picture = EX_Open1.Image

                    Case HCPAD.TileTypes.Glass
                        cTile(Index).Picture = Ex_Glass1.Image

                End Select

            Else
                ' With the view mode off, a placed tile's picture is removed. Unplaced tiles are
                ' never touched.
                cTile(Index).Picture = Nothing
            End If


        End If

    End Sub

    '*********************************************************************************
    '*  AssignAllTileImage()
    '*
    '*  Update - 01/17/2012
    '*
    '*  Assign Image to all of the placed tiles
    '*
    '*  Notes: This is called only if the "View Tile Img Checked is set"
    '*
    '*********************************************************************************
    Private Sub AssignAllTileImage()

        Dim i As Integer

        ' All twenty slots are passed; unplaced tiles are skipped inside AssignTileImage.
        For i = 0 To 19
            AssignTileImage(i)
        Next

    End Sub

    '*********************************************************************************
    '*  ClearAllTiles() 
    '*
    '*  Update - 12/7/2011
    '*
    '*  Clear All Tiles
    '*
    '*********************************************************************************
    Private Sub ClearAllTiles()
        Captured = False                    'Set Captured Flag to False
        ' The value 100 lies outside tile slots 0 to 19, so no tile counts as captured.
        Captured_Index = 100

        Dim iLoop As Int16
        For iLoop = 0 To 19
            ClearTile(iLoop)
        Next
    End Sub

End Class
