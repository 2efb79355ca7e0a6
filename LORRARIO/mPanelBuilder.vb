''' <summary>
''' Panel-level helpers over the shared state in mDeclare. DetectOffModalarPads checks tiles 0 to 14
''' only when cPanel(0).TopCap is "G" or "N", and returns True at the first placed tile with an
''' Off_Mdl type. ShowPrintPreview joins TileColorTextLabel and TileColorTextLabelTop entries 1 to
''' pnlIndex with ";". Unless runInsideProjectSpec is set, it passes them and the global preview
''' arrays to a PBPrint preview, beeping when that returns False and showing any exception in a
''' message box. FabricColorLegend joins ColorText 1 to 10 as name=ColorN, with a comma before the
''' sixth; ErrMsg shows and then clears Err.
''' </summary>
Module mPanelBuilder

    Public PanelOptionPreview() As PBComm.cPanelBuilder.PanelOptionPreviewType
    Public strVersion As String


    Public Function DetectOffModalarPads() As Boolean
        Dim i As Integer
        If cPanel(0).TopCap = "G" Or cPanel(0).TopCap = "N" Then   ' GPW Only
            For i = 0 To Idx_Tile14
                If cTile(i).Placed = True Then
                    Select Case cTile(i).Type
                        Case HWPAD.TileTypes.Off_Mdl_Fabric, HWPAD.TileTypes.Off_Mdl_Acoustic, _
                        HWPAD.TileTypes.Off_Mdl_Painted, HWPAD.TileTypes.Off_Mdl_Wood, _
                        HWPAD.TileTypes.Off_Mdl_Translucent, HWPAD.TileTypes.Off_Mdl_Perforated
                            Return True
                    End Select
                End If
            Next
        End If
        Return False
    End Function

    Public Function AppPath() As String
        AppPath = System.AppDomain.CurrentDomain.BaseDirectory
    End Function

    Public Function AppName() As String
        AppName = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name
    End Function

    Public Sub ShowPrintPreview(ByVal pnlIndex As Integer)
        Dim i As Integer
        Dim tType As String
        Dim tTypeTop As String
        Dim PrintPreview As PBPrint.cPanelTypePreview
        Dim surfaceColorPens As Bitmap = My.Resources.surface
        Try
            tType = ""
            tTypeTop = ""
            For i = 1 To pnlIndex
                If tType = "" Then
                    tType = TileColorTextLabel(i)
                    tTypeTop = TileColorTextLabelTop(i)
                Else
                    tType = tType & ";" & TileColorTextLabel(i)
                    tTypeTop = tTypeTop & ";" & TileColorTextLabelTop(i)
                End If
            Next

            If runInsideProjectSpec = True Then
                'This indicator is for PBPrint running Straight from Project Spec form.
                'It will use Project Spec from to print this data, so... we are not going
                'to use the following calls to display the Data in a Windows Form...
            Else
                PrintPreview = New PBPrint.cPanelTypePreview
                If PrintPreview.LoadPrintPreview(PanelTypeBitmap, tTypeTop, tType, PreviewPanelType, strFabricLegend, 710, surfaceColorPens, Text_Notes, 9, pnlIndex, PreviewPanelTypeDescription, PanelOptionPreview, My.Resources.PBHW, strPathINI, runInsideProjectSpec, 530, False) = False Then
                    Beep()
                End If
                PrintPreview = Nothing
            End If
        Catch exc As Exception
            MsgBox(exc.ToString, MsgBoxStyle.Critical, "Panel Builder - Error")
        Finally
            ' The preview window keeps the bitmap to draw its pages, so it is released here only
            ' when no preview window is opened.
            If runInsideProjectSpec Then surfaceColorPens.Dispose()
        End Try
    End Sub
    Public Function FabricColorLegend() As String
        Dim i As Integer
        Dim tmpStr As String
        tmpStr = ""
        For i = 1 To 10
            If tmpStr = "" Then
                tmpStr = ColorText(i) & "=Color" & i
            Else
                If i <= 5 Then
                    tmpStr = tmpStr & "    " & ColorText(i) & "=Color" & i
                ElseIf i = 6 Then
                    tmpStr = tmpStr & "," & ColorText(i) & "=Color" & i
                Else
                    tmpStr = tmpStr & "    " & ColorText(i) & "=Color" & i
                End If
            End If
        Next
        FabricColorLegend = tmpStr
    End Function

    Public Sub ErrMsg(ByVal Text As String)
        MsgBox("An Error Occured when  " & Text & vbCr & vbCr & "Error Description = " & Err.Description & vbCr & "Error Number = " & Err.Number, MsgBoxStyle.Exclamation, Err.Source & " - Error ")
        Err.Clear()
    End Sub


    Public Function LastChar(ByVal s As String) As String
        LastChar = s.Substring(s.Length - 1)
    End Function
End Module
