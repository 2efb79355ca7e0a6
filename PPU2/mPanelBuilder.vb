' Drives the print preview, the status bar text and several string helpers over the shared state
' in mDeclare. ShowPrintPreview gathers the per-panel color labels and passes them, together with
' the preview arrays and PanelOptionPreview, to the preview class in PBPrint. FabricColorLegend
' turns ColorText into a legend string. PartNumber_XXChange masks the size digits of part numbers
' like those mPanelInfo builds. Failures are reported through message boxes.
Option Explicit On
Imports PPU2.mDeclare
Imports PBComm


Module mPanelBuilder
    ''' <summary>
    ''' Passed unchanged to LoadPrintPreview alongside the mDeclare preview arrays.
    ''' </summary>
    Public PanelOptionPreview() As PBComm.cPanelBuilder.PanelOptionPreviewType

    Public Sub ShowPrintPreview(pnlIndex As Integer)
        Dim BMP As Bitmap = My.Resources.Surface
        Try

            Dim color_text As String = ""
            Dim color_textTop As String = ""

            ' Builds two parallel semicolon lists from indices 1 to pnlIndex; for example, labels
            ' A, B and C give "A;B;C". A pnlIndex below 1 leaves both lists empty.
            For i As Integer = 1 To pnlIndex
                If color_text = "" Then
                    color_text = TileColorTextLabel(i)
                    color_textTop = TileColorTextLabelTop(i)
                Else
                    color_text &= ";" & TileColorTextLabel(i)
                    color_textTop &= ";" & TileColorTextLabelTop(i)
                End If
            Next

            Dim myPrintPreview As New PBPrint.cPanelTypePreview
            ' A False result only produces a beep, and no further detail is shown here.
            If Not myPrintPreview.LoadPrintPreview(PanelTypeBitmap, color_textTop, color_text, previewPaneltype, strFabricLegend, 760, BMP, Text_Notes, 9, pnlIndex, PreviewPanelTypeDescription, PanelOptionPreview, My.Resources.HU, strPathINI, runInsideProjectSpec, 530, False) Then
                Beep()
            End If
            myPrintPreview = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Print Preview - Error")
            EndTheProgram()
        End Try
    End Sub
    Public Sub Status_Text_Icon(ByVal StatBar As Windows.Forms.StatusStrip, ByVal txt As String, Optional ByVal imgName As Image = Nothing)
        With StatBar.Items.Item(0)
            .Text = txt
            If imgName Is Nothing Then
                .Image = My.Resources.Button_Default
            Else
                .Image = imgName
            End If
        End With
    End Sub
    Public Sub EndTheProgram()
        cColor = Nothing
    End Sub
    ''' <summary>
    ''' Produces "Text=ColorN" entries for slots 1 to 10, joined by four spaces except for a comma
    ''' before slot 6. For example: "Red=Color1    Blue=Color2 ... Grey=Color5,Tan=Color6
    ''' Pink=Color7 ...".
    ''' </summary>
    Public Function FabricColorLegend() As String
        Dim myColorLegendStr As String = ""
        For i As Integer = 1 To 10
            If myColorLegendStr = "" Then
                myColorLegendStr = ColorText(i) & "=Color" & i
            Else
                If i <= 5 Then
                    myColorLegendStr &= "    " & ColorText(i) & "=Color" & i
                ElseIf i = 6 Then
                    myColorLegendStr &= "," & ColorText(i) & "=Color" & i
                Else
                    myColorLegendStr &= "    " & ColorText(i) & "=Color" & i

                End If
            End If
        Next
        Return myColorLegendStr
    End Function

    ''' <summary>
    ''' Reads the global Err object, so its message makes sense only after an error raised under On
    ''' Error handling. Clearing Err afterwards keeps a later call from reporting the same error
    ''' again.
    ''' </summary>
    Public Sub ErrMsg(Text As String)
        MsgBox("An Error Occured when  " & Text & vbCr & vbCr & _
               "Error Description = " & Err.Description & vbCr & _
               "Error Number = " & Err.Number, _
               vbOKOnly & vbExclamation, _
               Err.Source & " - Error ")
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Masks the size field of a part number. Position 6 becomes "x" for non-door panels, and
    ''' positions 6 and 7 become "xx" for doors, chosen by cPanel(0) rather than by the text itself.
    ''' For example, "E2SP-438-BFF" gives "E2SP-x38-BFF" and "E2DS-3678-BKL" gives "E2DS-xx78-BKL".
    ''' Empty input returns "".
    ''' </summary>
    Public Function PartNumber_XXChange(ByVal PartNumberToChange As String) As String
        ' Any runtime error in this function is skipped, and execution continues at the next line.
        On Error Resume Next
        Dim xSide As String, RetStr As String
        If PartNumberToChange > "" Then
            If cPanel(0).pType <> cU2Panel.FrameTypes.Door Then
                xSide = Mid(PartNumberToChange, 6, 1)
                RetStr = PartNumberToChange
                If Trim(xSide) <> "x" Then
                    Mid(PartNumberToChange, 6, 1) = "x"
                    RetStr = PartNumberToChange
                End If
            Else
                xSide = Mid(PartNumberToChange, 6, 2)
                RetStr = PartNumberToChange
                If Trim(xSide) <> "xx" Then
                    Mid(PartNumberToChange, 6, 2) = "xx"
                    RetStr = PartNumberToChange
                End If
            End If
        Else
            RetStr = ""
        End If

        PartNumber_XXChange = RetStr


    End Function

End Module
