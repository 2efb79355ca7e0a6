' Prepares the print and print-preview data for saved panel types and routes the form's menu,
' toolbar, colour and type-list clicks. DoPrint or DoPrintPreview sets SelectedListIndex to the
' number of types and builds an array of type file names. SetPrintVariables then loads each named
' type in turn with Load_PTY, so the form itself becomes that type, and captures the design
' bitmap, colour labels, tile tops, fabric legend, notes and option rows into shared arrays. It
' then hides the form and calls ShowPrintPreview. The click handlers pass commands to Menu_Click,
' SaveFiles, the colour picker or OpenPanelTypeSelected.
Imports LORRARIO.mDeclare
Imports LORRARIO.mPanelInfo
Imports LORRARIO.mTileInfo
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports PBComm.cComm
Imports LORRARIO.mPanelBuilder


Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region "PanelType Pritn Preview"
    ''' <summary>
    ''' Scans every tile slot and returns the index of a placed level-1, 24-inch tile on the given
    ''' side; later matches overwrite earlier ones, so the highest matching index wins, and with no
    ''' match the result stays at its default of 0.
    ''' </summary>
    Private Function FindPadOnSupperBase(ByVal side As DragButton.PBDragButton.PanelLocations) As Integer
        Dim I As Integer
        Dim tempPadIndex As Integer
        For I = 0 To Idx_Tile14
            With cTile(I)
                If (.Placed) Then
                    If (.Level = 1 And .TileHeight = HWPAD.TileHeights.height_24in AndAlso side = .PanelLocation) Then
                        tempPadIndex = I
                    End If
                End If
            End With
        Next
        Return tempPadIndex
    End Function

    ''' <summary>
    ''' pnlIndex is the last index of pnlTypeName to scan, and SelectedListIndex must already hold
    ''' the number of non-empty names. The zero-based arrays are filled from slot 0, but the two
    ''' colour-label arrays are filled from slot 1. For example, with two names ItemCount runs 1
    ''' then 2, filling PreviewPanelType(0) and (1) and TileColorTextLabel(1) and (2).
    ''' </summary>
    Public Sub SetPrintVariables(ByVal pnlIndex As Integer, ByVal pnlTypeName() As String)
        Dim cnt As Integer
        Dim ItemCount As Integer
        Dim column As Integer
        Dim ret As Boolean = True
        ' ReDim without Preserve clears any data left from a previous print run.
        ReDim PreviewPanelType(SelectedListIndex - 1)
        ReDim TileColorTextLabel(SelectedListIndex)
        ReDim TileColorTextLabelTop(SelectedListIndex)
        ReDim PanelTypeBitmap(SelectedListIndex - 1)
        ReDim strFabricLegend(SelectedListIndex - 1, 1)
        ReDim Text_Notes(SelectedListIndex - 1, 2)
        ReDim PreviewPanelTypeDescription(SelectedListIndex - 1)
        ' Reset to one element; SetupPanelOptionStructure grows it with ReDim Preserve as each
        ' type is added.
        ReDim PanelOptionPreview(0)
        printPreview = True
        ' ItemCount advances only for non-empty names, so empty slots in pnlTypeName leave no gaps
        ' in the output arrays.
        ItemCount = 1
        For cnt = 0 To pnlIndex
            If pnlTypeName(cnt) <> "" Then
                ' The type already on the form is not reloaded, and ret keeps its last value,
                ' which is True because a failed load exits the loop.
                If pnlTypeName(cnt) <> Me.strPanelTypeName & ".pty" Then
                    ret = Load_PTY(strTheProjectPath & "\" & pnlTypeName(cnt))
                End If
                If ret Then
                    ' Lets pending paint messages run so the freshly loaded design is drawn before
                    ' the form state and bitmap are read.
                    System.Windows.Forms.Application.DoEvents()
                    ' Every read below takes the form's current state, so each one relies on
                    ' Load_PTY having just made this type current.
                    PreviewPanelType(ItemCount - 1) = strTheProjectPath & "\" & Me.strPanelTypeName & ".pty"
                    PreviewPanelTypeDescription(ItemCount - 1) = cPanel(0).TypeDescription
                    TileColorTextLabel(ItemCount) = ColorTextLabel()
                    TileColorTextLabelTop(ItemCount) = ColorTextLabelTop()
                    PanelTypeBitmap(ItemCount - 1) = cCopy.GetFormImage(Me.pnlDesign)
                    SetupPanelOptionStructure(ItemCount - 1)
                    ' Both legend columns receive the same FabricColorLegend result.
                    For column = 0 To 1
                        strFabricLegend(ItemCount - 1, column) = mPanelBuilder.FabricColorLegend()
                    Next
                    For column = 0 To 2
                        Text_Notes(ItemCount - 1, column) = Text_Note(column)
                    Next
                    ItemCount = ItemCount + 1
                    System.Windows.Forms.Application.DoEvents()
                Else
                    ' On a failed load the sub exits before hiding the form or showing the
                    ' preview, so entries filled so far stay in the arrays.
                    Exit Sub
                End If
            End If
        Next
        ' Both INI flags are written as False before the form hides and the preview opens.
        Call cmm.INI_Write("Print", "MeVisible", "False", strPathINI)
        Call cmm.INI_Write("Print", "PrintClosed", "False", strPathINI)
        Me.Visible = False
        Call mPanelBuilder.ShowPrintPreview(SelectedListIndex)
    End Sub
    ''' <summary>
    ''' Builds one option entry, PanelOptionPreview(m), for the current type. Rows are added in a
    ''' fixed order: an optional row for panel 0's NRC options, then one row per placed, captioned
    ''' tile with option tables, then one row per visible frame panel with a visible part-number
    ''' label. ItemIndex starts at -1, so the stored ItemCount is the last row index, not the count.
    ''' Three rows store 2, and no rows store -1.
    ''' </summary>
    Private Sub SetupPanelOptionStructure(ByVal m As Integer)
        Dim i As Integer
        Dim I2 As Integer
        Dim ItemIndex As Integer = -1
        Dim P As Integer
        If cPanel(0).NRCGtable_Counter > 0 And Not cPanel(0).NRCPartnumber = "" Then
            ItemIndex = ItemIndex + 1
            ' Each new row grows the outer array and every parallel inner array by one; Preserve
            ' keeps the rows already written.
            ReDim Preserve PanelOptionPreview(m)
            ReDim Preserve PanelOptionPreview(m).Side(ItemIndex)
            ReDim Preserve PanelOptionPreview(m).PN(ItemIndex)
            ReDim Preserve PanelOptionPreview(m).OC(ItemIndex)
            ReDim Preserve PanelOptionPreview(m).OD(ItemIndex)
            ReDim Preserve PanelOptionPreview(m).UL(ItemIndex)
            ReDim Preserve PanelOptionPreview(m).IndexLevel(ItemIndex)
            With PanelOptionPreview(m)
                .PN(ItemIndex) = cPanel(0).NRCPartnumber
                .Side(ItemIndex) = " "
                .IndexLevel(ItemIndex) = 0
                For I = 1 To cPanel(0).NRCGtable_Counter
                    For I2 = 1 To cPanel(0).NRCON_Level(I)
                        ' The first value is assigned directly and later ones are appended after a
                        ' newline, so "A" then "B" gives "A", newline, "B" with no leading
                        ' newline. OD and UL follow the same pattern.
                        If .OC(ItemIndex) = "" Then
                            .OC(ItemIndex) = cPanel(0).NRCOption.ONs(I, I2)
                        Else
                            .OC(ItemIndex) = .OC(ItemIndex) & System.Environment.NewLine & cPanel(0).NRCOption.ONs(I, I2)
                        End If
                        If .OD(ItemIndex) = "" Then
                            .OD(ItemIndex) = cPanel(0).NRCOption.ODs(I, I2)
                        Else
                            .OD(ItemIndex) = .OD(ItemIndex) & System.Environment.NewLine & cPanel(0).NRCOption.ODs(I, I2)
                        End If
                        If .UL(ItemIndex) = "" Then
                            .UL(ItemIndex) = cPanel(0).NRCOption.OLs(I, I2)
                        Else
                            .UL(ItemIndex) = .UL(ItemIndex) & System.Environment.NewLine & cPanel(0).NRCOption.OLs(I, I2)
                        End If
                    Next
                Next
            End With
        End If
        ' A tile adds a row only if it is placed, has a non-blank caption and has at least one
        ' option table.
        For P = 0 To Idx_Tile14
            With cTile(P)
                If (.Placed) Then
                    If (.Caption.Trim <> "" AndAlso .GTable_Counter > 0) Then
                        ItemIndex = ItemIndex + 1
                        ReDim Preserve PanelOptionPreview(m)
                        ReDim Preserve PanelOptionPreview(m).Side(ItemIndex)
                        ReDim Preserve PanelOptionPreview(m).PN(ItemIndex)
                        ReDim Preserve PanelOptionPreview(m).OC(ItemIndex)
                        ReDim Preserve PanelOptionPreview(m).OD(ItemIndex)
                        ReDim Preserve PanelOptionPreview(m).UL(ItemIndex)
                        ReDim Preserve PanelOptionPreview(m).IndexLevel(ItemIndex)
                        With PanelOptionPreview(m)
                            .PN(ItemIndex) = cTile(P).PartNumber
                            ' Side holds the tile's location as text, while the NRC and frame rows
                            ' use a single space.
                            .Side(ItemIndex) = mTileInfo.ConvertTileLocation_Str(cTile(P).PanelLocation)
                            .IndexLevel(ItemIndex) = cTile(P).Level
                            For I = 1 To cTile(P).GTable_Counter
                                For I2 = 1 To cTile(P).TileON_Level(I)
                                    If .OC(ItemIndex) = "" Then
                                        .OC(ItemIndex) = cTile(P).sifData.ONs(I, I2)
                                    Else
                                        .OC(ItemIndex) = .OC(ItemIndex) & System.Environment.NewLine & cTile(P).sifData.ONs(I, I2)
                                    End If
                                    If .OD(ItemIndex) = "" Then
                                        .OD(ItemIndex) = cTile(P).sifData.ODs(I, I2)
                                    Else
                                        .OD(ItemIndex) = .OD(ItemIndex) & System.Environment.NewLine & cTile(P).sifData.ODs(I, I2)
                                    End If
                                    If .UL(ItemIndex) = "" Then
                                        .UL(ItemIndex) = cTile(P).sifData.OLs(I, I2)
                                    Else
                                        .UL(ItemIndex) = .UL(ItemIndex) & System.Environment.NewLine & cTile(P).sifData.OLs(I, I2)
                                    End If
                                Next
                            Next
                        End With
                    End If
                End If
            End With
        Next
        ' Frame panels are walked from 7 down to 0, so their rows appear in that order.
        For P = 7 To 0 Step -1
            If cPanel(P).Visible = True Then
                If pnlPartnumber(P).Visible = True Then
                    If cPanel(P).GTable_Counter > 0 Then
                        ItemIndex = ItemIndex + 1
                        ReDim Preserve PanelOptionPreview(m)
                        ReDim Preserve PanelOptionPreview(m).Side(ItemIndex)
                        ReDim Preserve PanelOptionPreview(m).PN(ItemIndex)
                        ReDim Preserve PanelOptionPreview(m).OC(ItemIndex)
                        ReDim Preserve PanelOptionPreview(m).OD(ItemIndex)
                        ReDim Preserve PanelOptionPreview(m).UL(ItemIndex)
                        ReDim Preserve PanelOptionPreview(m).IndexLevel(ItemIndex)
                        With PanelOptionPreview(m)
                            .PN(ItemIndex) = cPanel(P).PartNumber
                            .Side(ItemIndex) = " "
                            ' The new element starts at 0 after ReDim Preserve, so this increment
                            ' gives every frame row an IndexLevel of 1.
                            .IndexLevel(ItemIndex) += 1
                            For I = 1 To cPanel(P).GTable_Counter
                                For I2 = 1 To cPanel(P).FrameON_Level(I)
                                    ' Empty option names are skipped here, while the NRC and tile
                                    ' loops append every entry.
                                    If cPanel(P).sifData.ONs(I, I2) <> "" Then
                                        If .OC(ItemIndex) = "" Then
                                            .OC(ItemIndex) = cPanel(P).sifData.ONs(I, I2)
                                        Else
                                            .OC(ItemIndex) = .OC(ItemIndex) & System.Environment.NewLine & cPanel(P).sifData.ONs(I, I2)
                                        End If
                                        If .OD(ItemIndex) = "" Then
                                            .OD(ItemIndex) = cPanel(P).sifData.ODs(I, I2)
                                        Else
                                            .OD(ItemIndex) = .OD(ItemIndex) & System.Environment.NewLine & cPanel(P).sifData.ODs(I, I2)
                                        End If
                                        If .UL(ItemIndex) = "" Then
                                            .UL(ItemIndex) = cPanel(P).sifData.OLs(I, I2)
                                        Else
                                            .UL(ItemIndex) = .UL(ItemIndex) & System.Environment.NewLine & cPanel(P).sifData.OLs(I, I2)
                                        End If
                                    End If
                                Next
                            Next
                        End With
                    End If
                End If
            End If
        Next
        ' Ensures element m exists even when no rows were added, so ItemCount can always be set.
        ReDim Preserve PanelOptionPreview(m)
        PanelOptionPreview(m).ItemCount = ItemIndex
    End Sub

    ''' <summary>
    ''' Returns "outside|inside", where each side is a comma-joined list of placed tiles' Top minus
    ''' 60, in slot order. Any location other than Inside falls into the first list. For example,
    ''' outside tops 100 and 250 and an inside top of 180 give "40,190|120".
    ''' </summary>
    Private Function ColorTextLabelTop() As String
        Dim TextLabel As String
        Dim I As Integer
        Dim insideCount As Integer
        Dim outsideCount As Integer
        Dim TempTextlabel As String = ""
        Dim TempTextlabel2 As String = ""
        Dim newTop(7) As Integer
        Dim newTop2(7) As Integer
        For I = 0 To Idx_Tile14
            With cTile(I)
                If .Placed Then
                    If .PanelLocation = DragButton.PBDragButton.PanelLocations.Inside Then
                        ' Assigning the Integer to a String variable converts it to its decimal
                        ' text.
                        newTop2(insideCount) = .Top - 60
                        If TempTextlabel2 = "" Then
                            TempTextlabel2 = newTop2(insideCount)
                        Else
                            TempTextlabel2 = TempTextlabel2 & "," & newTop2(insideCount)
                        End If
                        insideCount += 1
                    Else
                        newTop(outsideCount) = .Top - 60
                        If TempTextlabel = "" Then
                            TempTextlabel = newTop(outsideCount)
                        Else
                            TempTextlabel = TempTextlabel & "," & newTop(outsideCount)
                        End If
                        outsideCount = outsideCount + 1
                    End If
                End If
            End With
        Next
        TextLabel = TempTextlabel & "|" & TempTextlabel2
        Return TextLabel
    End Function
    ''' <summary>
    ''' Returns "outside|inside" colour labels from FindColorLabel for placed tiles, matching the
    ''' side order of ColorTextLabelTop. Tiles whose location is neither Inside nor Outside are left
    ''' out here, although ColorTextLabelTop lists them.
    ''' </summary>
    Private Function ColorTextLabel() As String
        Dim TextLabel As String
        Dim I As Integer
        Dim insideCount As Integer
        Dim outsideCount As Integer
        Dim TempTextlabel As String = ""
        Dim TempTextlabel2 As String = ""
        Dim newLabel(7) As String
        Dim newlabel2(7) As String
        For I = 0 To Idx_Tile14
            With cTile(I)
                If .Placed Then
                    If .PanelLocation = DragButton.PBDragButton.PanelLocations.Inside Then
                        newLabel(insideCount) = FindColorLabel(.ButtonColor, -1)
                        If TempTextlabel = "" Then
                            TempTextlabel = newLabel(insideCount)
                        Else
                            TempTextlabel = TempTextlabel & "," & newLabel(insideCount)
                        End If
                        insideCount += 1
                    End If
                    If .PanelLocation = DragButton.PBDragButton.PanelLocations.Outside Then
                        newlabel2(outsideCount) = FindColorLabel(.ButtonColor, -1)
                        If TempTextlabel2 = "" Then
                            TempTextlabel2 = newlabel2(outsideCount)
                        Else
                            TempTextlabel2 = TempTextlabel2 & "," & newlabel2(outsideCount)
                        End If
                        outsideCount += 1
                    End If
                End If
            End With
        Next
        ' The outside list comes first even though it is gathered into TempTextlabel2.
        TextLabel = TempTextlabel2 & "|" & TempTextlabel
        Return TextLabel
    End Function
    ''' <summary>
    ''' Printing requires the current type to be saved. cPrint.DoPrint returns the number of chosen
    ''' types, and a negative value means the dialog was cancelled.
    ''' </summary>
    Private Sub DoPrint()
        If Not newType And Not typeChanged Then
            SelectedListIndex = cPrint.DoPrint(strTheProjectPath, My.Resources.PBHW)
            If SelectedListIndex < 0 Then Exit Sub
            ' TotalPanelTypeToPrint is passed as the last index to scan in SelectedTypesToPrint.
            SetPrintVariables(cPrint.TotalPanelTypeToPrint, cPrint.SelectedTypesToPrint)
        Else
            MsgBox("To print, You must save this panel type.", MsgBoxStyle.Information, STITLE)
        End If
    End Sub
    ''' <summary>
    ''' Previews only the current type. SelectedTypes is sized to the list, and only the row whose
    ''' name matches the current .pty file is filled. The other rows stay Nothing, and
    ''' SetPrintVariables skips them because VB treats Nothing as equal to "".
    ''' </summary>
    Private Sub DoPrintPreview()
        ' Does nothing when the first outside panel is hidden.
        If Not Outsidepanel(0).Visible Then Exit Sub
        If newType = True Or typeChanged = True Then
            MsgBox("To preview, You must save this panel type.", MsgBoxStyle.Information, "Panel Type Preview")
            Exit Sub
        End If
        Dim listIndex As Integer
        ReDim SelectedTypes(Me.lstTypesList.Items.Count - 1)
        Dim tempString As String = Me.strPanelTypeName & ".pty"
        For listIndex = 0 To Me.lstTypesList.Items.Count - 1
            ' The exact file name from the list must match, including the .pty extension.
            If tempString = CStr(Me.lstTypesList.Items(listIndex)) Then
                SelectedTypes(listIndex) = tempString
                Exit For
            End If
        Next
        ' Fixed at 1 so SetPrintVariables sizes its arrays for a single type.
        SelectedListIndex = 1
        System.Windows.Forms.Application.DoEvents()
        SetPrintVariables(Me.lstTypesList.Items.Count - 1, SelectedTypes)
    End Sub
#End Region
#Region "Menu, Toolbar and field Click events"
    ''' <summary>
    ''' Dispatches on the clicked item's Tag text. On Error Resume Next makes an item with no Tag,
    ''' or an unhandled error raised in any called routine, move on to the next statement instead of
    ''' stopping.
    ''' </summary>
    Private Sub MnuToolBar_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MnuToolBar.ItemClicked
        On Error Resume Next

        Select Case e.ClickedItem.Tag.ToString
            Case "New" : Call Menu_Click("NEW")
            Case "Open" : Call Menu_Click("Open")
            Case "Save" : Call SaveFiles()
            Case "Print" : Call DoPrint()
            Case "Preview" : Call DoPrintPreview()
            Case "PN" : Call Menu_Click("PN")
            Case "Graph" : Call Menu_Click("Graph")
            ' Toggles whether kit part numbers are shown, then redraws through ViewKit.
            Case "Kit" : bool_ShowKitPartNumbers = Not bool_ShowKitPartNumbers : Call Me.ViewKit()
            Case "OnTop" : Call Menu_Click("OnTop")
            Case "Status" : Call Menu_Click("StatusBar")
            Case "Help" : Call Menu_Click("Help")
            Case "Exit" : Call Me.Close()
            ' Mirrors the button's new checked state into boolCatalogView and saves it under
            ' Options in the INI file.
            Case "Catalog"
                btCatalogView.Checked = Not btCatalogView.Checked
                boolCatalogView = btCatalogView.Checked
                cmm.INI_Write("Options", "Catalog View", boolCatalogView, strPathINI)

        End Select

    End Sub

    ''' <summary>
    ''' Cancel is cleared after the options dialog so a cancellation made there does not carry into
    ''' later actions.
    ''' </summary>
    Private Sub mnuPanelOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPanelOptions.Click
        Call ShowPanelOptions(False)
        If Cancel Then Cancel = False
    End Sub

    Private Sub mnuCPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCPanel.Click
        Call ShowPanelOptions(False)
        If Cancel Then Cancel = False
    End Sub

    ''' <summary>
    ''' Sends the ten palette colours as space-separated OLE colour values and their labels in upper
    ''' case to the colour picker. If the user confirms, it applies the new colour to tiles, panel
    ''' 0's frame colour or the status-bar swatch, depending on the flags, and copies the edited
    ''' palette back. TopMost is turned off while the picker is open and then restored from
    ''' boolAlwaysOnTop.
    ''' </summary>
    Private Sub EditTileColor(ByVal LoadColor As Color, ByVal EditTile As Boolean, ByVal EditFrame As Boolean)
        Dim paletteLabels, paletteColors As String
        Dim I As Int16
        paletteColors = "" : paletteLabels = "" : Me.TopMost = False
        ' Palette entries use slots 1 to 10.
        For I = 1 To 10
            If paletteColors = "" Then
                paletteColors = ColorTranslator.ToOle(ColorColor(I))
            Else
                paletteColors = paletteColors & " " & ColorTranslator.ToOle(ColorColor(I))
            End If
        Next
        For I = 1 To 10
            If I = 1 Then
                paletteLabels = UCase(ColorText(I))
            Else
                paletteLabels = paletteLabels & " " & UCase(ColorText(I))
            End If
        Next
        Call cColor.LoadColorPicker(LoadColor, paletteColors, paletteLabels)
        If cColor.OkToChangeColor Then
            If EditTile Then
                For I = 0 To Idx_Tile14
                    If cTile(I).Placed Then
                        ' Every placed tile that had the old colour is recoloured, and its ACAD
                        ' colour is looked up again to match.
                        If cTile(I).ButtonColor = cColor.PreviouseColor Then
                            cTile(I).ButtonColor = cColor.ColorToChangeTo
                            cTile(I).ACADColor = cColor.FindACAD_Color(cColor.ColorToChangeTo)
                        End If
                    End If
                Next I
                ' The current tile gets the new colour even when its colour differed from
                ' PreviouseColor.
                cTile(IntcurrentTile).ButtonColor = cColor.ColorToChangeTo
                cTile(IntcurrentTile).ACADColor = cColor.FindACAD_Color(cColor.ColorToChangeTo)
            ElseIf EditFrame Then
                ' PopUpLocation picks which side's colour changes; any other location leaves the
                ' frame as it is.
                If PopUpLocation = DragButton.PBDragButton.PanelLocations.Outside Then
                    cPanel(0).PanelColor = cColor.ColorToChangeTo
                    cPanel(0).OutsidePanel_Color = cColor.ColorToChangeTo
                    Outsidepanel(selectedPanelIndex).BackColor = cColor.ColorToChangeTo
                ElseIf PopUpLocation = DragButton.PBDragButton.PanelLocations.Inside Then
                    cPanel(0).PanelColor = cColor.ColorToChangeTo
                    cPanel(0).InsidePanel_Color = cColor.ColorToChangeTo
                    Insidepanel(selectedPanelIndex).BackColor = cColor.ColorToChangeTo
                End If
            Else
                picStatusBarColor.BackColor = cColor.ColorToChangeTo
            End If
            ' The picker may have edited the palette, so its ten colours and labels replace the
            ' form's copies.
            For I = 1 To 10
                ColorColor(I) = cColor.ColorPal_Color(I)
                ColorText(I) = cColor.ColorPal_Label(I)
            Next
        End If
        If boolAlwaysOnTop Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If
    End Sub

    Private Sub mnuEditColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditColor.Click
        ' Marks that a tile colour is being edited, and the current tile's colour seeds the
        ' picker.
        boolEditingTileColor = True
        Call EditTileColor(cTile(IntcurrentTile).ButtonColor, True, False)

    End Sub

    Private Sub picStatusBarColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picStatusBarColor.Click
        ' With both edit flags False, EditTileColor applies the chosen colour to the status-bar
        ' swatch only.
        boolEditingTileColor = False
        Call EditTileColor(picStatusBarColor.BackColor, False, False)
    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        Call SaveFiles()
    End Sub

    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        Call Menu_Click("Open")
    End Sub

    Private Sub lstTypesList_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstTypesList.KeyDown
        Select Case e.KeyCode
            ' Delete passes the list and the project, 3D symbol and SIF folders to
            ' cmm.DeletPanelTypeSelected.
            Case Keys.Delete : cmm.DeletPanelTypeSelected(lstTypesList, strTheProjectPath, strThe3DSym_Dir, strTheSIFFiles_Dir)
            Case Keys.Enter
                ' Enter opens a type only when SelectedListIndex is not negative.
                If SelectedListIndex < 0 Then Exit Sub
                Call OpenPanelTypeSelected()
        End Select
    End Sub

    Private Sub lstTypesList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstTypesList.DoubleClick
        Call OpenPanelTypeSelected()
    End Sub

    ''' <summary>
    ''' Opens the first selected list row, unless it is already the current type. A failed load
    ''' clears the type combo. After a successful load, the list is collapsed to that one row, the
    ''' design is redrawn and the combo shows the name without its extension, so "Door.pty" becomes
    ''' "Door".
    ''' </summary>
    Private Sub OpenPanelTypeSelected()
        Dim index As Integer = lstTypesList.SelectedIndex
        If index < 0 Then
            MsgBox("Please select a panel type to open.")
            Exit Sub
        End If
        Dim fileName As String = lstTypesList.Items(index)
        Dim sourceFilePath As String = strTheProjectPath & "\" & fileName
        If fileName = Me.strPanelTypeName & ".pty" Then Exit Sub
        If Not Load_PTY(sourceFilePath) Then
            Me.cboTypes.Text = ""
            Exit Sub
        End If
        ' Switching to single selection drops any other selected rows, and multi-selection is then
        ' restored with only the opened row selected.
        lstTypesList.SelectionMode = SelectionMode.One
        lstTypesList.SelectedIndex = index
        lstTypesList.SelectionMode = SelectionMode.MultiExtended
        System.Windows.Forms.Application.DoEvents()
        Call Me.PicturePanelType()
        Me.cboTypes.Text = fileName.Substring(0, fileName.Length - 4)
    End Sub
    ''' <summary>
    ''' Returns how many rows are selected and stores each selected name at its own list position in
    ''' SelectedTypes, leaving unselected positions as Nothing. This is the same sparse layout
    ''' SetPrintVariables expects.
    ''' </summary>
    Private Function MultiselectedIndex() As Integer
        Dim listIndex As Integer
        Dim tempcount As Integer
        ReDim SelectedTypes(lstTypesList.Items.Count - 1)
        For listIndex = 0 To lstTypesList.Items.Count - 1
            If lstTypesList.GetSelected(listIndex) = True Then
                tempcount = tempcount + 1
                SelectedTypes(listIndex) = lstTypesList.Items(listIndex)
            End If
        Next
        Return tempcount
    End Function

    Private Sub mnuCOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' A negative SelectedListIndex means nothing is selected, so the user is told to choose
        ' one type first.
        If SelectedListIndex < 0 Then
            MsgBox("Please select one type to open.")
            Exit Sub
        End If
        Call OpenPanelTypeSelected()
    End Sub
    Private Sub mnuRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Only repaints the list; it does not reread the project folder.
        lstTypesList.Refresh()
    End Sub
    Private Sub mnuSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Selects every row in the list.
        Dim listIndex As Integer
        For listIndex = 0 To lstTypesList.Items.Count - 1
            lstTypesList.SetSelected(listIndex, True)
        Next
    End Sub
#End Region


End Class
