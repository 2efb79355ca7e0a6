' Builds the panel-builder design view: choosing a base frame, stacking add-on panels above it,
' sizing and placing each slot's inside and outside controls, and tracking whether each slot's
' options are complete. A base-frame click sets the type and height of cPanel(0) and calls
' ShowPanelOptions. If the shared Cancel flag comes back set, the old values are restored;
' otherwise the frame is rebuilt and its catalog options are loaded through CatalogView_Panel. A
' stack-on click goes through AddStackOn, which appends a slot to cPanel(0), positions it with
' SetPanelFrameHeights and then either fills placeholder options or reads the catalog. A timer
' keeps the window title, top-cap indicator and print-preview visibility in step with shared
' state.
Imports PBComm

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lays out slot index in pixels, treating the numeric value of PnlHeight as a pixel height.
    ''' Slot 0 sits on top of the base rail and each later slot sits on top of slot index-1, so
    ''' slots must be laid out in ascending order. The method also refreshes images, colours and the
    ''' height labels, and grows pnlType to cover the whole stack.
    ''' </summary>
    Private Sub SetPanelFrameHeights(ByVal index As Integer, ByVal PnlHeight As cHWPanel.PanelHeights, Optional ByVal Newpanel As Boolean = True)
        Dim AnchorStyles As AnchorStyles
        Dim Top As Integer
        Dim topPosition As Integer
        Top = OutsideBaseRail.Top
        topPosition = Top - PnlHeight
        pnlType.Visible = True
        ' Stacks on the previous slot's outside panel, so that slot must already be positioned.
        ' For example, a previous Top of 300 and a height value of 40 give a top of 260.
        If index >= 1 Then topPosition = Outsidepanel(index - 1).Top - PnlHeight
        ' A door also covers the base rail, so its inside panel is made taller by the rail's
        ' height.
        If cPanel(index).Type = cHWPanel.PanelTypes.PT_Door Then
            Insidepanel(index).Height = PnlHeight + OutsideBaseRail.Height
        Else
            Insidepanel(index).Height = PnlHeight
        End If
        Insidepanel(index).Top = topPosition
        ' The outside panel always mirrors the inside panel's size and vertical position.
        Outsidepanel(index).Height = Insidepanel(index).Height
        Outsidepanel(index).Top = Insidepanel(index).Top
        pnlPartnumber(index).Top = topPosition + pnlType.Top
        Select Case cPanel(index).Type
            ' For these types the part-number label becomes a child of the outside panel and is
            ' centred in it. The / divisions produce Doubles, which are rounded when converted to
            ' Point coordinates.
            Case cHWPanel.PanelTypes.PT_Monolithic, cHWPanel.PanelTypes.PT_GlassPanel, cHWPanel.PanelTypes.PT_Topper, cHWPanel.PanelTypes.PT_Door, cHWPanel.PanelTypes.PT_Canopy
                pnlPartnumber(index).Parent = Outsidepanel(index)
                pnlPartnumber(index).Location = New Point((Outsidepanel(index).Width / 2) - (pnlPartnumber(index).Width / 2), (Outsidepanel(index).Height / 2) - (pnlPartnumber(index).Height / 2))
            Case Else
                pnlPartnumber(index).Location = New Point((pnlType.Right) + 1, topPosition + pnlType.Top)
                pnlPartnumber(index).Parent = pnlDesign
        End Select
        ' A zero height hides the slot's three controls. In that branch cPanel(index).Visible is
        ' left unchanged.
        If PnlHeight = cHWPanel.PanelHeights.PH_0 Then
            Insidepanel(index).Visible = False
            Outsidepanel(index).Visible = False
            pnlPartnumber(index).Visible = False
        Else
            ' Every visible slot is aligned horizontally with slot 0.
            Insidepanel(index).Left = Insidepanel(0).Left
            Insidepanel(index).Visible = True
            Outsidepanel(index).Left = Outsidepanel(0).Left
            Outsidepanel(index).Visible = True
            pnlPartnumber(index).Visible = True
            lblFramePN(index).Text = cPanel(index).PartNumber
            cPanel(index).Visible = True
        End If
        ' Only the base slot chooses its image here. A door delegates to SetDoorPanel, and any
        ' other base type keeps its current image.
        If index = 0 Then
            Select Case cPanel(0).Type
                Case cHWPanel.PanelTypes.PT_GlassPanel
                    Insidepanel(0).BackgroundImage = My.Resources.GlazedFrame
                    Outsidepanel(0).BackgroundImage = Insidepanel(0).BackgroundImage
                Case cHWPanel.PanelTypes.PT_Monolithic
                    Insidepanel(0).BackgroundImage = My.Resources.monolithicFrame
                    Outsidepanel(0).BackgroundImage = Insidepanel(0).BackgroundImage
                Case cHWPanel.PanelTypes.PT_Door
                    SetDoorPanel()
            End Select
            SetOptionLable()
        Else
            Select Case cPanel(index).Type
                Case cHWPanel.PanelTypes.PT_Canopy
                    Outsidepanel(index).BorderStyle = BorderStyle.None
                    Insidepanel(index).BorderStyle = Outsidepanel(index).BorderStyle
                    ' The two canopy images are assigned to opposite panels depending on
                    ' CanopySide.
                    If cPanel(index).CanopySide = cHWPanel.CanopyLocation.Outside Then
                        Outsidepanel(index).BackgroundImage = My.Resources.Canopy_Inside
                        Insidepanel(index).BackgroundImage = My.Resources.Canopy_Outside
                    Else
                        Insidepanel(index).BackgroundImage = My.Resources.Canopy_Inside
                        Outsidepanel(index).BackgroundImage = My.Resources.Canopy_Outside
                    End If
                Case cHWPanel.PanelTypes.PT_Topper
                    If cPanel(index).Topper = cHWPanel.AttachTopperType.AT_Fabric Then
                        Outsidepanel(index).BackgroundImage = My.Resources.AttachedToppers_16F
                    Else
                        Outsidepanel(index).BackgroundImage = My.Resources.Topper_Trans
                    End If
                    Insidepanel(index).BackgroundImage = Outsidepanel(index).BackgroundImage
            End Select
        End If
        Outsidepanel(index).BackColor = cPanel(index).OutsidePanel_Color
        Insidepanel(index).BackColor = cPanel(index).InsidePanel_Color
        lblBaseHeight.Text = cPanel(0).pHeightSTR
        lblStackHeight.Text = cPanel(0).Find_TotalHeight_StackOnsSTR()
        ' The total is parsed back from the two label texts. For example, a base of 64 and
        ' stack-ons of 80 give 144, which is shown as 120 in red.
        lblTotalHeight.Text = CStr(ConvertStrToInt(lblStackHeight.Text) + ConvertStrToInt(lblBaseHeight.Text))
        If CInt(lblTotalHeight.Text) > 120 Then
            lblTotalHeight.Text = "120"
            lblTotalHeight.ForeColor = Color.Red
        Else
            lblTotalHeight.ForeColor = Color.Blue
        End If
        ' pHeightTotal is derived from the clamped label, so it never reflects more than 120.
        cPanel(0).pHeightTotal = ConvertPanelHeight_STR_PH(lblTotalHeight.Text)
        pnlTopCap.Visible = True
        ' The combo box gets the unclamped sum, e.g. 144 in the example above, even when the label
        ' shows 120.
        cboTypes.Text = CStr(ConvertStrToInt(lblBaseHeight.Text) + ConvertStrToInt(lblStackHeight.Text))
        AnchorStyles = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Bottom
        ' Anchors all eight slots on every call, so the Outsidepanel and Insidepanel arrays need
        ' at least indexes 0 to 7.
        For i As Integer = 0 To 7
            Outsidepanel(i).Anchor = AnchorStyles
            Insidepanel(i).Anchor = AnchorStyles
        Next
        ' Keeps pnlType's bottom edge fixed. Slot 0 resets its height to the base height plus
        ' rail, side label, top cap and one pixel. A stack-on adds its height and moves the top
        ' up: Top 100, Height 200 and a value of 16 give Top 84 and Height 216.
        Top = pnlType.Height + pnlType.Top
        If index = 0 Then
            topPosition = Top - PnlHeight - (OutsideBaseRail.Height + pnlSideLabel.Height + pnlTopCap.Height + 1)
            pnlType.Height = PnlHeight + (OutsideBaseRail.Height + pnlSideLabel.Height + pnlTopCap.Height + 1)
        Else
            topPosition = Top - pnlType.Height - PnlHeight
            pnlType.Height += PnlHeight
        End If
        pnlType.Top = topPosition
        ' Absolute offset of pnlType, summed through its two containing panels.
        panelTop = pnlDesign.Top + pnlGroup.Top + pnlType.Top
        Call SetupLevel()
        ' Only a newly added stack-on with a 24 height triggers SelectFTC. AddStackOn passes
        ' Newpanel through, so a rebuild that passes False skips it.
        If Newpanel Then
            If index > 0 Then
                If cPanel(index).Type = cHWPanel.PanelTypes.PT_StackOn Then
                    If PnlHeight = cHWPanel.PanelHeights.PH_24 Then
                        SelectFTC()
                    End If
                End If
            End If
        End If
        newType = True
    End Sub
    ''' <summary>
    ''' Replaces the picker thumbnail matching a monolithic base height with its alternate image.
    ''' Other types and heights change nothing.
    ''' </summary>
    Private Sub SetExFrameImage(ByVal index As Integer)
        Select Case cPanel(index).Type
            Case cHWPanel.PanelTypes.PT_Monolithic
                Select Case cPanel(index).pHeight
                    Case cHWPanel.PanelHeights.PH_32
                        picMonolithicBase32.Image = My.Resources.HW_Frame32a
                    Case cHWPanel.PanelHeights.PH_42
                        picMonolithicBase42.Image = My.Resources.HW_Frame42a
                    Case cHWPanel.PanelHeights.PH_48
                        picMonolithicBase48.Image = My.Resources.HW_Frame48a
                    Case cHWPanel.PanelHeights.PH_53
                        picMonolithicBase53.Image = My.Resources.HW_Frame53a
                    Case cHWPanel.PanelHeights.PH_64
                        picMonolithicBase64.Image = My.Resources.HW_Frame64a
                    Case cHWPanel.PanelHeights.PH_80
                        picMonolithicBase80.Image = My.Resources.HW_Frame80a
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Resets one option table of cPanel(Index) to a single placeholder row at position (1,1).
    ''' ReDim without Preserve discards any options already loaded. isFrame False resets the NRC
    ''' table and its picture; True resets the frame table and that slot's label icon.
    ''' </summary>
    Private Sub IncompleteOptions(ByVal isFrame As Boolean, ByVal Index As Integer)
        With cPanel(Index)
            If isFrame = False Then
                ' The counters of 1 make ShowPanelColorOption read exactly row (1,1).
                .NRCON_Counter = 1
                .NRCGtable_Counter = 1
                .NRCOption.PD = "Base R/Way Cover, 36""w"
                ReDim .NRCON_Level(1) : ReDim .NRCOption.ONs(1, 1) : ReDim .NRCOption.ODs(1, 1) : ReDim .NRCOption.OGs(1, 1) : ReDim .NRCOption.OLs(1, 1)
                .NRCON_Level(1) = 1
                .NRCOption.ONs(1, 1) = "??"
                .NRCOption.ODs(1, 1) = "INCOMPLETE OPTIONS"
                .NRCOption.OGs(1, 1) = "" : .NRCOption.OLs(1, 1) = ""
                .NRCOptionComplete = False
                picNRCOption.Image = My.Resources.Incomplete
            Else
                .FrameON_Counter = 1 : .GTable_Counter = 1
                ReDim .FrameON_Level(1) : ReDim .sifData.ONs(1, 1) : ReDim .sifData.ODs(1, 1) : ReDim .sifData.OGs(1, 1) : ReDim .sifData.OLs(1, 1)
                .FrameON_Level(1) = 1
                ' Stack-on slots other than canopies and toppers are marked complete with no
                ' options. Canopies, toppers and the base slot get the "??" incomplete marker
                ' instead.
                If Index > 0 Then
                    If .Type = cHWPanel.PanelTypes.PT_Canopy Or .Type = cHWPanel.PanelTypes.PT_Topper Then
                        .sifData.PD = ConvertPanelType_PT_STR(.Type)
                        .sifData.ONs(1, 1) = "??"
                        .sifData.ODs(1, 1) = "INCOMPLETE OPTIONS"
                        .Complete = False
                        lblFrameOPT(Index).Image = My.Resources.Incomplete
                    Else
                        .sifData.PD = ConvertPanelType_PT_STR(.Type)
                        .sifData.ONs(1, 1) = ""
                        .sifData.ODs(1, 1) = "No Options Available"
                        .Complete = True
                        lblFrameOPT(Index).Image = My.Resources.Complete
                    End If
                Else
                    .sifData.PD = ConvertPanelType_PT_STR(.Type)
                    .sifData.ONs(1, 1) = "??"
                    .sifData.ODs(1, 1) = "INCOMPLETE OPTIONS"
                    .Complete = False
                    lblFrameOPT(Index).Image = My.Resources.Incomplete
                End If
                .sifData.OGs(1, 1) = "" : .sifData.OLs(1, 1) = ""
            End If
        End With

    End Sub
    ''' <summary>
    ''' Builds the option tooltip text: the PD line, a header row, a separator, then one line per
    ''' option. It walks groups 1 to the group counter and, inside each group, rows 1 to that
    ''' group's level. If the group counter is positive but the option counter is 0, the whole text
    ''' becomes empty. If the group counter is 0, only the header remains.
    ''' </summary>
    Private Function ShowPanelColorOption(ByVal index As Integer, ByVal sender As Object, Optional ByVal Title As String = "", Optional ByVal isNRC As Boolean = False) As String
        Dim s, s1, t As String
        Dim x, y As Integer

        s = OptionsOnToolTip(1, "Option", "Description")
        s += "-----------------------------------------------------"
        With cPanel(index)
            If isNRC Then
                s1 = .NRCOption.PD & vbCr & vbCr
                s1 += s & vbCr
                If .NRCGtable_Counter > 0 Then
                    If .NRCON_Counter > 0 Then
                        For x = 1 To .NRCGtable_Counter
                            For y = 1 To .NRCON_Level(x)
                                s1 += OptionsOnToolTip(.NRCON_Counter, .NRCOption.ONs(x, y), .NRCOption.ODs(x, y)) 'show options
                            Next
                        Next
                    Else
                        s1 = ""
                    End If
                End If
            Else
                s1 = .sifData.PD & vbCr & vbCr
                s1 += s & vbCr
                If .GTable_Counter > 0 Then
                    If .FrameON_Counter > 0 Then
                        For x = 1 To .GTable_Counter
                            For y = 1 To .FrameON_Level(x)
                                s1 += OptionsOnToolTip(.FrameON_Counter, .sifData.ONs(x, y), .sifData.ODs(x, y)) 'show options
                            Next
                        Next
                    Else
                        s1 = ""
                    End If
                End If
            End If
        End With
        ' SetToolTips also writes the text to the status bar, and the next line immediately
        ' replaces it with the right-click hint.
        SetToolTips(sender, s1, Title, ToolTipIcon.Info)
        Status_Text_Icon("Right click for Options", Nothing)
        t = s1
        Return t
    End Function
    ''' <summary>
    ''' ToolTip is one shared component, so the title and icon set here apply to every control it
    ''' serves until the next call.
    ''' </summary>
    Private Sub SetToolTips(ByVal sender As Object, ByVal text As String, Optional ByVal title As String = "", Optional ByVal ico As ToolTipIcon = ToolTipIcon.None)
        With ToolTip
            .ToolTipTitle = title 'title
            .ToolTipIcon = ico
            .SetToolTip(sender, text)
            Status_Text_Icon(text, Nothing)
        End With
    End Sub
    ''' <summary>
    ''' Loads a slot's options from the catalog when CatalogView is on, or else resets them to
    ''' placeholders. The NRC path always works on cPanel(0), whatever index is passed. The w
    ''' argument is forwarded to the catalog reader, e.g. "24" from the glazed-panel handler.
    ''' </summary>
    Private Sub CatalogView_Panel(ByVal index As Integer, Optional ByVal CatalogView As Boolean = True, Optional ByVal edition As Boolean = False, Optional ByVal w As String = "36", Optional ByVal NRCOption As Boolean = False)
        If CatalogView Then
            If NRCOption Then
                ' Without an NRC part number, no catalog read happens and the NRC picture is
                ' cleared.
                If cPanel(0).NRCPartnumber <> "" Then
                    mReadCatalog.GetCatalogReader(index, cPanel(0).NRCPartnumber, w, True, True, edition)
                    ' An NRC read that produced no options counts as incomplete.
                    If cPanel(0).NRCON_Counter > 0 Then
                        If cPanel(0).NRCOptionComplete Then
                            picNRCOption.Image = My.Resources.Complete
                        Else
                            picNRCOption.Image = My.Resources.Incomplete
                        End If
                    Else
                        cPanel(0).NRCOptionComplete = False
                        picNRCOption.Image = My.Resources.Incomplete
                    End If
                Else
                    picNRCOption.Image = Nothing
                End If
                ' Cancel is a shared flag; it is cleared here and the NRC table falls back to the
                ' placeholder.
                If Cancel Then
                    Cancel = False
                    IncompleteOptions(False, 0)
                End If
            Else
                mReadCatalog.GetCatalogReader(index, cPanel(index).PartNumber, w, True, False, edition)
                ' For a plain stack-on above the base, the catalog result is overwritten with the
                ' "No Options Available" row. That leaves FrameON_Counter at 1 and Complete True,
                ' so the check below shows the Complete icon.
                If index > 0 Then
                    If cPanel(index).Type = cHWPanel.PanelTypes.PT_StackOn Then
                        IncompleteOptions(True, index)
                    End If
                End If
                If cPanel(index).FrameON_Counter > 0 Then
                    If cPanel(index).Complete Then
                        lblFrameOPT(index).Image = My.Resources.Complete
                    Else
                        lblFrameOPT(index).Image = My.Resources.Incomplete
                    End If
                Else
                    ' No frame options loaded means the slot is forced to incomplete.
                    cPanel(index).Complete = False
                    lblFrameOPT(index).Image = My.Resources.Incomplete
                End If
                If Cancel Then
                    Cancel = False
                    IncompleteOptions(True, index)
                End If
            End If
        Else
            ' With catalog view off, an edit resets only the requested table. A new selection
            ' resets both the NRC table and the frame table.
            If edition Then
                If NRCOption Then
                    IncompleteOptions(False, 0)
                Else
                    IncompleteOptions(True, index)
                End If
            Else
                IncompleteOptions(False, 0)
                IncompleteOptions(True, index)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Saves the base type and height first so they can be restored if ShowPanelOptions leaves
    ''' Cancel set. Cancel is cleared before the rollback so later handlers start clean.
    ''' </summary>
    Private Sub picSuperBase32_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picSuperBase32.MouseDown
        Dim previousType As cHWPanel.PanelTypes
        Dim previousHeight As cHWPanel.PanelHeights
        previousType = cPanel(0).Type
        previousHeight = cPanel(0).pHeight
        cPanel(0).Type = cHWPanel.PanelTypes.PT_Super
        cPanel(0).pHeight = cHWPanel.PanelHeights.PH_32
        Call ShowPanelOptions(True)
        If Cancel Then
            Cancel = False
            cPanel(0).Type = previousType
            cPanel(0).pHeight = previousHeight
        Else
            ' On acceptance the frame is rebuilt, and its frame options are loaded before the NRC
            ' options. The NRC options are loaded only when an NRC part number is present.
            Call ClearFrame()
            Call SetBaseFrameInfo()
            Call CatalogView_Panel(0, boolCatalogView)
            If cPanel(0).NRCPartnumber <> "" Then
                Call CatalogView_Panel(0, boolCatalogView, , , True)
            End If
        End If

    End Sub
    ''' <summary>
    ''' The picture's Tag holds the height. A Tag other than 64 or 80 still switches the type to
    ''' glass panel but leaves the previous height. The catalog is read with width "24" instead of
    ''' the default "36".
    ''' </summary>
    Private Sub picGlazedPanel64_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picGlazedPanel64.MouseDown, picGlazedPanel80.MouseDown
        Dim num As Integer = ConvertStrToInt(CStr(CType(sender, PictureBox).Tag))
        Dim previousType As cHWPanel.PanelTypes
        Dim previousHeight As cHWPanel.PanelHeights
        previousType = cPanel(0).Type
        previousHeight = cPanel(0).pHeight
        cPanel(0).Type = cHWPanel.PanelTypes.PT_GlassPanel
        Select Case num
            Case 64
                cPanel(0).pHeight = cHWPanel.PanelHeights.PH_64
            Case 80
                cPanel(0).pHeight = cHWPanel.PanelHeights.PH_80
        End Select
        Call ShowPanelOptions(True)
        If Cancel Then
            Cancel = False
            cPanel(0).Type = previousType
            cPanel(0).pHeight = previousHeight
        Else
            Call ClearFrame()
            Call SetBaseFrameInfo()
            Call CatalogView_Panel(0, boolCatalogView, , "24")
            If cPanel(0).NRCPartnumber <> "" Then
                Call CatalogView_Panel(0, boolCatalogView, , "24", True)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Door bases are always 80 high, and no NRC options are loaded for them.
    ''' </summary>
    Private Sub picDoorPanel_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picDoorPanel.MouseDown
        Dim previousType As cHWPanel.PanelTypes
        Dim previousHeight As cHWPanel.PanelHeights
        previousType = cPanel(0).Type
        previousHeight = cPanel(0).pHeight
        cPanel(0).Type = cHWPanel.PanelTypes.PT_Door
        cPanel(0).pHeight = cHWPanel.PanelHeights.PH_80
        Call ShowPanelOptions(True)
        If Cancel Then
            Cancel = False
            cPanel(0).Type = previousType
            cPanel(0).pHeight = previousHeight
        Else
            Call ClearFrame()
            Call SetBaseFrameInfo()
            Call CatalogView_Panel(0, boolCatalogView)
        End If
    End Sub
    ''' <summary>
    ''' The Tag holds the height (32, 42, 48, 53, 64 or 80); any other value keeps the previous
    ''' height. Unlike the other base handlers, this one copies the status-bar colour into the panel
    ''' colours before rebuilding.
    ''' </summary>
    Private Sub picMonolithicBase_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picMonolithicBase32.MouseDown, picMonolithicBase42.MouseDown, picMonolithicBase48.MouseDown, picMonolithicBase53.MouseDown, picMonolithicBase64.MouseDown, picMonolithicBase80.MouseDown
        Dim num As Integer = ConvertStrToInt(CStr(CType(sender, PictureBox).Tag))
        Dim previousType As cHWPanel.PanelTypes
        Dim previousHeight As cHWPanel.PanelHeights
        previousType = cPanel(0).Type
        previousHeight = cPanel(0).pHeight
        cPanel(0).Type = cHWPanel.PanelTypes.PT_Monolithic
        Select Case num
            Case 32
                cPanel(0).pHeight = cHWPanel.PanelHeights.PH_32
            Case 42
                cPanel(0).pHeight = cHWPanel.PanelHeights.PH_42
            Case 48
                cPanel(0).pHeight = cHWPanel.PanelHeights.PH_48
            Case 53
                cPanel(0).pHeight = cHWPanel.PanelHeights.PH_53
            Case 64
                cPanel(0).pHeight = cHWPanel.PanelHeights.PH_64
            Case 80
                cPanel(0).pHeight = cHWPanel.PanelHeights.PH_80
        End Select
        Call ShowPanelOptions(True)
        If Cancel Then
            Cancel = False
            cPanel(0).Type = previousType
            cPanel(0).pHeight = previousHeight
        Else
            cPanel(0).PanelColor = picStatusBarColor.BackColor
            cPanel(0).OutsidePanel_Color = cPanel(0).PanelColor
            cPanel(0).InsidePanel_Color = cPanel(0).PanelColor
            Call ClearFrame()
            Call SetBaseFrameInfo()
            Call CatalogView_Panel(0, boolCatalogView)
            If cPanel(0).NRCPartnumber <> "" Then
                Call CatalogView_Panel(0, boolCatalogView, , , True)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Restores the cursor and clears the hint set by the matching MouseMove handler.
    ''' </summary>
    Private Sub picMonolithicBase32_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picGlazedPanel80.MouseLeave, picGlazedPanel64.MouseLeave, picMonolithicBase32.MouseLeave, picMonolithicBase42.MouseLeave, picMonolithicBase48.MouseLeave, picMonolithicBase53.MouseLeave, picMonolithicBase64.MouseLeave, picMonolithicBase80.MouseLeave, picSuperBase32.MouseLeave
        DirectCast(sender, Control).Cursor = Cursors.Default
        Status_Text_Icon("", Nothing)
    End Sub
    Private Sub picMonolithicBase_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picGlazedPanel80.MouseMove, picGlazedPanel64.MouseMove, picMonolithicBase32.MouseMove, picMonolithicBase42.MouseMove, picMonolithicBase48.MouseMove, picMonolithicBase53.MouseMove, picMonolithicBase64.MouseMove, picMonolithicBase80.MouseMove, picSuperBase32.MouseMove
        DirectCast(sender, Control).Cursor = Cursors.Hand
        Status_Text_Icon("Click to select a base frame.", Nothing)
    End Sub
    ''' <summary>
    ''' Stops itself once PanelBuilderClosed is set; otherwise it refreshes the title and indicators
    ''' on each tick.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        If PanelBuilderClosed Then
            Timer.Enabled = False
        Else
            Timer.Enabled = True
            If PMRegistered = False Then
                Text = "ProjectPanel for PREMISE - Panel Builder   [ " & strTheProjectName & " ] - DEMO MODE"
            Else
                Text = "ProjectPanel for PREMISE - Panel Builder [" & strTheProjectName & " - " & strPanelTypeName & ".pty" & "]"
            End If
            ' While a 24 stack-on has been added, the base top cap is forced to NoneTopCap on
            ' every tick, overriding any other choice.
            If boolFTCAdded Then
                cPanel(0).TopCap = NoneTopCap
            End If
            lblTopcapIndicator.Text = TopCapText(cPanel(0).TopCap)
            ' During print preview the form becomes visible again once the INI flag PrintClosed
            ' reads "True". That flag is reset to "False" when the form is shown.
            If printPreview Then
                If cmm.INI_Read("Print", "PrintClosed", strPathINI, "") = "True" Then
                    Visible = True
                End If
            End If
        End If
    End Sub
    Private Sub frmBuilder_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Lets pending window messages run, such as painting of the newly shown form, before
        ' PicturePanelType runs.
        Application.DoEvents()
        Call PicturePanelType()
        ' These INI flags are what Timer_Tick reads to decide when to make the form visible again
        ' after printing.
        cmm.INI_Write("Print", "MeVisible", "True", strPathINI)
        cmm.INI_Write("Print", "PrintClosed", "False", strPathINI)
    End Sub
    Private Sub lblPowerIndicator_Inside_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPowerIndicator_Inside.MouseLeave, lblPowerIndicator_Outside.MouseLeave
        Status_Text_Icon("", Nothing)
    End Sub
    Private Sub lblPowerIndicator_Inside_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPowerIndicator_Inside.MouseMove, lblPowerIndicator_Outside.MouseMove
        Status_Text_Icon(BaseRacewayPowerTips(), Nothing)
    End Sub
    ''' <summary>
    ''' Index selects the kind of stack-on: 0, 1 and 2 are stack-ons with heights 10, 16 and 24; 3
    ''' and 4 are fabric and translucent toppers; 5 and 6 are inside and outside canopies.
    ''' StackOn_Add grows StackOnCount, so cPanel(StackOnCount) is the new slot. For example, with
    ''' two stack-ons present, adding one configures cPanel(3), which is then laid out on top of
    ''' cPanel(2).
    ''' </summary>
    Private Sub AddStackOn(ByVal Index As Integer, Optional ByVal newPanel As Boolean = False)
        Select Case Index
            Case 0
                ' Only the 10 and 16 stack-ons get the cross-bar kit part-number flag.
                bool10InchAdded = True
                cPanel(0).StackOn_Add(cHWPanel.PanelHeights.PH_10, cHWPanel.PanelTypes.PT_StackOn)
                cPanel(cPanel(0).StackOnCount).CrosBarKit_PN = True
            Case 1
                bool16InchAdded = True
                cPanel(0).StackOn_Add(cHWPanel.PanelHeights.PH_16, cHWPanel.PanelTypes.PT_StackOn)
                cPanel(cPanel(0).StackOnCount).CrosBarKit_PN = True
            Case 2
                boolFTCAdded = True
                cPanel(0).StackOn_Add(cHWPanel.PanelHeights.PH_24, cHWPanel.PanelTypes.PT_StackOn)
                cPanel(cPanel(0).StackOnCount).CrosBarKit_PN = False
            Case 3
                cPanel(0).StackOn_Add(cHWPanel.PanelHeights.PH_16, cHWPanel.PanelTypes.PT_Topper)
                cPanel(cPanel(0).StackOnCount).CrosBarKit_PN = False
                cPanel(cPanel(0).StackOnCount).Topper = cHWPanel.AttachTopperType.AT_Fabric
                cPanel(cPanel(0).StackOnCount).AttachTopper = True
                boolTopperAdded = True
            Case 4
                cPanel(0).StackOn_Add(cHWPanel.PanelHeights.PH_16, cHWPanel.PanelTypes.PT_Topper)
                cPanel(cPanel(0).StackOnCount).CrosBarKit_PN = False
                cPanel(cPanel(0).StackOnCount).Topper = cHWPanel.AttachTopperType.AT_Translucent
                cPanel(cPanel(0).StackOnCount).AttachTopper = True
                boolTopperAdded = True
            Case 5
                cPanel(0).StackOn_Add(cHWPanel.PanelHeights.PH_16, cHWPanel.PanelTypes.PT_Canopy)
                cPanel(cPanel(0).StackOnCount).CrosBarKit_PN = False
                cPanel(cPanel(0).StackOnCount).AttachCanopy = True
                cPanel(cPanel(0).StackOnCount).CanopySide = cHWPanel.CanopyLocation.Inside
                boolCanopyAdded = True
            Case 6
                cPanel(0).StackOn_Add(cHWPanel.PanelHeights.PH_16, cHWPanel.PanelTypes.PT_Canopy)
                cPanel(cPanel(0).StackOnCount).CrosBarKit_PN = False
                cPanel(cPanel(0).StackOnCount).AttachCanopy = True
                cPanel(cPanel(0).StackOnCount).CanopySide = cHWPanel.CanopyLocation.Outside
                boolCanopyAdded = True
        End Select
        ' The part number is set before layout, because SetPanelFrameHeights copies it into the
        ' slot's label.
        cPanel(cPanel(0).StackOnCount).PartNumber = FindPartNumber_StackOn(cPanel(0).StackOnCount)
        Call SetPanelFrameHeights(cPanel(0).StackOnCount, cPanel(cPanel(0).StackOnCount).pHeight, newPanel)
        ' Counts how many stack-ons of this kind have been added, parsing the indicator label's
        ' current text.
        lblStackOn_Indicator(Index).Text = CStr(ConvertStrToInt(lblStackOn_Indicator(Index).Text) + 1)
        lblNumberOfStack.Text = "(" & cPanel(0).StackOnCount.ToString & ")"
        ' A new plain stack-on gets the "No Options Available" row directly; toppers and canopies
        ' go through the catalog path.
        If newPanel Then
            If cPanel(cPanel(0).StackOnCount).Type = cHWPanel.PanelTypes.PT_StackOn Then
                IncompleteOptions(True, cPanel(0).StackOnCount)
            Else
                Call CatalogView_Panel(cPanel(0).StackOnCount, boolCatalogView)
            End If
        End If
        Call SetCrossBraces(cPanel(0).StackOnCount)
        PanelChanged = True
    End Sub
    ''' <summary>
    ''' Clicks are ignored unless Ok_Stackon is set. The picture's Tag holds the kind index that
    ''' AddStackOn expects.
    ''' </summary>
    Private Sub Expl_Stackon_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Expl_Stackon0.MouseDown, Expl_Stackon1.MouseDown, Expl_Stackon2.MouseDown, Expl_Stackon3.MouseDown, Expl_Stackon4.MouseDown, Expl_Stackon5.MouseDown, Expl_Stackon6.MouseDown
        If Ok_Stackon Then
            Dim num As Integer = ConvertStrToInt(CStr(CType(sender, PictureBox).Tag))
            Call AddStackOn(num, True)
        End If
    End Sub
    Private Sub Expl_Stackon0_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Expl_Stackon3.MouseLeave, Expl_Stackon4.MouseLeave, Expl_Stackon5.MouseLeave, Expl_Stackon6.MouseLeave, Expl_Stackon0.MouseLeave, Expl_Stackon1.MouseLeave, Expl_Stackon2.MouseLeave
        Status_Text_Icon("", Nothing)
    End Sub

End Class
