''' <summary>
''' Provides helpers that read the shared state declared in mDeclare. ShowPrintPreview joins the
''' per-panel color labels and passes them, with the preview arrays, to the print preview component,
''' while FabricColorLegend formats the color names. TileToFloor and TileAtBottom scan the 20 cTile
''' slots against the first outside panel's bottom edge and return the first matching index, or -1
''' if none matches. An empty slot raises an exception.
''' </summary>
Module mPanelBuilder

    Public PanelOptionPreview() As PBComm.cPanelBuilder.PanelOptionPreviewType
    Public Sub ShowPrintPreview(ByVal pnlIndex As Integer)
        Dim imp As System.Drawing.Bitmap = System.Drawing.Bitmap.FromHicon(My.Resources.Surface.GetHicon)
        Dim I As Integer
        Try

            Dim tmpTileColorText As String = ""
            Dim tmpTileColorTextTop As String = ""
            ' Labels 1 through pnlIndex are joined with semicolons, so "A" and "B" with pnlIndex 2
            ' give "A;B". Slot 0 is skipped. Because the test is on the text built so far, an
            ' empty first label makes the next one start without a separator.
            For I = 1 To pnlIndex
                If tmpTileColorText = "" Then
                    tmpTileColorText = TileColorTextLabel(I)
                    tmpTileColorTextTop = TileColorTextLabelTop(I)
                Else
                    tmpTileColorText = tmpTileColorText & ";" & TileColorTextLabel(I)
                    tmpTileColorTextTop = tmpTileColorTextTop & ";" & TileColorTextLabelTop(I)
                End If
            Next

            Dim cPreview As New PBPrint.cPanelTypePreview
            If cPreview.LoadPrintPreview(PanelTypeBitmap, tmpTileColorTextTop, tmpTileColorText, _
            PreviewPanelType, strFabricLegend, 760, imp, Text_Notes, 9, pnlIndex, PreviewPanelTypeDescription, _
              PanelOptionPreview, My.Resources.GALVIREX, strPathINI, runInsideProjectSpec, 530, False) = False Then
                Beep()
            End If
            cPreview = Nothing

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Print Preview - Error")
        End Try
    End Sub

    Public Function FabricColorLegend() As String
        Dim tmpStr = ""

        For i = 1 To 10
            ' Only i = 1 takes this branch, since "=Color1" makes the text non-empty even for an
            ' empty label. Four spaces join the items except before item 6, which gets a comma,
            ' giving two groups of five.
            If tmpStr = "" Then
                tmpStr = ColorText(i) & "=Color" & i
            Else
                If i <= 5 Then
                    tmpStr = tmpStr & "    " & ColorText(i) & "=Color" & i
                Else
                    If i = 6 Then
                        tmpStr = tmpStr & "," & ColorText(i) & "=Color" & i
                    Else
                        tmpStr = tmpStr & "    " & ColorText(i) & "=Color" & i
                    End If
                End If
            End If

        Next i

        Return tmpStr
    End Function

    Public Sub Status_Text_Icon(ByVal StatBar As System.Windows.Forms.StatusStrip, ByVal txt As String, Optional ByVal imgName As System.Drawing.Image = Nothing)
        Dim stimage As System.Windows.Forms.ToolStripItem = StatBar.Items(0)
        stimage.Text = txt
        If imgName Is Nothing Then
            stimage.Image = My.Resources.Button_Default
        Else
            stimage.Image = imgName
        End If
        stimage = Nothing
    End Sub


    Public Function FindPartNumber_Full(ByVal PartNumberToChange As String, ByVal TheWidth As String) As String
        Dim tInt As Integer = InStr(UCase(PartNumberToChange), "XX")

        If tInt > 0 Then
            ' InStr finds only the first XX, in any case. The Mid statement overwrites at most two
            ' characters and never changes the length: "AB-XX-C" with "36" gives "AB-36-C", with
            ' "8" gives "AB-8X-C", and "360" uses only "36".
            Mid(PartNumberToChange, tInt, 2) = TheWidth
            FindPartNumber_Full = PartNumberToChange
        Else
            FindPartNumber_Full = PartNumberToChange
        End If
    End Function

    Public Function TileToFloor(ByVal PlacedPanelLocation As DragButton.PBDragButton.PanelLocations) As Short
        Dim I As Short
        TileToFloor = -1
        For I = 0 To 19
            If cTile(I).Placed And ((cTile(I).PanelLocation) = PlacedPanelLocation) Then
                ' The limit is the bottom of Outsidepanel(0) for every side, plus panelTop plus
                ' one. With Height 240, Top 10 and panelTop 0 the limit is 251, so a TH_48 tile
                ' (144) at Top 108 ends at 252 and matches.
                If cTile(I).TileHeight + cTile(I).Top > Outsidepanel(0).Height + Outsidepanel(0).Top + panelTop + 1 Then  'HolderUpDown
                    ' Added the 1 point to prevent purple tiles because of the rounding error in conversion
                    TileToFloor = I
                    Exit For
                End If
            End If
        Next I
    End Function
    Public Function TileAtBottom(ByVal PlacedSide As DragButton.PBDragButton.PanelLocations) As Short
        Dim I As Short
        TileAtBottom = -1
        For I = 0 To 19
            ' Tiles 24 high or less are skipped, and the bottom must equal the limit exactly. In
            ' the example above, a tile ending at 251 matches here but not in TileToFloor.
            If cTile(I).Placed And ((cTile(I).PanelLocation) = PlacedSide) And cTile(I).Height > 24 Then
                If cTile(I).Height + cTile(I).Top = Outsidepanel(0).Height + Outsidepanel(0).Top + panelTop + 1 Then  'HolderUpDown
                    ' Added the 1 point to prevent purple tiles because of the rounding error in conversion
                    TileAtBottom = I
                    Exit For
                End If
            End If
        Next I
    End Function
End Module
