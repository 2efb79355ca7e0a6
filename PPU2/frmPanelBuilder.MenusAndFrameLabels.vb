' Handles the panel builder form's menus, context menus and base-frame picker labels. Removing a
' stack-on works down from the top of cPanel's stack: it updates the height labels and add-on
' counters, clears tiles left above the new top and resizes pnlType. The Match command clears
' inside tiles and then copies each outside tile into a free slot on the inside. Tile and panel
' color commands share EditTileColor, which builds the palette strings for cColor's picker and
' reads the result back from cColor's ColorToChangeTo, PreviouseColor and palette members.
' Clicking a base frame label sets cPanel(0)'s type and face colors, highlights the chosen frame
' and sizes the frames for that height, then opens the options window or the default view.
Imports System.Math
Imports DragButton.PBDragButton
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports PPU2.cU2Panel

Partial Public Class frmPanelBuilder
    Inherits System.Windows.Forms.Form

#Region "StackOn"

    ''' <summary>
    ''' Removes the stack-on in slot Index; slot 0 is the base panel, which holds StackOnCount and
    ''' the height totals. Heights are read back from label texts, so the labels and cPanel(0) must
    ''' stay in step. Example: a stack label of 16, a removed panel converting to 8 and a base label
    ''' of 40 give a stack of 8 and a total of 48.
    ''' </summary>
    Private Sub Remove_StackOn(ByVal Index As Integer)
        'Remove Stack On From Base Panel
        On Error Resume Next
        ' With nothing stacked there is nothing to undo, so the Remove Top menus do nothing when
        ' no stack-on exists.
        If cPanel(0).StackOnCount = 0 Then Exit Sub
        lblStackHeight.Text = cmm.ConvertStrToInt(lblStackHeight.Text) - cmm.ConvertStrToInt(ConvertPanelHeight_Str(cPanel(Index).pPanelHeight))
        lblTotalHeight.Text = cmm.ConvertStrToInt(lblBaseHeight.Text) + cmm.ConvertStrToInt(lblStackHeight.Text)

        ' The label totals are copied back into the base panel record as Short values.
        cPanel(0).pAddOnHeights = CShort(lblStackHeight.Text)
        cPanel(0).pPanelTotalHeight = CShort(lblTotalHeight.Text)
        ' One counter label per add-on kind is decremented: index 0 counts fabric add-ons and
        ' index 1 counts glazed ones.
        If cPanel(Index).pType = FrameTypes.AddOn_Fabric Then
            StackOnLabel(0).Text = CStr(CShort(StackOnLabel(0).Text) - 1)
        ElseIf cPanel(Index).pType = FrameTypes.AddOn_Glazed Then
            StackOnLabel(1).Text = CStr(CShort(StackOnLabel(1).Text) - 1)
        End If

        ' The slot's controls are hidden and their labels reset rather than removed, so a later
        ' stack-on can reuse the slot.
        Outsidepanel(Index).Visible = False
        Insidepanel(Index).Visible = False
        OutsideLabel(Index).Text = "AddOn Glazed"
        InsideLabel(Index).Text = "AddOn Glazed"


        ' Clearing the height and part number marks the slot as empty in the cPanel data.
        cPanel(Index).pPanelHeight = PanelHeights.PH_0
        cPanel(Index).PartNumber = ""
        cPanel(0).StackOnCount = cPanel(0).StackOnCount - 1


        ' After the decrement, StackOnCount names the new top slot. Adding pnlGroup.Top and
        ' pnlDesign.Top puts its inside panel's Top in the same coordinates as tile Top values.
        Dim insideTop As Integer = Insidepanel(cPanel(0).StackOnCount).Top + pnlGroup.Top + pnlDesign.Top

        Dim tileIndex As Int16
        ' Each of the 18 tile slots is checked; a placed tile whose Top lies above the new top
        ' panel sat on the removed stack-on and is cleared.
        For tileIndex = 0 To 17
            If cTile(tileIndex).Placed Then
                If cTile(tileIndex).Top < insideTop Then
                    ClearTile(tileIndex)
                End If
            End If
        Next


        'Clear all tile above index insidepanel(cPanel(0).StackOnCount).Top


        pnlType.Height = pnlType.Height - Insidepanel(Index).Height
        ' Together with the height cut above, moving pnlType down by the removed panel's height
        ' keeps its bottom edge fixed, so the base panel stays where it was.
        pnlType.Top = pnlType.Top + Insidepanel(Index).Height
        ' panelTop is recomputed as the absolute top of the moved pnlType.
        panelTop = pnlDesign.Top + pnlGroup.Top + pnlType.Top

    End Sub

    ''' <summary>
    ''' Calls Remove_StackOn for slots 1 then 2; any call made once StackOnCount is zero returns at
    ''' once.
    ''' </summary>
    Private Sub RemoveAllStackOns()
        Dim slot As Int16

        For slot = 1 To 2
            Remove_StackOn(slot)
        Next

    End Sub


    Private Sub mnuRemoveTop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuRemoveTop.Click

        ' StackOnCount doubles as the index of the top slot, so this removes the most recent
        ' stack-on.
        Remove_StackOn(cPanel(0).StackOnCount)

    End Sub

    Private Sub mnuRemoveAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuRemoveAll.Click

        RemoveAllStackOns()

    End Sub

    Private Sub mnuClearAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuClearAll.Click

        ClearAlltiles()

    End Sub

    Private Sub mnuMatch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMatch.Click

        MatchInside2Outside()

    End Sub

#End Region

    ''' <summary>
    ''' Replaces every inside tile with a copy of each outside tile. Confirmation is asked only when
    ''' some tile is placed; with no tiles, intMsgBoxRes keeps its default, which is not No, and the
    ''' loops find nothing to do.
    ''' </summary>
    Private Sub MatchInside2Outside()
        'Get rid of any tiles on the Inside of the panel
        'And patch in tiles that are on the outside of the panel

        Dim tileIndex As Int16
        Dim newIndex As Int16
        Dim intMsgBoxRes As MsgBoxResult



        ' The prompt appears at most once, because the loop exits at the first placed tile.
        For tileIndex = 0 To 17
            If cTile(tileIndex).Placed Then
                intMsgBoxRes = MsgBox("Are you sure you want to match the inside of this panel to the outside?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "  Confirm Match Inside To Outside")
                Exit For
            End If
        Next

        If intMsgBoxRes = MsgBoxResult.No Then Exit Sub

        ' Inside tiles are cleared first so their slots are free for the copies.
        For tileIndex = 0 To 17
            If cTile(tileIndex).Placed Then
                If cTile(tileIndex).PanelLocation = DragButton.PBDragButton.PanelLocations.Inside Then
                    ClearTile(tileIndex)
                End If
            End If
        Next


        For tileIndex = 0 To 17
            If cTile(tileIndex).Placed Then
                If cTile(tileIndex).PanelLocation = DragButton.PBDragButton.PanelLocations.Outside Then

                    ' The loop only copies Outside tiles, so the copies it places as Inside are
                    ' never copied again.
                    newIndex = FindAvailableTileIndex()

                    ' A result of 100 from FindAvailableTileIndex means no free slot. The loop
                    ' then stops after a message, and the copies placed so far stay.
                    If newIndex <> 100 Then

                        ' The copy takes the source's look and data and keeps its Top. Its Left
                        ' moves to the inside panel's left edge plus one, so it sits at the same
                        ' height on the other face.
                        With cTile(newIndex)
                            .TileHeight = cTile(tileIndex).TileHeight
                            .Type = cTile(tileIndex).Type()
                            .Level = cTile(tileIndex).Level
                            .Placed = True

                            .Placeable = PlacementConstants.Place_Default
                            .PanelLocation = DragButton.PBDragButton.PanelLocations.Inside

                            .Top = cTile(tileIndex).Top
                            .Left = insidePanelLeft + 1


                            .Width = cTile(tileIndex).Width
                            ' PlacedTop and PlacedLeft are set from the new position before
                            ' SnapTileIntoPlace is called for the inside face.
                            .PlacedTop = .Top
                            .PlacedLeft = .Left

                            .PartNumber = cTile(tileIndex).PartNumber
                            .Picture = cTile(tileIndex).Picture
                            .TileBottom = cTile(tileIndex).TileBottom
                            ' Index is set to the new slot, not copied from the source.
                            .Index = newIndex

                            .ACADColor = cTile(tileIndex).ACADColor
                            .ButtonColor = cTile(tileIndex).ButtonColor

                            .MarkerBoard_Tray = cTile(tileIndex).MarkerBoard_Tray
                            .TileON_Counter = cTile(tileIndex).TileON_Counter 'If conveyouers are built in the tile
                            .sifData = cTile(tileIndex).sifData
                            .GTable_Counter = cTile(tileIndex).GTable_Counter

                            .TileON_Level = cTile(tileIndex).TileON_Level
                            .TileOptions = cTile(tileIndex).TileOptions
                            .TileOptionDescriptions = cTile(tileIndex).TileOptionDescriptions

                            .Complete = cTile(tileIndex).Complete

                            SnapTileIntoPlace(newIndex, PanelLocations.Inside)
                            ' The tile is shown and brought to the front only after its placement
                            ' is set.
                            .Visible = True
                            .BringToFront()
                        End With

                    Else
                        MsgBox("Ran out of tiles to place", MsgBoxStyle.Critical, "  No More Tiles Available")
                        Exit For
                    End If


                End If
            End If
        Next

    End Sub

#Region "Properties"

    ''' <summary>
    ''' This handler has no body; mnuCProperties_Click also handles mnuProperties.Click, so this
    ''' menu still runs UpdateFrameProperty.
    ''' </summary>
    Private Sub mnuProperties_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuProperties.Click


    End Sub

#End Region


    Private Sub mnuAbout_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuAbout.Click
        Menu_Click("Help")
    End Sub

#Region "Panel Type"

    ''' <summary>
    ''' Returns how many list entries are selected. SelectedTypes is refilled, sized to the whole
    ''' list, with each selected entry at its own list position and Nothing elsewhere. An empty list
    ''' leaves SelectedTypes empty and returns 0.
    ''' </summary>
    Private Function MultiselectedIndex() As Integer
        Dim count As Integer
        Dim numberSelected As Integer
        Dim MaxIndexOfArray As Integer = lstTypeslist.Items.Count - 1
        ReDim SelectedTypes(MaxIndexOfArray)
        For count = 0 To MaxIndexOfArray
            If lstTypeslist.GetSelected(count) Then
                numberSelected = numberSelected + 1
                SelectedTypes(count) = lstTypeslist.Items.Item(count)
            End If
        Next
        MultiselectedIndex = numberSelected
    End Function

    ''' <summary>
    ''' After a Yes, each stored type name is passed to cmm.Delete_PanelType with the project, 3D
    ''' symbol and SIF folders, and is then removed from lstTypeslist by value.
    ''' </summary>
    Private Sub DeletPanelTypeSelected()
        Dim intIndex As Integer
        Dim strTypeNames() As String


        If MsgBox("Are you sure you want to delete the panel type(s)?", MsgBoxStyle.Question + vbYesNo, _
                  "  Confirm Delete") = MsgBoxResult.Yes Then


            With lstTypeslist
                ' Type names are stored by list position so the list can shrink in the next loop
                ' without losing them.
                ReDim strTypeNames(.Items.Count - 1)

                For intIndex = 0 To .Items.Count - 1
                    If .GetSelected(intIndex) Then
                        strTypeNames(intIndex) = .Items.Item(intIndex)
                    End If
                Next

                ' Positions that were not selected hold Nothing in strTypeNames.
                For intIndex = 0 To .Items.Count - 1



                    cmm.Delete_PanelType(strTypeNames(intIndex), strTheProjectPath, strThe3DSym_Dir, strTheSIFFiles_Dir)



                    .Items.Remove(strTypeNames(intIndex))
                Next
            End With


        End If


    End Sub


#End Region

#Region "ContextMenu"

    ''' <summary>
    ''' Cancel is reset after the options window, so a cancel there is not seen by code that checks
    ''' the flag later, such as the base frame handlers.
    ''' </summary>
    Private Sub mnuCPanel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCPanel.Click


        SelectPanelOptions()

        Cancel = False


    End Sub

    Private Sub mnuCRemoveTop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCRemoveTop.Click

        Remove_StackOn(cPanel(0).StackOnCount)

    End Sub

    Private Sub mnuCRemoveAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCRemoveAll.Click

        RemoveAllStackOns()

    End Sub

    Private Sub mnuCClearAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCClearAll.Click

        ClearAlltiles()

    End Sub

    Private Sub mnuCMatch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCMatch.Click

        MatchInside2Outside()

    End Sub


    ''' <summary>
    ''' Handles both the context menu and the main Properties menu, acting on the panel in
    ''' selectedPanelIndex.
    ''' </summary>
    Private Sub mnuCProperties_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCProperties.Click, mnuProperties.Click

        UpdateFrameProperty(selectedPanelIndex)

    End Sub

#End Region

#Region "Tile Palette"

    ''' <summary>
    ''' intCurrentTile, the tile these palette menus act on, is shared by every handler in this
    ''' region.
    ''' </summary>
    Private Sub mnuInsertTile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuInsertTile.Click

        CaptureTile(intCurrentTile)

    End Sub

    Private Sub mnuDeleteTile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuDeleteTile.Click

        ClearTile(intCurrentTile)

    End Sub

    Private Sub mnuTileProperties_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTileProperties.Click

        UpdatePadProperty(intCurrentTile)

    End Sub

    Private Sub mnuTileToDefault_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTileToDefault.Click

        ' The tile takes the default color from picStatusBarColor along with its matching ACAD
        ' color, keeping both color fields paired.
        cTile(intCurrentTile).ButtonColor = picStatusBarColor.BackColor
        cTile(intCurrentTile).ACADColor = cColor.FindACAD_Color(picStatusBarColor.BackColor)

    End Sub

    Private Sub mnuDefaultToTile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuDefaultToTile.Click

        ' Only the screen color is copied back, because the default color has no ACAD field here.
        picStatusBarColor.BackColor = cTile(intCurrentTile).ButtonColor

    End Sub

    Private Sub mnuEditColor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuEditColor.Click

        ' Records that a tile, not a panel, is being edited; mnuCEditPanelColor sets this flag to
        ' False.
        boolEditingTileColor = True
        EditTileColor(cTile(intCurrentTile).ButtonColor, True)

    End Sub

    ''' <summary>
    ''' Opens cColor's picker on LoadColor, passing palette slots 1 to 10 as two space-separated
    ''' strings: OLE color numbers and upper-cased labels. Example: Color.Red becomes 255 through
    ''' ColorTranslator.ToOle, since OLE colors keep red in the low byte. After an accepted pick,
    ''' the palette is read back from cColor, so changes made in the picker are kept.
    ''' </summary>
    Private Sub EditTileColor(ByVal LoadColor As Color, ByVal EditTile As Boolean)

        Dim shortCount As Int16
        Dim strColor As String = ""
        Dim strText As String = ""
        ' TopMost is dropped so the picker is not hidden behind this form. It is restored from
        ' boolAlwaysOnTop at the end, whether or not the pick was accepted.
        TopMost = False

        For shortCount = 1 To 10

            If strColor = "" Then
                strColor = CStr(System.Drawing.ColorTranslator.ToOle(ColorColor(shortCount)))
            Else
                strColor = strColor & " " & CStr(System.Drawing.ColorTranslator.ToOle(ColorColor(shortCount)))
            End If

        Next

        For shortCount = 1 To 10

            If shortCount = 1 Then
                strText = UCase(ColorText(shortCount))
            Else
                strText = strText & " " & UCase(ColorText(shortCount))
            End If

        Next

        cColor.LoadColorPicker(LoadColor, strColor, strText)


        If cColor.OkToChangeColor Then

            If EditTile Then
                ' With EditTile True, every placed tile that had the old color is recolored,
                ' keeping same-colored tiles matched. The current tile is then set directly, even
                ' if it is unplaced or had a different color.
                For shortCount = 0 To 17
                    If cTile(shortCount).Placed Then
                        If cTile(shortCount).ButtonColor = cColor.PreviouseColor Then
                            cTile(shortCount).ButtonColor = cColor.ColorToChangeTo
                            cTile(shortCount).ACADColor = cColor.FindACAD_Color(cColor.ColorToChangeTo)
                        End If
                    End If
                Next
                cTile(intCurrentTile).ButtonColor = cColor.ColorToChangeTo
                cTile(intCurrentTile).ACADColor = cColor.FindACAD_Color(cColor.ColorToChangeTo)
            Else
                ' For panel edits, only the None_TL popup state changes the default color; the
                ' caller applies the Inside and Outside cases after this returns.
                If PopUpLocation = PanelLocations.None_TL Then
                    picStatusBarColor.BackColor = cColor.ColorToChangeTo
                End If

            End If

            For shortCount = 1 To 10
                ColorColor(shortCount) = cColor.ColorPal_Color(shortCount)
                ColorText(shortCount) = cColor.ColorPal_Label(shortCount)
            Next


        End If

        If boolAlwaysOnTop Then
            TopMost = True
        Else
            TopMost = False
        End If

    End Sub


    ''' <summary>
    ''' Recolors the inside or outside face of the panel at currentPanelIndex, whichever side
    ''' PopUpLocation says the menu was opened on. The other face follows only if it had the same
    ''' color before, so matching faces stay matched. Nothing happens when the base panel is hidden.
    ''' </summary>
    Private Sub mnuCEditPanelColor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCEditPanelColor.Click

        Dim color As Color
        If Insidepanel(0).Visible = False Then Exit Sub
        If PopUpLocation = PanelLocations.None_TL Then Exit Sub 'I have no idea when this code would be needed.
        If PopUpLocation = PanelLocations.Inside Then
            color = Insidepanel(currentPanelIndex).BackColor
        ElseIf PopUpLocation = PanelLocations.Outside Then
            color = Outsidepanel(currentPanelIndex).BackColor
        End If

        boolEditingTileColor = False
        ' Passing False makes EditTileColor leave tiles alone, and because PopUpLocation is not
        ' None_TL here, it also leaves the default color unchanged.
        EditTileColor(color, False)


        If PopUpLocation = PanelLocations.Inside Then
            Insidepanel(currentPanelIndex).BackColor = cColor.ColorToChangeTo
            If Outsidepanel(currentPanelIndex).BackColor = cColor.PreviouseColor Then
                Outsidepanel(currentPanelIndex).BackColor = cColor.ColorToChangeTo
            End If

        ElseIf PopUpLocation = PanelLocations.Outside Then
            Outsidepanel(currentPanelIndex).BackColor = cColor.ColorToChangeTo
            If Insidepanel(currentPanelIndex).BackColor = cColor.PreviouseColor Then
                Insidepanel(currentPanelIndex).BackColor = cColor.ColorToChangeTo
            End If
        End If
        ' PopUpLocation is reset so a later color edit does not act on this side again.
        PopUpLocation = PanelLocations.None_TL

    End Sub


    ''' <summary>
    ''' With PopUpLocation at None_TL, neither branch runs and nothing changes.
    ''' </summary>
    Private Sub mnuCPanelColorToDef_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCPanelColorToDef.Click

        ' Only the face the menu was opened on takes the default color; the other face keeps its
        ' own.
        If PopUpLocation = PanelLocations.Inside Then
            Insidepanel(currentPanelIndex).BackColor = picStatusBarColor.BackColor
        ElseIf PopUpLocation = PanelLocations.Outside Then
            Outsidepanel(currentPanelIndex).BackColor = picStatusBarColor.BackColor
        End If

    End Sub

    Private Sub mnuCDefToPanelColor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCDefToPanelColor.Click

        ' The default color is taken from the face the menu was opened on.
        If PopUpLocation = PanelLocations.Inside Then
            picStatusBarColor.BackColor = Insidepanel(currentPanelIndex).BackColor
        ElseIf PopUpLocation = PanelLocations.Outside Then
            picStatusBarColor.BackColor = Outsidepanel(currentPanelIndex).BackColor
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Shared by all base frame labels; sender is late-bound and must have a Cursor property.
    ''' </summary>
    Private Sub BaseFrameMouseMove(ByVal sender As Object)

        ' While Wait is True, the label shows the default cursor and no hint, so it does not look
        ' clickable.
        If Wait = True Then
            sender.Cursor = Cursors.Default
            Exit Sub
        End If

        Status_Text_Icon(Me.StatusBar, "Click to select a base panel.", Nothing)
        sender.Cursor = Cursors.Hand

    End Sub

    Private Sub BaseFrameMouseLeave(ByVal sender As Object)
        Status_Text_Icon(Me.StatusBar, "", Nothing)
    End Sub


#Region "Base Frame MouseDown"

    Private Sub lblFram32_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblFram32_3.MouseLeave, lblFram32_0.MouseLeave, lblFram32_4.MouseLeave, lblFram32_1.MouseLeave
        Status_Text_Icon(Me.StatusBar, "", Nothing)
    End Sub


    Private Sub lblFram32_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblFram32_3.MouseMove, lblFram32_0.MouseMove, lblFram32_4.MouseMove, lblFram32_1.MouseMove
        BaseFrameMouseMove(sender)
    End Sub


    ''' <summary>
    ''' Picks a 32 base frame from the label whose Tag holds 0, 1, 3 or 4, meaning Core, Monolithic,
    ''' FullHeight or Laminate; none of these labels chooses Segmented. A Tag outside these values
    ''' leaves pType unchanged, but the frame setup below still runs.
    ''' </summary>
    Private Sub lblFram32_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblFram32_3.MouseDown, lblFram32_0.MouseDown, lblFram32_4.MouseDown, lblFram32_1.MouseDown

        ' Right clicks are ignored here.
        If e.Button = Windows.Forms.MouseButtons.Right Then Exit Sub
        CheckFrameAndClear() 'This checks to see if there is anything on the panel, and then flashes it and asks if you want to clear it.

        ' CheckFrameAndClear runs before the type changes. ResetPicturesToWhite then clears
        ' earlier highlights, so only the chosen frame shows its highlighted image.
        Dim index As Integer
        index = cmm.ConvertStrToInt(sender.Tag.ToString)

        ResetPicturesToWhite()

        Select Case index
            ' Core faces are white, Monolithic and FullHeight take the default color from
            ' picStatusBarColor, and Laminate takes cColor.panelColorLaminate.
            Case 0
                cPanel(0).pType = FrameTypes.Core
                Frame32(0).Image = My.Resources.PPHU_32b

                Insidepanel(0).BackColor = Color.White
                Outsidepanel(0).BackColor = Color.White

            Case 1
                cPanel(0).pType = FrameTypes.Monolithic

                Frame32(1).Image = My.Resources.PPHU_32b
                Insidepanel(0).BackColor = picStatusBarColor.BackColor
                Outsidepanel(0).BackColor = picStatusBarColor.BackColor

            Case 3
                cPanel(0).pType = FrameTypes.FullHeight
                Frame32(3).Image = My.Resources.PPHU_32b
                Insidepanel(0).BackColor = picStatusBarColor.BackColor
                Outsidepanel(0).BackColor = picStatusBarColor.BackColor

            Case 4
                cPanel(0).pType = FrameTypes.Laminate
                Frame32(4).Image = My.Resources.PPHU_32b
                Insidepanel(0).BackColor = cColor.panelColorLaminate
                Outsidepanel(0).BackColor = cColor.panelColorLaminate

        End Select

        ' Frames are laid out for the type and the 32 height. The base total height is set from
        ' the same height, converted to text and then to Short.
        SetupPanelFrames(cPanel(0).pType, PanelHeights.PH_32)
        cPanel(0).pPanelTotalHeight = CShort(ConvertPanelHeight_Str(PanelHeights.PH_32))

        ' With the option window on, a cancel there calls IncompleteOptions and clears Cancel.
        ' Otherwise the panel goes straight to the default view in the current catalog mode.
        If ShowOptionWindow Then
            SelectPanelOptions()
            If Cancel Then
                IncompleteOptions(True, 0)  'To return to a corner
                Cancel = False
            End If
        Else
            'Do Design View
            CatalogView_Panel(0, boolCatalogView, False) 'To the default view

        End If

    End Sub

    ''' <summary>
    ''' Same flow as the 32 handler at the 40 height, with a fifth label, Tag 2, that chooses
    ''' Segmented with the default color.
    ''' </summary>
    Private Sub lblFram40_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblFram40_4.MouseDown, lblFram40_3.MouseDown, lblFram40_2.MouseDown, lblFram40_1.MouseDown, lblFram40_0.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Right Then Exit Sub
        CheckFrameAndClear() 'This checks to see if there is anything on the panel, and then flashes it and asks if you want to clear it.

        Dim index As Integer
        index = cmm.ConvertStrToInt(sender.Tag.ToString)
        ResetPicturesToWhite()

        Select Case index
            Case 0
                cPanel(0).pType = FrameTypes.Core
                Frame40(0).Image = My.Resources.PPHU_40b

                Insidepanel(0).BackColor = Color.White
                Outsidepanel(0).BackColor = Color.White
            Case 1
                cPanel(0).pType = FrameTypes.Monolithic

                Frame40(1).Image = My.Resources.PPHU_40b
                Insidepanel(0).BackColor = picStatusBarColor.BackColor
                Outsidepanel(0).BackColor = picStatusBarColor.BackColor
            Case 2
                cPanel(0).pType = FrameTypes.Segmented

                Frame40(2).Image = My.Resources.PPHU_40b
                Insidepanel(0).BackColor = picStatusBarColor.BackColor
                Outsidepanel(0).BackColor = picStatusBarColor.BackColor

            Case 3
                cPanel(0).pType = FrameTypes.FullHeight
                Frame40(3).Image = My.Resources.PPHU_40b
                Insidepanel(0).BackColor = picStatusBarColor.BackColor
                Outsidepanel(0).BackColor = picStatusBarColor.BackColor

            Case 4
                cPanel(0).pType = FrameTypes.Laminate
                Frame40(4).Image = My.Resources.PPHU_40b
                Insidepanel(0).BackColor = cColor.panelColorLaminate
                Outsidepanel(0).BackColor = cColor.panelColorLaminate

        End Select

        SetupPanelFrames(cPanel(0).pType, PanelHeights.PH_40)
        cPanel(0).pPanelTotalHeight = CShort(ConvertPanelHeight_Str(PanelHeights.PH_40))

        If ShowOptionWindow Then
            SelectPanelOptions()
            If Cancel Then
                IncompleteOptions(True, 0)  'To return to a corner
                Cancel = False
            End If
        Else
            'Do Design View
            CatalogView_Panel(0, boolCatalogView, False) 'To the default view

        End If

    End Sub

    ''' <summary>
    ''' All base frame MouseMove handlers share BaseFrameMouseMove for the hint and cursor.
    ''' </summary>
    Private Sub lblFram40_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblFram40_4.MouseMove, lblFram40_3.MouseMove, lblFram40_2.MouseMove, lblFram40_1.MouseMove, lblFram40_0.MouseMove

        BaseFrameMouseMove(sender)

    End Sub

    Private Sub lblFram40_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblFram40_4.MouseLeave, lblFram40_3.MouseLeave, lblFram40_1.MouseLeave, lblFram40_0.MouseLeave, lblFram40_2.MouseLeave
        Status_Text_Icon(Me.StatusBar, "", Nothing)
    End Sub


    ''' <summary>
    ''' Same flow at the 48 height, using the PPHU_48b highlight image.
    ''' </summary>
    Private Sub lblFram48_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblFram48_3.MouseDown, lblFram48_2.MouseDown, lblFram48_1.MouseDown, lblFram48_4.MouseDown, lblFram48_0.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Right Then Exit Sub
        CheckFrameAndClear() 'This checks to see if there is anything on the panel, and then flashes it and asks if you want to clear it.

        Dim index As Integer
        ' CStr turns a Nothing Tag into an empty string, where the ToString call in the 32 and 40
        ' handlers would throw.
        index = cmm.ConvertStrToInt(CStr(sender.Tag))
        ResetPicturesToWhite()

        Select Case index
            Case 0
                cPanel(0).pType = FrameTypes.Core
                Frame48(0).Image = My.Resources.PPHU_48b

                Insidepanel(0).BackColor = Color.White
                Outsidepanel(0).BackColor = Color.White
            Case 1
                cPanel(0).pType = FrameTypes.Monolithic

                Frame48(1).Image = My.Resources.PPHU_48b
                Insidepanel(0).BackColor = picStatusBarColor.BackColor
                Outsidepanel(0).BackColor = picStatusBarColor.BackColor
            Case 2
                cPanel(0).pType = FrameTypes.Segmented
                Frame48(2).Image = My.Resources.PPHU_48b
                Insidepanel(0).BackColor = picStatusBarColor.BackColor
                Outsidepanel(0).BackColor = picStatusBarColor.BackColor
            Case 3
                cPanel(0).pType = FrameTypes.FullHeight
                Frame48(3).Image = My.Resources.PPHU_48b
                Insidepanel(0).BackColor = picStatusBarColor.BackColor
                Outsidepanel(0).BackColor = picStatusBarColor.BackColor
            Case 4
                cPanel(0).pType = FrameTypes.Laminate
                Frame48(4).Image = My.Resources.PPHU_48b
                Insidepanel(0).BackColor = cColor.panelColorLaminate
                Outsidepanel(0).BackColor = cColor.panelColorLaminate
        End Select

        SetupPanelFrames(cPanel(0).pType, PanelHeights.PH_48)
        cPanel(0).pPanelTotalHeight = CShort(ConvertPanelHeight_Str(PanelHeights.PH_48))

        If ShowOptionWindow Then
            SelectPanelOptions()
            If Cancel Then
                IncompleteOptions(True, 0)  'To return to a corner
                Cancel = False
            End If
        Else
            'Do Design View
            CatalogView_Panel(0, boolCatalogView, False) 'To the default view

        End If


    End Sub

    Private Sub lblFram48_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblFram48_4.MouseMove, lblFram48_3.MouseMove, lblFram48_2.MouseMove, lblFram48_1.MouseMove, lblFram48_0.MouseMove
        BaseFrameMouseMove(sender)
    End Sub

    Private Sub lblFram48_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFram48_4.MouseLeave, lblFram48_3.MouseLeave, lblFram48_2.MouseLeave, lblFram48_1.MouseLeave, lblFram48_0.MouseLeave
        Status_Text_Icon(Me.StatusBar, "", Nothing)
    End Sub

    ''' <summary>
    ''' Same flow at the 56 height, using the PPHU_56b highlight image.
    ''' </summary>
    Private Sub lblFram56_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblFram56_4.MouseDown, lblFram56_1.MouseDown, lblFram56_2.MouseDown, lblFram56_3.MouseDown, lblFram56_0.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Right Then Exit Sub
        CheckFrameAndClear() 'This checks to see if there is anything on the panel, and then flashes it and asks if you want to clear it.

        Dim index As Integer
        index = cmm.ConvertStrToInt(CStr(sender.Tag))
        ResetPicturesToWhite()

        Select Case index
            Case 0
                cPanel(0).pType = FrameTypes.Core
                Frame56(0).Image = My.Resources.PPHU_56b

                Insidepanel(0).BackColor = Color.White
                Outsidepanel(0).BackColor = Color.White
            Case 1
                cPanel(0).pType = FrameTypes.Monolithic

                Frame56(1).Image = My.Resources.PPHU_56b
                Insidepanel(0).BackColor = picStatusBarColor.BackColor
                Outsidepanel(0).BackColor = picStatusBarColor.BackColor
            Case 2
                cPanel(0).pType = FrameTypes.Segmented
                Frame56(2).Image = My.Resources.PPHU_56b
                Insidepanel(0).BackColor = picStatusBarColor.BackColor
                Outsidepanel(0).BackColor = picStatusBarColor.BackColor
            Case 3
                cPanel(0).pType = FrameTypes.FullHeight
                Frame56(3).Image = My.Resources.PPHU_56b
                Insidepanel(0).BackColor = picStatusBarColor.BackColor
                Outsidepanel(0).BackColor = picStatusBarColor.BackColor
            Case 4
                cPanel(0).pType = FrameTypes.Laminate
                Frame56(4).Image = My.Resources.PPHU_56b
                Insidepanel(0).BackColor = cColor.panelColorLaminate
                Outsidepanel(0).BackColor = cColor.panelColorLaminate
        End Select

        SetupPanelFrames(cPanel(0).pType, PanelHeights.PH_56)
        cPanel(0).pPanelTotalHeight = CShort(ConvertPanelHeight_Str(PanelHeights.PH_56))

        If ShowOptionWindow Then
            SelectPanelOptions()
            If Cancel Then
                IncompleteOptions(True, 0)  'To return to a corner
                Cancel = False
            End If
        Else
            'Do Design View
            CatalogView_Panel(0, boolCatalogView, False) 'To the default view

        End If

    End Sub

    Private Sub lblFram56_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFram56_4.MouseLeave, lblFram56_1.MouseLeave, lblFram56_2.MouseLeave, lblFram56_3.MouseLeave, lblFram56_0.MouseLeave
        Status_Text_Icon(Me.StatusBar, "", Nothing)
    End Sub

    Private Sub lblFram56_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblFram56_4.MouseMove, lblFram56_1.MouseMove, lblFram56_2.MouseMove, lblFram56_3.MouseMove, lblFram56_0.MouseMove
        BaseFrameMouseMove(sender)
    End Sub


#End Region


End Class
