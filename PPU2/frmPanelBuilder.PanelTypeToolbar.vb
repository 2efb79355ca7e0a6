' Routes the panel-type toolbar, the tile popup menu and the form's visibility change. Each
' toolbar click is dispatched on the clicked item's Tag text to save, open, preview, delete,
' refresh or select all panel types in the type list. Open and Preview first check for a selection
' and otherwise show a message.
Imports System.Data.OleDb
Imports PBComm
Imports U2PAD

Partial Public Class frmPanelBuilder
    Inherits System.Windows.Forms.Form

#Region "Declarations"
#End Region

#Region "Event Procedures"
    Private Sub PanelTypeToolBar_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles PanelTypeTooBar.ItemClicked
        ' A Tag value matching none of these cases does nothing.
        Select Case e.ClickedItem.Tag.ToString
            Case "Save"
                SaveFiles()
            Case "Open"
                If SelectedListIndex >= 0 Then
                    OpenPanelTypeSelected()
                Else
                    MsgBox("Please select one type to open.", MsgBoxStyle.Information, STITLE)
                End If
            Case "Preview"
                ' Preview recomputes the selection from the multiselect state before testing it,
                ' then passes the list's last index and SelectedTypes on.
                SelectedListIndex = MultiselectedIndex()
                If SelectedListIndex > 0 Then
                    SetPrintVariables(lstTypeslist.Items.Count - 1, SelectedTypes)
                Else
                    MsgBox("Please select panel type(s) to preview.", MsgBoxStyle.Information, STITLE)
                End If
            Case "Delete"
                ' The frame is cleared only when the delete call reports success.
                If cmm.DeletPanelTypeSelected(lstTypeslist, strTheProjectPath, strThe3DSym_Dir, strTheSIFFiles_Dir) Then
                    CheckFrameAndClear()
                End If
            Case "Refresh"
                lstTypeslist.Refresh()
            Case "Select"
                Dim m As Integer
                ' Selects items 0 through Count-1; an empty list runs no iterations.
                For m = 0 To lstTypeslist.Items.Count - 1
                    lstTypeslist.SetSelected(m, True)
                Next
        End Select
    End Sub

    Private Sub mnuPopupTile_Opened(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPopupTile.Opened
        ' The item is reset on every opening, so the previous tile's state never carries over.
        If cTile(intCurrentTile).Type = TileTypes.Special_Base Or cTile(intCurrentTile).Type = TileTypes.Special_Upper Then
            mnuCatalogView_Tile.Enabled = False
        Else
            mnuCatalogView_Tile.Enabled = True
        End If
    End Sub

    Private Sub frmPanelBuilder_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            ' Clears the preview flag once the form is shown again.
            If PrintPreview Then
                PrintPreview = False
            End If
        End If
    End Sub

#End Region

End Class
