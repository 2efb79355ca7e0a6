' Routes the builder form's menu commands into shared actions and carries out the heavier ones:
' opening a saved panel file, removing stack-on panels, clearing tiles and copying outside tiles
' onto the inside face. Most menu items either call Menu_Click with a command string or flip a
' form-level Boolean and then call a matching view routine. Stack-on removal clears the level
' numbered by cPanel(0).StackOnCount and lowers that count, so the remove-all and clear paths can
' call StackOn_Remove repeatedly. Tile state lives in the cTile array, indexed 0 to Idx_Tile14,
' and ClearPad is the step used to take a tile off the panel.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.IO
Imports DragButton
Imports PBComm.cComm
Imports PBPrint.cPrint

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ' Module level variable to hold dynamically created controls
    'tips view 

    Private Sub Menu_Click(ByVal mnuName As String)
        ' Dispatches on a command string rather than on a sender, so several menu items and
        ' buttons can share one action; a string that matches no case does nothing.
        Select Case mnuName

            Case "Open" 'Open the file selected
                ' The dialog opens in the project folder and defaults to .pty files. The chosen
                ' stream is only checked for Nothing and closed, while Load_PTY receives the file
                ' path.
                Dim dlg As New OpenFileDialog
                'Open an existing file
                Dim newFile As System.IO.Stream
                Dim Index As Integer
                Dim cPHW As cPBHW

                With dlg
                    .DefaultExt = "pty"
                    .Title = "Select ProjectPanel Save File To Open"
                    .FileName = ""
                    .Filter = "pty files (*.pty)|*.pty|All files (*.*)|*.*"
                    .InitialDirectory = strTheProjectPath

                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                        newFile = .OpenFile()

                        If newFile IsNot Nothing Then
                            ' When loading succeeds, the panel type name is taken from the file
                            ' name and PicturePanelType runs; on failure only SelectedListIndex is
                            ' reset to 0.
                            If Load_PTY(.FileName) Then
                                ' InStrRev gives the 1-based position of the last path separator. As a
                                ' 0-based start, that same number points at the first character
                                ' after it. Subtracting 4 drops the ".pty" extension, so
                                ' "C:\p\ab.pty" (length 11, slash at 5) yields 11-5-4=2
                                ' characters, "ab".
                                Index = InStrRev(.FileName, IO.Path.DirectorySeparatorChar)
                                ' The Index > 0 guard leaves strPanelTypeName unchanged when the
                                ' path contains no directory separator.
                                If Index > 0 Then strPanelTypeName = New String(.FileName.ToCharArray(Index, .FileName.Length - Index - 4))
                                PicturePanelType()
                            Else
                                SelectedListIndex = 0
                            End If

                            ' The stream is closed whether or not Load_PTY succeeded, but only on
                            ' the path where the user confirmed the dialog and a stream was
                            ' returned.
                            newFile.Close()
                        End If

                    End If
                End With

            Case "PN"
                ' The flag is flipped before ViewPN is called, so each click alternates between
                ' the two states; Graph, OnTop and StatusBar follow the same pattern.
                bool_PartNumberVisible = Not (bool_PartNumberVisible)
                ViewPN()


            Case "Graph"

                bool_PadImageVisible = Not (bool_PadImageVisible)
                ViewImg()

            Case "NEW"
                ' ClearFrame runs before SetPanelUp, so setup starts from an emptied frame.
                ClearFrame()
                SetPanelUp()

            Case "OnTop"
                boolAlwaysOnTop = Not (boolAlwaysOnTop)
                AllWaysOnTop()

            Case "StatusBar"
                boolViewStatusBar = Not (boolViewStatusBar)
                ViewStatusbar()

            Case "Help"

                Dim copyright As String = My.Application.Info.Copyright
                Dim cPHW As cPBHW = New cPBHW
                cmm.ShowSplash(True, cPHW.PanelBuilderBitmap, "Version: " & strVersion, copyright)

        End Select
    End Sub

#Region " Menu Handlers  "

    Private Sub mnuPath_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPath.Click
        cmm.ShowProjectPath(strTheProjectPath)
        ' After the path is shown, the form leaves always-on-top mode without changing
        ' boolAlwaysOnTop.
        Me.TopMost = False
    End Sub

    Private Sub mnuOnTop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuOnTop.Click
        Menu_Click("OnTop")
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        Menu_Click("Help")
    End Sub

    Private Sub mnuStatusbar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStatusbar.Click
        Menu_Click("StatusBar")
    End Sub

    Private Sub mnuShowTip_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuShowTip.Click, btToolTip.Click
        ' The menu item and the toolbar tip button share this handler, so both flip the same
        ' boolViewTips flag.
        boolViewTips = Not (boolViewTips)
        ShowTips()
    End Sub

#End Region

#Region "SIF options menu handlers.  "

    Private Sub mnuSIFTag5SideLevel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSIFTag5SideLevel.Click
        ' Both SIF tag 5 items go through sifOption_Color: False for the side-level choice and
        ' True for the color choice.
        sifOption_Color(False)
    End Sub

    Private Sub mnuSIFTag5Color_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSIFTag5Color.Click
        sifOption_Color(True)
    End Sub

    'sifTag3 keeps track of what the name of the SIF group. 

    Private Sub mnuSIFTag3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSIFTAG3.Click
        Dim input As String
        ' The form leaves always-on-top mode while the input box is open, so the box cannot be
        ' hidden behind it, and then returns to the value in boolAlwaysOnTop.
        Me.TopMost = False
        input = InputBox(vbLf & "Enter the new SIF Tag 3 value below:", "SIF Tag 3 Value", Me.strsifTag3)
        ' An empty reply, which InputBox also returns on Cancel, keeps the old tag. Otherwise the
        ' value is stored and frame property 0 is updated.
        If input <> "" Then
            Me.strsifTag3 = input
            UpdateFrameProperty(0)
        End If
        Me.TopMost = boolAlwaysOnTop
    End Sub

#End Region

#Region " StackOn Remove Code"


    Private Sub RemoveAllStackOns()
        ' cPanel(0) holds the stack-on count, and stack-on levels are the cPanel entries numbered
        ' 1 up to that count.
        If cPanel(0).StackOnCount <> 0 Then
            Dim Indexs As Integer
            ' The loop bound is read once when the loop starts. Each StackOn_Remove call clears
            ' the current top level and lowers the stored count, so n calls take a stack of n down
            ' to 0, and the loop variable serves only as the Index argument.
            For Indexs = 1 To cPanel(0).StackOnCount
                StackOn_Remove(Indexs)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Clears the level at cPanel(cPanel(0).StackOnCount) whatever Index is. Index only selects
    ''' which outside and inside panels get their border reset and whose height is used to shrink
    ''' pnlType. Nothing happens when the count is 0.
    ''' </summary>
    Public Sub StackOn_Remove(ByVal Index As Integer)

        Dim intStackOncount As Integer

        intStackOncount = cPanel(0).StackOnCount
        Dim LoopCounter As Integer
        If intStackOncount > 0 Then

            'Remove the tiles on the stack.   by setting the level to this stack level
            'for each tile placed.
            For LoopCounter = 0 To Idx_Tile14
                If cTile(LoopCounter).Placed Then
                    If cTile(LoopCounter).StackOnLevel = intStackOncount Then
                        ClearPad(LoopCounter)
                    End If
                End If
            Next

            ' Each stack-on kind lowers its own indicator label count (for example "2" becomes
            ' "1") and clears its added flag. Indicators 0 to 2 follow the 10, 16 and 24 heights,
            ' 3 and 4 the fabric and translucent toppers, and 5 and 6 the inside and other canopy.
            ' A topper of any other kind changes no label but still clears boolTopperAdded.
            Select Case cPanel(intStackOncount).Type
                Case cHWPanel.PanelTypes.PT_StackOn
                    Select Case cPanel(intStackOncount).pHeight
                        Case cHWPanel.PanelHeights.PH_10
                            lblStackOn_Indicator(0).Text = CStr(ConvertStrToInt(lblStackOn_Indicator(0).Text) - 1)
                            bool10InchAdded = False
                        Case cHWPanel.PanelHeights.PH_16
                            lblStackOn_Indicator(1).Text = CStr(ConvertStrToInt(lblStackOn_Indicator(1).Text) - 1)
                            bool16InchAdded = False
                        Case cHWPanel.PanelHeights.PH_24
                            lblStackOn_Indicator(2).Text = CStr(ConvertStrToInt(lblStackOn_Indicator(2).Text) - 1)
                            boolFTCAdded = False
                    End Select

                Case cHWPanel.PanelTypes.PT_Topper
                    If cPanel(intStackOncount).Topper = cHWPanel.AttachTopperType.AT_Fabric Then
                        lblStackOn_Indicator(3).Text = CStr(ConvertStrToInt(lblStackOn_Indicator(3).Text) - 1)
                    ElseIf cPanel(intStackOncount).Topper = cHWPanel.AttachTopperType.AT_Translucent Then
                        lblStackOn_Indicator(4).Text = CStr(ConvertStrToInt(lblStackOn_Indicator(4).Text) - 1)
                    End If
                    boolTopperAdded = False

                Case cHWPanel.PanelTypes.PT_Canopy
                    If cPanel(intStackOncount).CanopySide = cHWPanel.CanopyLocation.Inside Then
                        lblStackOn_Indicator(5).Text = CStr(ConvertStrToInt(lblStackOn_Indicator(5).Text) - 1)
                    Else
                        lblStackOn_Indicator(6).Text = CStr(ConvertStrToInt(lblStackOn_Indicator(6).Text) - 1)
                    End If
                    boolCanopyAdded = False

            End Select
            ' The level is reset to empty (height PH_0, hidden panels with no image, no part
            ' number, type PT_None) before the count is lowered.
            cPanel(intStackOncount).pHeight = cHWPanel.PanelHeights.PH_0
            Outsidepanel(intStackOncount).Visible = False
            Insidepanel(intStackOncount).Visible = False

            Outsidepanel(Index).BorderStyle = Windows.Forms.BorderStyle.FixedSingle
            Insidepanel(Index).BorderStyle = Outsidepanel(Index).BorderStyle

            Outsidepanel(intStackOncount).BackgroundImage = Nothing
            Insidepanel(intStackOncount).BackgroundImage = Nothing
            pnlPartnumber(intStackOncount).Visible = False
            cPanel(intStackOncount).PartNumber = ""
            cPanel(intStackOncount).Type = cHWPanel.PanelTypes.PT_None
            cPanel(0).StackOnCount = intStackOncount - 1

            ' With no stack-ons left, the stack height is written as "0" directly instead of being
            ' asked of cPanel(0).
            If cPanel(0).StackOnCount > 0 Then
                lblStackHeight.Text = cPanel(0).Find_TotalHeight_StackOnsSTR()
            Else
                lblStackHeight.Text = "0"
            End If
            ' Total height is the sum of the stack and base labels, so 16 plus 24 gives "40". That
            ' text is then converted into a PanelHeights value and stored on cPanel(0).
            lblTotalHeight.Text = CStr(ConvertStrToInt(lblStackHeight.Text) + ConvertStrToInt(lblBaseHeight.Text))
            cPanel(0).pHeightTotal = ConvertPanelHeight_STR_PH(lblTotalHeight.Text)
            lblNumberOfStack.Text = "(" & CStr(cPanel(0).StackOnCount) & ")"
            ' pnlType shrinks by one inside panel's height and moves down by the same amount, so
            ' its bottom edge stays put. panelTop is then recomputed from the three nested Top
            ' offsets.
            pnlType.Height = pnlType.Height - Insidepanel(Index).Height
            pnlType.Top = pnlType.Top + Insidepanel(Index).Height
            panelTop = pnlDesign.Top + pnlGroup.Top + pnlType.Top
        End If


    End Sub

#End Region

#Region " Clear Menu Handlers"
    ''' <summary>
    ''' Walks every tile slot. A slot whose height is 24 inch clears every placed 24 inch tile and
    ''' removes the current top stack-on, while any other slot is cleared on its own. The structural
    ''' crossbar is cleared last.
    ''' </summary>
    Private Sub ClearAlltiles()
        Dim LoopCounter As Integer
        For LoopCounter = 0 To Idx_Tile14
            If cTile(LoopCounter).TileHeight = HWPAD.TileHeights.height_24in Then

                Dim Index As Integer
                For Index = 0 To Idx_Tile14
                    If cTile(Index).Placed Then
                        If cTile(Index).TileHeight = HWPAD.TileHeights.height_24in Then
                            ClearPad(Index)
                        End If
                    End If
                Next
                StackOn_Remove(cPanel(0).StackOnCount) 'last cell
            Else
                ClearPad(LoopCounter)

            End If
        Next
        ClearStructuralCrossBar()

    End Sub
    Private Sub mnuRemoveTop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRemoveTop.Click
        ' The normal and C-prefixed remove-top items both act on the level numbered by the current
        ' stack-on count.
        StackOn_Remove(cPanel(0).StackOnCount)
    End Sub

    Private Sub mnuCRemoveTop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCRemoveTop.Click
        StackOn_Remove(cPanel(0).StackOnCount)
    End Sub
    Private Sub mnuRemoveAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRemoveAll.Click
        RemoveAllStackOns()

    End Sub
    Private Sub mnuCRemoveAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCRemoveAll.Click
        RemoveAllStackOns()
    End Sub
    Private Sub mnuClearAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuClearAll.Click
        ' Clearing runs only when CheckIfTilesPlaced returns True; the C-prefixed item behaves the
        ' same way.
        If CheckIfTilesPlaced() Then ClearAlltiles()
    End Sub
    Private Sub mnuCClearAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCClearAll.Click
        If CheckIfTilesPlaced() Then ClearAlltiles()
    End Sub

    Private Sub mnuDeleteTile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDeleteTile.Click
        ' A selected 24 inch tile is not removed alone: every placed 24 inch tile goes, along with
        ' the top stack-on. Any other tile is cleared by itself and CheckForStrays runs after it.
        ' Part numbers are reassigned in both cases.
        If cTile(IntcurrentTile).TileHeight = HWPAD.TileHeights.height_24in Then
            Dim Index As Integer
            For Index = 0 To Idx_Tile14
                If cTile(Index).Placed Then
                    If cTile(Index).TileHeight = HWPAD.TileHeights.height_24in Then
                        ClearPad(Index)
                    End If
                End If
            Next
            StackOn_Remove(cPanel(0).StackOnCount) 'last cell
        Else
            ClearPad(IntcurrentTile)
            CheckForStrays()
        End If
        AssignAllPartNumbers()

    End Sub

#End Region

#Region "Mirror handlers. these need to match inside with outsie. or remove tiles (I like this one)"
    Private Sub mnuMatch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuMatch.Click
        MatchInside2Outside()
    End Sub
    Private Sub mnuCMatch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCMatch.Click
        MatchInside2Outside()
    End Sub
    ''' <summary>
    ''' Asks Yes/No and then works in two passes. The first pass clears placed inside tiles except
    ''' the open back and glazed back types. The second pass places a free tile on the inside for
    ''' each placed outside tile that is not an open or glazed type.
    ''' </summary>
    Private Sub MatchInside2Outside()
        Dim result As MsgBoxResult
        Dim Index As Integer
        Dim intindex_AvailableTile As Short
        result = MsgBox("Are you sure you want to match the inside of this panel to the outside?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "  Confirm Match Inside To Outside")
        If result = MsgBoxResult.No Then Exit Sub
        For Index = 0 To Idx_Tile14
            With cTile(Index)
                If .PanelLocation = DragButton.PBDragButton.PanelLocations.Inside Then
                    If .Placed Then
                        ' Open and glazed back tiles survive the clear, in the same way that open
                        ' and glazed outside tiles are skipped by the copy below.
                        If .Type <> HWPAD.TileTypes.Open_PT_Back And Not .Type = HWPAD.TileTypes.Glazed_Back_SnglClr And Not .Type = HWPAD.TileTypes.Glazed_Back_DblClr Then
                            ClearPad(Index)
                        End If
                    End If
                End If
            End With
        Next
        For Index = 0 To Idx_Tile14
            If cTile(Index).Placed And cTile(Index).PanelLocation = DragButton.PBDragButton.PanelLocations.Outside Then
                If cTile(Index).Type <> HWPAD.TileTypes.Open_PT And Not cTile(Index).Type = HWPAD.TileTypes.Glazed_SnglClear And Not cTile(Index).Type = HWPAD.TileTypes.Glazed_DblClear Then
                    ' A result of 100 is treated as no free slot. The copy then stops with a
                    ' message, and any later outside tiles stay uncopied while earlier copies are
                    ' kept.
                    intindex_AvailableTile = FindAvailableTileIndex()
                    If intindex_AvailableTile <> 100 Then
                        With cTile(intindex_AvailableTile)
                            ' The new tile takes the source's type, heights, levels, options,
                            ' counters and SIF data. It sits on the inside face at insidepanelleft
                            ' with the source's Top, and its Placed fields record that spot.
                            .Index = intindex_AvailableTile
                            .Enabled = True
                            .Placed = True
                            .Placeable = DragButton.PBDragButton.PlacementConstants.Place_Default
                            .Type = cTile(Index).Type
                            .Height = cTile(Index).Height
                            .TileHeight = cTile(Index).TileHeight
                            .Caption = cTile(Index).Caption
                            .ButtonColor = cTile(Index).ButtonColor
                            .ACADColor = cTile(Index).ACADColor
                            .StackOnLevel = cTile(Index).StackOnLevel
                            .Level = cTile(Index).Level

                            .PanelLocation = DragButton.PBDragButton.PanelLocations.Inside
                            .Top = cTile(Index).Top
                            .Left = insidepanelleft
                            .PlacedLeft = .Left
                            .PlacedLevel = cTile(Index).Level
                            .PlacedLocation = .PanelLocation
                            .PlacedTop = cTile(Index).Top

                            .Placed_Type = cTile(Index).Type
                            .PartNumber = cTile(Index).PartNumber
                            .Caption = cTile(Index).Caption
                            .Picture = cTile(Index).Picture
                            .TileON_Counter = cTile(Index).TileON_Counter
                            .TileON_Level = cTile(Index).TileON_Level
                            .TileOptionDescriptions = cTile(Index).TileOptionDescriptions
                            .TileOptions = cTile(Index).TileOptions
                            .GTable_Counter = cTile(Index).GTable_Counter
                            .sifData = cTile(Index).sifData
                            .PanelInKit = cTile(Index).PanelInKit
                            .TileStructural = cTile(Index).TileStructural
                            ' When kit part numbers are shown, option checking runs on the source
                            ' tile before Complete is copied, so the copy takes the checked value.
                            If bool_ShowKitPartNumbers Then
                                IncompleteOptions_tile(Index, False)
                            End If
                            .Complete = cTile(Index).Complete

                            ' The copy is brought to the front and made visible over the panel,
                            ' and part numbers are reassigned after each copied tile rather than
                            ' once at the end.
                            .BringToFront()
                            .Visible = True
                            AssignAllPartNumbers()
                        End With
                    Else
                        MsgBox("Ran out of tiles to place", MsgBoxStyle.Critical, "  No More Tiles Available")
                        Exit For
                    End If
                End If
            End If
        Next

    End Sub
#End Region

End Class
