' Connects the builder form's property grids to the tiles, pads and panel frames, and handles the
' panel-type toolbar. When a tile property is selected or changed in ElementPropertyGrid, the code
' refreshes the tile, opens the catalog reader or the colour editor, and sets typeChanged. Pads
' and panel frames get new property objects built from their index and strsifTag3.
' ShowPropertyWindow then brings the matching grid to the front. Code sets newProperty to True
' while it repopulates a grid, so the selection handler ignores the selection events that this
' raises.
Imports System.Linq
Imports DragButton.PBDragButton
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form


#Region "Handlers"


    ''' <summary>
    ''' Every edit ends the same way, whatever property changed: ElementPropertyGrid is refreshed
    ''' and typeChanged is set to True.
    ''' </summary>
    Private Sub ElementPropertyGrid_PropertyValueChanged(ByVal s As Object, ByVal e As System.Windows.Forms.PropertyValueChangedEventArgs) Handles ElementPropertyGrid.PropertyValueChanged

        With cTile(IntcurrentTile)
            Dim PropertyName As String = e.ChangedItem.PropertyDescriptor.Name

            If PropertyName = "Color" Then
                .Refresh()
            ElseIf PropertyName = "Options" Then
                ' Special tiles have no option catalog, so they go to IncompleteOptions_tile with
                ' False and the grid is redrawn to show the result.
                If cTile(IntcurrentTile).Type = HWPAD.TileTypes.Special Then
                    IncompleteOptions_tile(IntcurrentTile, False)
                    ElementPropertyGrid.Refresh()
                End If
            ElseIf PropertyName = "Tag3" Then
                ' The new Tag3 value is kept in strsifTag3, which UpdateFrameProperty and
                ' UpdatePadProperty pass to the property objects they create.
                strsifTag3 = e.ChangedItem.Value.ToString
            End If

            PropertyWindowUpdtated(False, True)
            typeChanged = True
        End With
    End Sub


    Private Sub ElementPropertyGrid_SelectedGridItemChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.SelectedGridItemChangedEventArgs) Handles ElementPropertyGrid.SelectedGridItemChanged
        ' While code is replacing a grid's contents, this early return stops those selection
        ' changes from opening message boxes, catalog views or colour editors.
        If newProperty Then
            Exit Sub
        End If
        If Not IntcurrentTile >= 0 Then
            Exit Sub
        End If
        ' Rows labelled Pad or SIF Tag are ignored, and this check runs before PropertyDescriptor
        ' is read.
        If e.NewSelection.Label = "Pad" Or e.NewSelection.Label = "SIF Tag" Then
            Exit Sub
        End If

        Dim PropertyName As String = e.NewSelection.PropertyDescriptor.Name

        If PropertyName = "Options" Then
            If cTile(IntcurrentTile).Type = HWPAD.TileTypes.Special Then
                MsgBox("No options Available.", MsgBoxStyle.Information)
                IncompleteOptions_tile(IntcurrentTile, False)
                ElementPropertyGrid.Refresh()
            Else
                GetTileCatalogView()
            End If
            ' Selects the grid row again after the message box or catalog view has been shown.
            ElementPropertyGrid.SelectedGridItem.Select()
        ElseIf PropertyName = "Color" Then
            ' Only tiles whose Tag text is "Fabric" open the colour editor; selecting Color on any
            ' other tile does nothing.
            If cTile(IntcurrentTile).Tag.ToString = "Fabric" Then
                EditTileColor(cTile(IntcurrentTile).ButtonColor, True, False)
                ElementPropertyGrid.SelectedGridItem.Select()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The catalog reader is always called with width "36", and its last argument is True only if
    ''' TileON_Counter is positive. Complete is set after the reader returns, by reading the counter
    ''' again, so a counter that goes from 0 to 2 during the call leaves the tile complete.
    ''' </summary>
    Private Sub GetTileCatalogView()
        If cTile(IntcurrentTile).TileON_Counter > 0 Then
            GetCatalogReader(IntcurrentTile, cTile(IntcurrentTile).PartNumber, "36", False, False, True)
        Else
            GetCatalogReader(IntcurrentTile, cTile(IntcurrentTile).PartNumber, "36", False, False, False)
        End If
        If cTile(IntcurrentTile).TileON_Counter > 0 Then
            cTile(IntcurrentTile).Complete = True
        Else
            cTile(IntcurrentTile).Complete = False
        End If
    End Sub


    Private Sub mnuCatalogView_Tile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCatalogView_Tile.Click
        ' Special tiles have no catalog view, and mnuPopupTile_Opened also disables this menu item
        ' for them.
        If cTile(IntcurrentTile).Type = HWPAD.TileTypes.Special Then
            Exit Sub
        End If
        Dim sPanelWidth As String
        sPanelWidth = "36"
        If cTile(IntcurrentTile).TileON_Counter > 0 Then
            GetCatalogReader(IntcurrentTile, cTile(IntcurrentTile).PartNumber, sPanelWidth, False, False, True)
        Else
            GetCatalogReader(IntcurrentTile, cTile(IntcurrentTile).PartNumber, sPanelWidth, False, False, False)
        End If
        If bool_ShowKitPartNumbers Then
            ' With kit part numbers shown, the catalog results are copied onto the pad on the
            ' opposite side so that both pads carry the same options and completeness. A return
            ' value of 100 is treated as no pad, and nothing is copied.
            Dim padIdx As Integer = FindPad_OppositeSide_Idx(IntcurrentTile)
            If padIdx <> 100 Then
                With cTile(padIdx)
                    .sifData = cTile(IntcurrentTile).sifData
                    .TileON_Counter = cTile(IntcurrentTile).TileON_Counter
                    .TileON_Level = cTile(IntcurrentTile).TileON_Level
                    .TileOptionDescriptions = cTile(IntcurrentTile).TileOptionDescriptions
                    .TileOptions = cTile(IntcurrentTile).TileOptions
                    .GTable_Counter = cTile(IntcurrentTile).GTable_Counter
                    .Complete = cTile(IntcurrentTile).Complete
                End With

            End If
        End If
        ' Setting newProperty here makes the selection events raised by showing and refreshing the
        ' grid pass through without reopening the catalog.
        newProperty = True
        ShowPropertyWindow(False, True)
        PropertyWindowUpdtated(False, True)
        newProperty = False
    End Sub

    Private Sub UpdateFrameProperty(ByVal I As Integer)

        ' The grid is cleared first. An invisible panel, or a monolithic panel whose PopUpLocation
        ' is neither Outside nor Inside, therefore leaves the grid empty, though it is still
        ' brought to the front.
        PanelPropertyGrid.SelectedObject = Nothing
        newProperty = True
        With cPanel(I)
            If .Visible Then
                If cPanel(I).Type = cHWPanel.PanelTypes.PT_Monolithic Then
                    If PopUpLocation = PanelLocations.Outside Then
                        PanelPropertyGrid.SelectedObject = cPanelFrameProperty.Create(strsifTag3, I, PanelLocations.Outside)
                    ElseIf PopUpLocation = PanelLocations.Inside Then
                        PanelPropertyGrid.SelectedObject = cPanelFrameProperty.Create(strsifTag3, I, PanelLocations.Inside)
                    End If
                Else
                    PanelPropertyGrid.SelectedObject = cPanelFrameProperty.Create(strsifTag3, I, PanelLocations.None_TL)
                End If

                PanelPropertyGrid.Refresh()
            End If
        End With
        ShowPropertyWindow(False, False)
        newProperty = False

    End Sub


    ''' <summary>
    ''' Only a placed tile gets a pad property object and brings the tile grid forward; for an
    ''' unplaced tile the grid stays cleared.
    ''' </summary>
    Private Sub UpdatePadProperty(ByVal I As Integer)
        ElementPropertyGrid.SelectedObject = Nothing
        newProperty = True
        With cTile(I)
            If .Placed Then
                ElementPropertyGrid.SelectedObject = cPadProperty.Create(strsifTag3, I)
                ElementPropertyGrid.Refresh()
                ShowPropertyWindow(False, True)
            End If

        End With
        newProperty = False
    End Sub

    ''' <summary>
    ''' A True value for tile selects the tile grid whatever isToptrim is; otherwise isToptrim
    ''' chooses between the toptrim grid and the panel frame grid. The Properties tab is selected in
    ''' every case.
    ''' </summary>
    Private Sub ShowPropertyWindow(ByVal isToptrim As Boolean, ByVal tile As Boolean)
        If Not tile Then
            If isToptrim Then
                lblProperties.Text = "Toptrim Properties"
                ToptrimPropertyGrid.BringToFront()
            Else
                lblProperties.Text = "Panel Frame Properties"
                PanelPropertyGrid.BringToFront()
            End If
        Else
            ElementPropertyGrid.BringToFront()
            lblProperties.Text = "Tile Properties"
        End If

        C1DockingTab.SelectedTab = c1dtpProperties

    End Sub

    ''' <summary>
    ''' A True value for isFascia selects ElementPropertyGrid and overrides isToptrim; the chosen
    ''' grid gets Update followed by Refresh.
    ''' </summary>
    Private Sub PropertyWindowUpdtated(ByVal isToptrim As Boolean, ByVal isFascia As Boolean)
        If Not isFascia Then
            If isToptrim Then
                ToptrimPropertyGrid.Update()
                ToptrimPropertyGrid.Refresh()
            Else
                PanelPropertyGrid.Update()
                PanelPropertyGrid.Refresh()
            End If
        Else
            ElementPropertyGrid.Update()
            ElementPropertyGrid.Refresh()
        End If
    End Sub


    Private Sub TextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Pressing Enter saves only when cboTypes holds some text.
        If e.KeyCode = Keys.Enter Then
            If cboTypes.Text <> "" Then
                SaveFiles()
            End If
        End If


    End Sub

    Private Sub PanelTypeTooBar_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles PanelTypeTooBar.ItemClicked
        ' Toolbar commands are dispatched by the clicked item's Tag text; a tag that matches none
        ' of these branches does nothing.
        Dim tag As String = e.ClickedItem.Tag.ToString

        If tag = "Save" Then
            SaveFiles()
        ElseIf tag = "Open" Then
            If SelectedListIndex < 0 Then
                MsgBox("Please select one type to open.", MsgBoxStyle.Information, STITLE)
            Else
                OpenPanelTypeSelected()
            End If

        ElseIf tag = "Preview" Then
            ' A MultiselectedIndex result of 0 or less shows the prompt instead of the preview.
            SelectedListIndex = MultiselectedIndex()
            If SelectedListIndex > 0 Then
                SetPrintVariables(lstTypesList.Items.Count - 1, SelectedTypes)
            Else
                MsgBox("Please select panel type(s) to preview.", MsgBoxStyle.Information, STITLE)
            End If

        ElseIf tag = "Delete" Then
            Dim FileName As String
            FileName = Nothing

            ' This records whether the type currently open (strPanelTypeName plus ".pty", for
            ' example "A1.pty") is among the selected entries. The frame is cleared only if that
            ' type was selected and the deletion reports success.
            SelectedListIndex = MultiselectedIndex()
            If SelectedListIndex > 0 Then
                Dim i As Integer
                For i = 0 To lstTypesList.Items.Count - 1
                    If SelectedTypes(i) = strPanelTypeName & ".pty" Then
                        FileName = SelectedTypes(i)
                    End If

                Next
            End If

            If cmm.DeletPanelTypeSelected(lstTypesList, strTheProjectPath, strThe3DSym_Dir, strTheSIFFiles_Dir) Then
                If FileName = strPanelTypeName & ".pty" Then
                    ClearFrame()
                End If
            End If

        ElseIf tag = "Refresh" Then
            lstTypesList.Refresh()
        ElseIf tag = "Select" Then
            Dim i As Integer
            ' Select marks every entry in the type list as selected.
            For i = 0 To lstTypesList.Items.Count - 1
                lstTypesList.SetSelected(i, True)
            Next
        End If
    End Sub


    Private Sub mnuPopupTile_Opened(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPopupTile.Opened
        If cTile(IntcurrentTile).Type = HWPAD.TileTypes.Special Then
            mnuCatalogView_Tile.Enabled = False
        Else
            mnuCatalogView_Tile.Enabled = True
        End If
    End Sub


    Private Sub frmBuilder_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            ' Becoming visible with printPreview set clears the flag, so only the first
            ' reappearance after a preview is consumed here.
            If printPreview Then
                printPreview = False
                Exit Sub
            End If
        End If

    End Sub

#End Region

End Class
