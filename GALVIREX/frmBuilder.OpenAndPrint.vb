' Loads a saved panel type from an INI-style file into the builder form and reopens a type picked
' from the project list. It also collects the list's selected entries, builds the option preview
' rows, and starts printing or print preview. Loading fills the base panel cPanel(0) first, then
' the stacked panels, then the placed tiles, so the base frame and part number exist before
' stack-ons and tiles are attached to it. The preview builder reads option data already held in
' cPanel and cTile. Both print routines fill SelectedTypes and SelectedListIndex and then hand off
' to SetPrintVariables, and neither proceeds while the current type is new or changed.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing
Imports PBComm.cComm
Imports PBPrint

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the form from an old-format file in three passes: panel options, up to three
    ''' panels, then up to twenty tiles. It returns True only if every pass finishes. Anything
    ''' loaded before a failure stays on the form.
    ''' </summary>
    Private Function OpenOldType(ByVal filePath As String) As Boolean
        Dim Indx As Short, X As Integer
        Dim tileop As Boolean
        Try
            ' The heights are kept as raw label text here; only the total height is converted into
            ' a panel value, after the panels are loaded.
            lblBaseHeight.Text = cmm.INI_Read("Panels", "Base Height", filePath, "")
            lblTotalHeight.Text = cmm.INI_Read("Panels", "Total Height", filePath, "")
            lblStackHeight.Text = cmm.INI_Read("Panels", "Total Stack Height", filePath, "")
            lblBaseHeight.Text = cmm.INI_Read("Panels", "Base Height", filePath, "")
            lblTotalHeight.Text = cmm.INI_Read("Panels", "Total Height", filePath, "")
            lblStackHeight.Text = cmm.INI_Read("Panels", "Total Stack Height", filePath, "")

            'Read Panel Base Options
            With cPanel(0)
                ' All panel-wide options are stored on the base panel cPanel(0) only; stacked
                ' panels get no copy of them in this pass.
                .TopCap = cmm.INI_Read("Panels", "pTopTrim", filePath, "")
                .pRacewayPower = cmm.INI_Read("Panels", "pRacewayPower", filePath, "")
                .pRacewayCover_Inside = cmm.INI_Read("Panels", "pRacewayCover_Inside", filePath, "")
                .pRacewayCover_Outside = cmm.INI_Read("Panels", "pRacewayCover_Outside", filePath, "")
                ' The three height flags are stored as text in the file and turned into Booleans
                ' by ConvertStrToBool.
                .pBeltlineHeight = cmm.ConvertStrToBool(cmm.INI_Read("Panels", "pBeltlineHeight", filePath, ""))
                .pStandingHeight = cmm.ConvertStrToBool(cmm.INI_Read("Panels", "pStandingHeight", filePath, ""))
                .pBelowWorksurface = cmm.ConvertStrToBool(cmm.INI_Read("Panels", "pBelowWorksurface", filePath, ""))
                lblBeltlinePower.Text = .pBeltlinePower
                .pAcousticalLevel = cmm.INI_Read("Panels", "pAcousticalLevel", filePath, "")
            End With
            ' Runs after every option is read, so the option label reflects the whole set.
            SetPanelOptionLabel()

            'Read Panel Info
            For X = 0 To 2
                ' Slot 0 is the base panel and slots 1 and 2 are stack-ons. A slot is loaded only
                ' when its visible key reads exactly "True"; any other value, including an empty
                ' read, skips it.
                If cmm.INI_Read("Panels", CStr(X) & "_Visible", filePath, "") = "True" Then
                    With cPanel(X)
                        ' The panel type is saved as a number and the height as a string, so each
                        ' goes through its own converter.
                        .Type = ConvertPanelType_STR_PT(cmm.ConvertStrToInt(cmm.INI_Read("Panels", CStr(X) & "_pType", filePath, "")))
                        .pHeight = ConvertPanelHeight_STR_PH(cmm.INI_Read("Panels", CStr(X) & "_pHeightSTR", filePath, ""))
                    End With
                    If X = 0 Then
                        ' Full and Open base panels check TabG_5; every other type checks TabG_7.
                        If cPanel(0).Type = cHCPanel.PanelTypes.PT_Full Or cPanel(0).Type = cHCPanel.PanelTypes.PT_Open Then
                            TabG_5.Checked = True
                        Else
                            TabG_7.Checked = True
                        End If
                        Call SetBaseFrameInfo()

                        ' The base part number is looked up from type and height, not read from
                        ' the file, so it always matches the converted values.
                        cPanel(0).PartNumber = FindPartNumber_Panel(cPanel(0).Type, ConvertPanelHeight_PH_STR(cPanel(0).pHeight), "xx")
                        Call SetListPanelPartnumber(0, cPanel(0).PartNumber)

                        ' tileop is never assigned, so the option window stays off while the
                        ' rest is read; Load_PTY restores it afterwards.
                        ShowOptionWindow = tileop
                    Else
                        ' Each stack-on goes through StackOn_Add on the base panel. The following
                        ' calls then index cPanel by StackOnCount to reach the slot just added,
                        ' for its frame image, heights, label and list entry.
                        cPanel(0).StackOn_Add(cPanel(X).pHeight, cPanel(X).Type)
                        Call SetExFrameImage(cPanel(cPanel(0).StackOnCount).Type)
                        Call SetPanelFrameHeights(cPanel(0).StackOnCount, cPanel(cPanel(0).StackOnCount).pHeight)
                        SetStackOnLabel()
                        Call SetListPanelPartnumber(cPanel(0).StackOnCount, cPanel(cPanel(0).StackOnCount).PartNumber)
                    End If
                End If
            Next X

            ' The type name is read after the panels. DoEvents lets the form process the combo box
            ' change before tiles are placed.
            strPanelTypeName = cmm.INI_Read("PanelBuilder Info", "Panel Type", filePath, "")
            cboTypes.Text = strPanelTypeName
            System.Windows.Forms.Application.DoEvents()

            ' The total height comes from the label text filled at the top, not from a second file
            ' read.
            cPanel(0).pHeightTotal = ConvertPanelHeight_STR_PH(lblTotalHeight.Text)

            For X = 0 To 19

                ' File records Tile_0 to Tile_19 are scanned, and only those flagged "True" are
                ' loaded. The record number X is unrelated to the cTile slot Indx the tile lands
                ' in.
                If cmm.INI_Read("Tiles", "Tile_" & X & "_tPlaced", filePath, "") = "True" Then
                    Indx = FindAvailableTileIndex()
                    ' A return of 100 is taken to mean no free tile slot. Leaving here returns
                    ' False with the tiles loaded so far still shown, and the cursor is not reset.
                    If Indx = 100 Then
                        MsgBox("Ran out of tiles.", MsgBoxStyle.Critical, "  No More Tiles")
                        OpenOldType = False
                        Exit Function
                    End If

                    With cTile(Indx)
                        .Index = Indx

                        .Type = ConvertTileType_Num_TT(cmm.ConvertStrToInt(cmm.INI_Read("Tiles", "Tile_" & X & "_tType", filePath, "")))
                        .TileHeight = ConvertTileHeight_STR_TH(Trim(cmm.INI_Read("Tiles", "Tile_" & X & "_tHeightSTR", filePath, "")))
                        .PanelLocation = ConvertLocation_STR_PL(cmm.INI_Read("Tiles", "Tile_" & X & "_tLocationSTR", filePath, ""))
                        ' Level and StackOnLevel are assigned straight from the read text under
                        ' Option Strict Off. Non-numeric text raises an exception, which the Catch
                        ' below reports.
                        .Level = cmm.INI_Read("Tiles", "Tile_" & X & "_tLevel", filePath, "")
                        .StackOnLevel = cmm.INI_Read("Tiles", "Tile_" & X & "_tStackOnLevel", filePath, "")
                        ' The colour is stored as an OLE colour integer and converted back with
                        ' ColorTranslator.FromOle.
                        .ButtonColor = System.Drawing.ColorTranslator.FromOle(cmm.ConvertStrToInt(cmm.INI_Read("Tiles", "Tile_" & X & "_tColor", filePath, "")))
                        .ACADColor = cmm.INI_Read("Tiles", "Tile_" & X & "_tColor_ACAD", filePath, "")
                        .PartNumber = cmm.INI_Read("Tiles", "Tile_" & X & "_tPartNumber", filePath, "")
                        .Placed = True
                        ' CShort throws on empty or non-numeric text, so a missing placement value
                        ' ends the load through the Catch.
                        .PlacedLeft = CShort(cmm.INI_Read("Tiles", "Tile_" & X & "_tPlace_Left", filePath, ""))
                        .PlacedLevel = cmm.INI_Read("Tiles", "Tile_" & X & "_tPlace_Level", filePath, "")
                        .PlacedLocation = ConvertLocation_STR_PL(cmm.INI_Read("Tiles", "Tile_" & X & "_tPlace_LocationSTR", filePath, ""))
                        .PlacedTop = CShort(cmm.INI_Read("Tiles", "Tile_" & X & "_tPlace_Top", filePath, ""))
                        .Place_Type = ConvertTileType_Num_TT(cmm.ConvertStrToInt(cmm.INI_Read("Tiles", "Tile_" & X & "_tPlace_Type", filePath, "")))
                        .Technology = cmm.ConvertStrToBool(cmm.INI_Read("Tiles", "Tile_" & X & "_tTechnology", filePath, ""))
                        .Preconfigured = cmm.ConvertStrToBool(cmm.INI_Read("Tiles", "Tile_" & X & "_tPreconfigured", filePath, ""))

                        'Read Tile Sets
                        .Set1Color = System.Drawing.ColorTranslator.FromOle(cmm.ConvertStrToInt(cmm.INI_Read("Tiles", "Tile_" & X & "_SetColor4", filePath, "")))
                        ' The set colours are read in reverse key order: Set1 from SetColor4, Set2
                        ' from SetColor3, Set3 from SetColor2 and Set4 from SetColor1.
                        .Set2Color = System.Drawing.ColorTranslator.FromOle(cmm.ConvertStrToInt(cmm.INI_Read("Tiles", "Tile_" & X & "_SetColor3", filePath, "")))
                        .Set3Color = System.Drawing.ColorTranslator.FromOle(cmm.ConvertStrToInt(cmm.INI_Read("Tiles", "Tile_" & X & "_SetColor2", filePath, "")))
                        .Set4Color = System.Drawing.ColorTranslator.FromOle(cmm.ConvertStrToInt(cmm.INI_Read("Tiles", "Tile_" & X & "_SetColor1", filePath, "")))
                        ' The ACAD set colours are not read from the file; each is looked up from
                        ' the converted set colour.
                        .Set1ACADColor = cColor.FindACAD_Color(.Set1Color)
                        .Set2ACADColor = cColor.FindACAD_Color(.Set2Color)
                        .Set3ACADColor = cColor.FindACAD_Color(.Set3Color)
                        .Set4ACADColor = cColor.FindACAD_Color(.Set4Color)

                        ' The tile is shown and raised before snapping, so it is drawn above the
                        ' panel frame.
                        .Visible = True : .BringToFront()
                        ' Snapping uses the converted PanelLocation, not PlacedLocation, so the
                        ' stored left/top values can be moved by the snap.
                        Call SnapTileIntoPlace(Indx, .PanelLocation)
                    End With
                End If
            Next X
            ' The cursor is reset only on this success path.
            Me.Cursor = System.Windows.Forms.Cursors.Default
            OpenOldType = True
        Catch ex As Exception
            ' Any exception in the three passes lands here, including bad numbers and colour
            ' conversions, and the function reports False.
            MsgBox(ex.Message, MsgBoxStyle.Information, "Open File Error")
            OpenOldType = False
        End Try
    End Function

    ''' <summary>
    ''' Opens the type selected in lstTypesList through Load_PTY. It ignores the request when
    ''' nothing is selected or the selection is the type already loaded.
    ''' </summary>
    Private Sub OpenPanelTypeSelected()
        Dim strUpgradeFileName As String, fileNameWithPath As String
        Dim indexSelected As Integer

        'Has a Type been selected?
        indexSelected = lstTypesList.SelectedIndex
        ' SelectedIndex is -1 when nothing is selected, which is caught here.
        If Not indexSelected >= 0 Then
            MsgBox("Please select a panel type to open.")
            Exit Sub
        End If

        'Get the file name with Path
        strUpgradeFileName = CStr(lstTypesList.Items(indexSelected))
        ' List items are file names that include the ".pty" extension. That is why the check
        ' against the loaded type appends ".pty" to strPanelTypeName.
        fileNameWithPath = strTheProjectPath & "\" & strUpgradeFileName

        'If is the current type loaded return
        If strUpgradeFileName = (strPanelTypeName & ".pty") Then Exit Sub

        'Otherwise
        If Load_PTY(fileNameWithPath) Then
            'Restore selection status
            'Only restore the current selection after a successful open
            'Otherwise, it will likely cause a bug with a new unsaved pnt.
            lstTypesList.SelectionMode = System.Windows.Forms.SelectionMode.One
            ' Setting SelectedIndex while the list is in single-selection mode leaves only that
            ' item selected. Multi-select is then restored so the user can again pick several
            ' types for printing.
            lstTypesList.SelectedIndex = indexSelected
            lstTypesList.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended

            'Refresh panel preview
            System.Windows.Forms.Application.DoEvents()
            ' DoEvents first lets the list and form repaint, so the preview is drawn from the
            ' newly loaded panels.
            Call PicturePanelType()
        Else
            'This is new upgrade.
            'Clear the wrong prior name
            cboTypes.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' A double-click opens the item under the current selection.
    ''' </summary>
    Private Sub lstTypesList_DoubleClick(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles lstTypesList.DoubleClick
        'open the selected pty
        Call OpenPanelTypeSelected()
    End Sub

    ''' <summary>
    ''' Rebuilds SelectedTypes with one slot per list item. Only selected items are copied to their
    ''' own index; other slots stay Nothing. Returns how many were selected.
    ''' </summary>
    Private Function MultiselectedIndex() As Integer
        Dim I As Integer = lstTypesList.Items.Count - 1
        Dim X As Integer, C As Integer
        ' ReDim without Preserve clears the previous selection. Example: with 5 items and items 1
        ' and 3 selected, the array has 5 slots, slots 1 and 3 hold names, and the result is 2. An
        ' empty list gives ReDim to -1, an empty array, and 0.
        ReDim SelectedTypes(I)
        For X = 0 To I
            If lstTypesList.GetSelected(X) Then
                C = C + 1
                SelectedTypes(X) = lstTypesList.Items(X)
            End If
        Next X
        MultiselectedIndex = C
    End Function

    ''' <summary>
    ''' Builds preview row m from the option data already held in memory. Each entry c gets a part
    ''' number, side, list level and newline-joined option codes (OC), descriptions (OD) and UL
    ''' values. c starts at -1 and grows by one per qualifying item.
    ''' </summary>
    Private Sub SetupPanelOptionStructure(ByVal m As Integer)
        Dim c As Integer = -1, z As Integer
        ' These fixed levels place the top cap at 14 and panels at 11 to 13 in the option preview
        ' list.
        Dim topCapLevel As Integer = 14 'the level number in the option preview list box for the top cap
        Dim firstPanelLevel As Integer = 10 'the starting level number in the option preview list box  for panels
        Dim q As Integer, i As Integer
        ' With no frame options, row m gets a single blank entry at index 0, and no top cap, panel
        ' or tile entries are added.
        If cPanel(0).FrameON_Counter <= 0 Then
            c = c + 1

                'Panel Part Number
                ReDim Preserve PanelOptionPreview(m)
                ' Each parallel array is grown to c+1 so the same index c addresses one entry
                ' across all six arrays.
                ReDim Preserve PanelOptionPreview(m).PN(c)
                ReDim Preserve PanelOptionPreview(m).OC(c)
                ReDim Preserve PanelOptionPreview(m).OD(c)
                ReDim Preserve PanelOptionPreview(m).UL(c)
                ReDim Preserve PanelOptionPreview(m).Side(c)
                ReDim Preserve PanelOptionPreview(m).IndexLevel(c)
        Else
                ' Resizing the outer array to m keeps rows 0 to m and drops any rows beyond m.
                ReDim Preserve PanelOptionPreview(m)

                ' The top cap gets an entry only when it has option tables and its TopCap value is
                ' not "N".
                If cPanel(0).TopTrim_Gtable_Counter > 0 And cPanel(0).TopCap <> "N" Then
                    c = c + 1
                    ReDim Preserve PanelOptionPreview(m).PN(c)
                    ReDim Preserve PanelOptionPreview(m).OC(c)
                    ReDim Preserve PanelOptionPreview(m).OD(c)
                    ReDim Preserve PanelOptionPreview(m).UL(c)
                    ReDim Preserve PanelOptionPreview(m).Side(c)
                    ReDim Preserve PanelOptionPreview(m).IndexLevel(c)

                    With PanelOptionPreview(m)
                        .PN(c) = cPanel(0).pTopcapPN
                        .Side(c) = " "
                        .IndexLevel(c) = topCapLevel
                    End With

                    ' Option tables and levels are 1-based. Each table z contributes
                    ' TopTrimON_Level(z) lines.
                    For z = 1 To cPanel(0).TopTrim_Gtable_Counter
                        For q = 1 To cPanel(0).TopTrimON_Level(z)

                            ' A freshly grown string element is Nothing, and Nothing = "" is True
                            ' in VB, so the first value is stored without a leading newline.
                            If PanelOptionPreview(m).OC(c) = "" Then
                                PanelOptionPreview(m).OC(c) = cPanel(0).TopTrimOption.ONs(z, q)
                            Else
                                PanelOptionPreview(m).OC(c) = PanelOptionPreview(m).OC(c) &
                                 Environment.NewLine & cPanel(0).TopTrimOption.ONs(z, q)

                            End If

                            If PanelOptionPreview(m).OD(c) = "" Then
                                PanelOptionPreview(m).OD(c) = cPanel(0).TopTrimOption.ODs(z, q)
                            Else
                                PanelOptionPreview(m).OD(c) = PanelOptionPreview(m).OD(c) &
                                 Environment.NewLine & cPanel(0).TopTrimOption.ODs(z, q)
                            End If

                            If PanelOptionPreview(m).UL(c) = "" Then
                                PanelOptionPreview(m).UL(c) = cPanel(0).TopTrimOption.OLs(z, q)
                            Else
                                PanelOptionPreview(m).UL(c) = PanelOptionPreview(m).UL(c) &
                                 Environment.NewLine & cPanel(0).TopTrimOption.OLs(z, q)
                            End If
                        Next
                    Next
                End If
                ' Only visible panel slots 0 to 2 that have option tables get an entry, in slot
                ' order after the top cap.
                For z = 0 To 2
                    If Outsidepanel(z).Visible Then
                        If cPanel(z).GTable_Counter > 0 Then
                            c = c + 1
                            ReDim Preserve PanelOptionPreview(m).PN(c)
                            ReDim Preserve PanelOptionPreview(m).OC(c)
                            ReDim Preserve PanelOptionPreview(m).OD(c)
                            ReDim Preserve PanelOptionPreview(m).UL(c)
                            ReDim Preserve PanelOptionPreview(m).Side(c)
                            ReDim Preserve PanelOptionPreview(m).IndexLevel(c)

                            With PanelOptionPreview(m)
                                .PN(c) = cPanel(z).PartNumber
                                .Side(c) = " "
                                ' The level is z plus 11, so the base panel lands on 11 and the
                                ' second stack-on on 13.
                                .IndexLevel(c) = (z + firstPanelLevel + 1)
                            End With

                            For q = 1 To cPanel(z).GTable_Counter
                                For i = 1 To cPanel(z).FrameON_Level(q)
                                    ' Panel options with an empty code are skipped entirely. The
                                    ' top trim and tile loops do not filter them this way.
                                    If cPanel(z).sifData.ONs(q, i) <> "" Then
                                        With PanelOptionPreview(m)
                                            If .OC(c) = "" Then
                                                .OC(c) = cPanel(z).sifData.ONs(q, i)
                                            Else
                                                .OC(c) = .OC(c) & Environment.NewLine &
                                                 cPanel(z).sifData.ONs(q, i)
                                            End If

                                            If .OD(c) = "" Then
                                                .OD(c) = cPanel(z).sifData.ODs(q, i)
                                            Else
                                                .OD(c) = .OD(c) & Environment.NewLine &
                                                 cPanel(z).sifData.ODs(q, i)
                                            End If

                                            If .UL(c) = "" Then
                                                .UL(c) = cPanel(z).sifData.OLs(q, i)
                                            Else
                                                .UL(c) = .UL(c) & Environment.NewLine &
                                                 cPanel(z).sifData.OLs(q, i)
                                            End If
                                        End With
                                    End If
                                Next
                            Next
                        End If
                    End If
                Next

                ' All twenty tile slots are checked, and only placed tiles with option tables add
                ' entries after the panels.
                For z = 0 To 19
                    With cTile(z)
                        If .Placed Then
                            If .GTable_Counter > 0 Then
                                c = c + 1
                                ReDim Preserve mPanelBuilder.PanelOptionPreview(m).PN(c)
                                ReDim Preserve mPanelBuilder.PanelOptionPreview(m).OC(c)
                                ReDim Preserve mPanelBuilder.PanelOptionPreview(m).OD(c)
                                ReDim Preserve mPanelBuilder.PanelOptionPreview(m).UL(c)

                                ReDim Preserve mPanelBuilder.PanelOptionPreview(m).Side(c)
                                ReDim Preserve mPanelBuilder.PanelOptionPreview(m).IndexLevel(c)
                                With mPanelBuilder.PanelOptionPreview(m)
                                    .PN(c) = cTile(z).PartNumber
                                    ' Tiles carry a side label from their panel location, while
                                    ' the top cap and panels use a single space.
                                    .Side(c) = ConvertTileLocation_Str(cTile(z).PanelLocation)
                                    .IndexLevel(c) = cTile(z).Level

                                    For q = 1 To cTile(z).GTable_Counter
                                        For i = 1 To cTile(z).TileON_Level(q)
                                            If .OC(c) = "" Then
                                                .OC(c) = cTile(z).sifData.ONs(q, i)
                                            Else
                                                .OC(c) = .OC(c) & Environment.NewLine & _
                                                 cTile(z).sifData.ONs(q, i)
                                            End If

                                            If .OD(c) = "" Then
                                                .OD(c) = cTile(z).sifData.ODs(q, i)
                                            Else
                                                .OD(c) = .OD(c) & Environment.NewLine & _
                                                 cTile(z).sifData.ODs(q, i)
                                            End If

                                            If .UL(c) = "" Then
                                                .UL(c) = cTile(z).sifData.OLs(q, i)
                                            Else
                                                .UL(c) = .UL(c) & Environment.NewLine & _
                                                 cTile(z).sifData.OLs(q, i)
                                            End If
                                        Next
                                    Next
                                End With
                            End If
                        End If
                    End With
                Next
        End If
        ' ItemCount receives the last filled index, not a count: one entry gives 0. When nothing
        ' qualified, c stays -1 and ItemCount is left as it was.
        If c >= 0 Then mPanelBuilder.PanelOptionPreview(m).ItemCount = c

    End Sub

    ''' <summary>
    ''' Printing is allowed only for a saved, unchanged type, because the print dialog works from
    ''' the .pty files in the project folder.
    ''' </summary>
    Private Sub DoPrint()
        If Not (newType Or typeChanged) Then
            ' cPrint.DoPrint shows the print choices and returns a list index; a negative value
            ' means the user cancelled.
            SelectedListIndex = cPrint.DoPrint(strTheProjectPath, My.Resources.GALVIREX)
            If SelectedListIndex >= 0 Then
                ' The total count and selected names come from cPrint, not from this form's list.
                SetPrintVariables(cPrint.TotalPanelTypeToPrint, cPrint.SelectedTypesToPrint)
            Else
                'exit the sub, user cancels print procedure
                Exit Sub
            End If
        Else
            ' A new or changed type stops here with a prompt to save first.
            MsgBox("To print, You must save this panel type.", MsgBoxStyle.Information, STITLE)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Previews only the currently loaded type, and only when panel slot 0 or 1 is visible;
    ''' otherwise it returns without a message.
    ''' </summary>
    Private Sub DoPrintPreview()
        Dim X As Integer, sTypeName As String
        If Outsidepanel(0).Visible Or Outsidepanel(1).Visible Then
            If Not newType And typeChanged = False Then
                ' SelectedTypes is cleared to the list size, and only the slot matching the loaded
                ' type's file name is filled.
                ReDim SelectedTypes(lstTypesList.Items.Count - 1)
                sTypeName = strPanelTypeName & ".pty"
                For X = 0 To lstTypesList.Items.Count - 1
                    If sTypeName = CStr(lstTypesList.Items(X)) Then
                        SelectedTypes(X) = sTypeName
                        Exit For
                    End If
                Next X
                ' SelectedListIndex is set to 1 directly, without any dialog.
                SelectedListIndex = 1
                System.Windows.Forms.Application.DoEvents()
                ' The last list index is passed as the total, along with the array holding the
                ' single current type.
                SetPrintVariables(lstTypesList.Items.Count - 1, SelectedTypes)
            Else
                MsgBox("To preview, You must save this panel type.", MsgBoxStyle.Information, "Panel Type Preview")
                Exit Sub
            End If
        End If
    End Sub

End Class
