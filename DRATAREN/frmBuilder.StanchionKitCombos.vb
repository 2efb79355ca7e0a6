' Keeps two parallel sets of combo boxes consistent: the mnu-prefixed boxes that edit the
' stanchion kit at currentStanchionIndex, and the dialog boxes (cboKits, cboStanchionWidth,
' cboAccessoryFun) that set up a new kit. Widths 24–42 pair with kits G, M and P, and widths 48–72
' pair with kits H, N, P and Q. A width change can swap the kit list, and changing a kit's text
' raises that box's kit handler, which refills the accessory list (the menu handler also refills
' the width and function-option lists). Each handler puts back an earlier value when its box is
' emptied. Menu-side changes are written into cStanchionKit, its part-number label and the
' PropertyGrid only when currentStanchionIndex is not negative.
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    Private Sub mnuCboStanchionwidth_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCboStanchionwidth.TextChanged
        ' A Static is set only on the first call, and is then updated with each non-empty width.
        ' An emptied box therefore gets back the previous width.
        Static Pervious As String = mnuCboStanchionwidth.Text

        'check if current text is set to empty, put back the previous value
        If (mnuCboStanchionwidth.Text = "") Then mnuCboStanchionwidth.Text = Pervious Else Pervious = mnuCboStanchionwidth.Text
        ' From here on, errors are skipped, for example CInt on an empty or non-numeric
        ' SavedStanchionWidthText, or an out-of-range kit index.
        On Error Resume Next

        'check for options of accessory functionality
        With mnuCboKits
            If .Text <> "" Then 'if something is selected
                ' Kit P fits both width ranges, so it stays selected and only its list is swapped,
                ' and only when the width crosses the 42/48 boundary. Example: saved "36", new
                ' "54": CInt gives 36, which is <= 42, so the list becomes H, N, P, Q with P
                ' reselected.
                Select Case .Text
                    Case "Kit - P"
                        'update the type
                        Select Case mnuCboStanchionwidth.Text
                            Case "48", "54", "60", "66", "72"
                                If CInt(SavedStanchionWidthText) <= 42 Then
                                    .Items.Clear()
                                    .Items.AddRange(New Object() {"Kit - H", "Kit - N", "Kit - P", "Kit - Q"})
                                    .SelectedItem = "Kit - P"
                                End If
                            Case "24", "30", "36", "42"
                                If CInt(SavedStanchionWidthText) >= 48 Then
                                    .Items.Clear()
                                    .Items.AddRange(New Object() {"Kit - G", "Kit - M", "Kit - P"})
                                    .SelectedItem = "Kit - P"
                                End If
                        End Select

                    ' G and M fit only narrow widths, so a wide width replaces the list with the
                    ' wide kits and selects the first, "Kit - H".
                    Case "Kit - G", "Kit - M"
                        Select Case mnuCboStanchionwidth.Text
                            Case "48", "54", "60", "66", "72"
                                .Items.Clear()
                                .Text = ""
                                .Items.AddRange(New Object() {"Kit - H", "Kit - N", "Kit - P", "Kit - Q"})
                                .SelectedIndex = 0
                        End Select

                    ' H, N and Q fit only wide widths, so a narrow width switches to the narrow
                    ' list and selects "Kit - G".
                    Case "Kit - H", "Kit - N", "Kit - Q"
                        Select Case mnuCboStanchionwidth.Text
                            Case "24", "30", "36", "42"
                                .Items.Clear()
                                .Text = ""
                                .Items.AddRange(New Object() {"Kit - G", "Kit - M", "Kit - P"})
                                .SelectedIndex = 0
                        End Select
                End Select
            Else
                ' No kit chosen yet: the list for the width's range is appended and its first kit
                ' selected. A width outside both ranges adds nothing.
                Select Case mnuCboStanchionwidth.Text
                    Case "24", "30", "36", "42"
                        .Items.AddRange(New Object() {"Kit - G", "Kit - M", "Kit - P"})
                        .SelectedIndex = 0
                    Case "48", "54", "60", "66", "72"
                        .Items.AddRange(New Object() {"Kit - H", "Kit - N", "Kit - P", "Kit - Q"})
                        .SelectedIndex = 0
                End Select
            End If
        End With

        'save prev size
        SavedStanchionWidthText = mnuCboStanchionwidth.Text

        'update the model incase something has gone wrong
        If currentStanchionIndex >= 0 Then
            ' The model takes the converted width, the kit is resized to the base, and the grid is
            ' redrawn to show the new values. With no kit selected, only the kit list changes.
            cStanchionKit(currentStanchionIndex).kitWidth = ConvertStorageWidth_Str_BW(mnuCboStanchionwidth.Text)
            ResizeStanchionKitToTheBase()
            PropertyGrid.Refresh()
        End If

    End Sub
    ''' <summary>
    ''' Nothing here reassigns pervious, so an emptied box gets back the text it had on the first
    ''' call.
    ''' </summary>
    Private Sub mnucboAccessoryFun_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnucboAccessoryFun.TextChanged
        Static pervious As String = mnucboAccessoryFun.Text
        If (mnucboAccessoryFun.Text = "") Then
            mnucboAccessoryFun.Text = pervious
        End If

        On Error Resume Next
        If currentStanchionIndex >= 0 Then
            With cStanchionKit(currentStanchionIndex)
                .AccessoryFunctionality = ConvertAccessoryFunction_Str_AF(mnucboAccessoryFun.Text)
                ' The part number is recomputed and stored after the new accessory function.
                ' StanchionKitOptionsIncomplete then runs, and the label shows that stored number.
                .Partnumber = StanchionKitsPartnumber(currentStanchionIndex)
                Call StanchionKitOptionsIncomplete(currentStanchionIndex)
                lblStanchionKitPartnumber(currentStanchionIndex).Text = .Partnumber
            End With
            PropertyGrid.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the function options for the current kit. G, H, P and Q allow three orientations,
    ''' and M and N allow only InLine. The first entry is then selected.
    ''' </summary>
    Private Sub mnuCboStanchionFunctionOption_AddItem()
        With mnuCboStanchionFunctionOption
            .Items.Clear()
            Select Case mnuCboKits.Text
                Case "Kit - G", "Kit - H", "Kit - P", "Kit - Q"
                    .Items.AddRange(New Object() {"InLine", "DualLeft", "DualRight"})
                Case "Kit - M", "Kit - N"
                    .Items.Add("InLine")
            End Select
            .SelectedIndex = 0
        End With
    End Sub
    ''' <summary>
    ''' Appends without clearing, so callers must clear Items first, as mnucboKits_TextChanged does.
    ''' </summary>
    Private Sub mnuCboStanchionwidth_AddItem()
        'Stanchion with size selection
        With mnuCboStanchionwidth
            Select Case mnuCboKits.Text
                Case "Kit - M", "Kit - G"
                    .Items.AddRange(New Object() {"24", "30", "36", "42"})
                Case "Kit - N", "Kit - H", "Kit - Q"
                    .Items.AddRange(New Object() {"48", "54", "60", "66", "72"})
                Case "Kit - P"
                    ' Kit P in InLine orientation is limited to the narrow widths. Every other
                    ' orientation gets the full 24–72 range. The error guard covers a negative
                    ' currentStanchionIndex.
                    On Error Resume Next
                    If cStanchionKit(currentStanchionIndex).Orientation = StanchionKit.FunctionOption.InLine Then
                        .Items.AddRange(New Object() {"24", "30", "36", "42"})
                    Else
                        .Items.AddRange(New Object() {"24", "30", "36", "42", "48", "54", "60", "66", "72"})
                    End If
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Maps a kit name to its accessory choices. An unknown or empty name falls to Case Else, so
    ''' the result is never empty and index 0 is always valid for the caller.
    ''' </summary>
    Private Function cboKitItems(ByVal tx As String) As String()
        Select Case tx
            Case "Kit - G", "Kit - H"
                Return New String() {"NO ACCY"}

            Case "Kit - M", "Kit - N"
                Return New String() {"SNG ACCY RT", "SNG ACCY LF", "DBL ACCY RT", "DBL ACCY LF", "NO ACCY LF", "NO ACCY RT"}

            Case "Kit - P", "Kit - Q"
                Return New String() {"NO ACCY", "SNG ACCY RT", "SNG ACCY LF", "SNG ACCY PR", "DBL ACCY RT", "DBL ACCY LF", "DBL ACCY PR"}

            Case Else
                Return New String() {"NO ACCY"}

        End Select
    End Function
    ''' <summary>
    ''' Menu-side kit change. The accessory list is emptied before the kit text is checked, then
    ''' rebuilt from the kit. The width and function-option lists follow, and finally the selected
    ''' kit's record is updated.
    ''' </summary>
    Private Sub mnucboKits_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCboKits.TextChanged

        mnucboAccessoryFun.Items.Clear()
        mnucboAccessoryFun.Text = ""

        ' pervious keeps the first-seen kit text, since nothing here reassigns it.
        Static pervious As String = mnuCboKits.Text
        If (mnuCboKits.Text = "") Then
            mnuCboKits.Text = pervious
        End If

        mnucboAccessoryFun.Items.AddRange(cboKitItems(mnuCboKits.Text.Trim))
        ' Selecting the first accessory raises mnucboAccessoryFun_TextChanged, which writes that
        ' accessory into the current kit.
        mnucboAccessoryFun.SelectedIndex = 0
        ' Clearing is needed here because mnuCboStanchionwidth_AddItem only appends.
        mnuCboStanchionwidth.Items.Clear()
        mnuCboStanchionwidth_AddItem()
        mnuCboStanchionFunctionOption_AddItem()

        On Error Resume Next
        If currentStanchionIndex >= 0 Then
            With cStanchionKit(currentStanchionIndex)
                ' The configuration is stored before the part number is recomputed, using the same
                ' sequence as the accessory handler.
                .Configuration = ConvertStanchionKits_str_kit(mnuCboKits.Text.Trim)
                .Partnumber = StanchionKitsPartnumber(currentStanchionIndex)
                Call StanchionKitOptionsIncomplete(currentStanchionIndex)
                lblStanchionKitPartnumber(currentStanchionIndex).Text = .Partnumber
            End With
            PropertyGrid.Refresh()
        End If
    End Sub


    ''' <summary>
    ''' Dialog-side accessory change. No kit record is touched: the kit and accessory texts go to
    ''' SetStanchionKitFunctionOption, and the caption is refreshed.
    ''' </summary>
    Private Sub cboAccessoryFun_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAccessoryFun.TextChanged
        Static pervious As String = cboAccessoryFun.Text
        If (cboAccessoryFun.Text = "") Then
            cboAccessoryFun.Text = pervious
        End If
        SetStanchionKitFunctionOption(cboKits.Text, cboAccessoryFun.Text)
        Call updateFuncationOptionCaption()
    End Sub
    ''' <summary>
    ''' Dialog counterpart of mnucboKits_TextChanged. It refills only the accessory list and
    ''' refreshes the caption, without rebuilding width or function-option lists or writing a kit
    ''' record.
    ''' </summary>
    Private Sub cboKits_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboKits.TextChanged

        cboAccessoryFun.Items.Clear()
        cboAccessoryFun.Text = ""
        Static pervious As String = cboKits.Text
        If (cboKits.Text = "") Then
            cboKits.Text = pervious
        End If
        cboAccessoryFun.Items.AddRange(cboKitItems(cboKits.Text.Trim))
        cboAccessoryFun.SelectedIndex = 0
        Call updateFuncationOptionCaption()

    End Sub
    ''' <summary>
    ''' Shared by several boxes. Every keypress is marked handled, so typed characters never reach
    ''' the box and values can come only from the lists.
    ''' </summary>
    Private Sub cboAccessoryFun_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboStanchionHeight.KeyPress, cboAccessoryFun.KeyPress, cboKits.KeyPress, cboStanchionWidth.KeyPress, cboOverheadWidth.KeyPress, cboOverheadUnit.KeyPress, mnuCboOverheadType.KeyPress
        e.Handled = True
    End Sub
    Private Sub cboStanchionWidth_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStanchionWidth.TextChanged
        ' Unlike the menu width handler, Pervious here is never reassigned after the first call.
        Static Pervious As String = cboStanchionWidth.Text
        ' This Static copies SavedStanchionWidthText once, on the first call, and then tracks only
        ' this box. The dialog's boundary checks therefore don't share state with the menu
        ' handler.
        Static SavedDialogWidthText As String = SavedStanchionWidthText

        'check if current text is set to empty, put back the previous value
        If (cboStanchionWidth.Text = "") Then cboStanchionWidth.Text = Pervious

        'check for options of accessory functionality
        With cboKits
            If .Text <> "" Then 'if something is selected
                Select Case .Text
                    Case "Kit - P"
                        'update the type
                        Select Case cboStanchionWidth.Text
                            Case "48", "54", "60", "66", "72"
                                ' This is the same boundary check as the menu width handler, using
                                ' this box's own saved width.
                                If CInt(SavedDialogWidthText) <= 42 Then
                                    .Items.Clear()
                                    .Items.AddRange(New Object() {"Kit - H", "Kit - N", "Kit - P", "Kit - Q"})
                                    .SelectedItem = "Kit - P"
                                End If
                            Case "24", "30", "36", "42"
                                If CInt(SavedDialogWidthText) >= 48 Then
                                    .Items.Clear()
                                    .Items.AddRange(New Object() {"Kit - G", "Kit - M", "Kit - P"})
                                    .SelectedItem = "Kit - P"
                                End If
                        End Select

                    Case "Kit - G", "Kit - M"
                        Select Case cboStanchionWidth.Text
                            Case "48", "54", "60", "66", "72"
                                .Items.Clear()
                                .Text = ""
                                .Items.AddRange(New Object() {"Kit - H", "Kit - N", "Kit - P", "Kit - Q"})
                                .SelectedIndex = 0
                        End Select

                    Case "Kit - H", "Kit - N", "Kit - Q"
                        Select Case cboStanchionWidth.Text
                            Case "24", "30", "36", "42"
                                .Items.Clear()
                                .Text = ""
                                .Items.AddRange(New Object() {"Kit - G", "Kit - M", "Kit - P"})
                                .SelectedIndex = 0
                        End Select
                End Select
            Else
                ' Same first-fill rule as the menu handler: the list matching the width range is
                ' appended and its first kit selected.
                Select Case cboStanchionWidth.Text
                    Case "24", "30", "36", "42"
                        .Items.AddRange(New Object() {"Kit - G", "Kit - M", "Kit - P"})
                        .SelectedIndex = 0
                    Case "48", "54", "60", "66", "72"
                        .Items.AddRange(New Object() {"Kit - H", "Kit - N", "Kit - P", "Kit - Q"})
                        .SelectedIndex = 0
                End Select
            End If
        End With

        'save prev size
        SavedDialogWidthText = cboStanchionWidth.Text

        ' Only newStanchionkitWidth is set for the kit being built. No existing kit record changes
        ' here.
        newStanchionkitWidth = ConvertStorageWidth_Str_BW(cboStanchionWidth.Text)
        Call updateFuncationOptionCaption()

    End Sub
    ''' <summary>
    ''' Returns the overhead unit types allowed for a width. Widths 48–72 get five, including
    ''' dual-sided. Widths 30–42 get the three single-sided types. Anything else, such as "24" or an
    ''' empty string, falls to Case Else and gets two.
    ''' </summary>
    Private Function OverheadUnits(ByVal w As String) As String()
        Select Case w
            Case "48", "54", "60", "66", "72"
                Return (New String() {"Single Sided Open", "Single Sided Hinged Door", "Single Sided Sliding Door", "Dual Sided Open", "Dual Sided Sliding Door"})
            Case "30", "36", "42"
                Return (New String() {"Single Sided Open", "Single Sided Hinged Door", "Single Sided Sliding Door"})
            Case Else
                Return (New String() {"Single Sided Open", "Single Sided Hinged Door"})
        End Select
    End Function
End Class
