' Handles mouse events for the storage controls on the builder form: bases, storage tops,
' stanchion kits, hutch shelves and overheads. Most handlers recover a unit's array index from the
' sending control's Name and then work on the matching entry of cBase, cStorageTop, cStanchionKit
' or cOverhead. Mouse-down handlers store that index in form-level fields, show or hide the resize
' handles and the lblBar marker, and open the property window. lblHandleHorizontal_MouseDown later
' reads those same index fields, plus the handle's Tag, to start a drag resize. Move, hover and
' leave handlers highlight part-number labels, build tooltips and, when the top view is on, copy
' hover and selection flags into the top-view controls and repaint them.
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Selecting a base loads its height, width and configuration into the editing controls, then
    ''' decides between resize handles and a context menu according to which mouse button was
    ''' pressed.
    ''' </summary>
    Private Sub cBase_MouseDown(ByVal sender As System.Object, _
                    ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim strBuilder, strIndex As String
        strBuilder = CType(sender, Control).Name.ToString
        ' The index is the last character of the control name, so only 0 to 9 can be told apart; a
        ' name ending in 7 gives index 7.
        currentBaseIndex = CInt(strBuilder.Substring(strBuilder.Length - 1, 1))

        currentSelectedBaseWidth = cBase(currentBaseIndex).Width

        ' Only the three listed heights check an option button; any other height leaves the
        ' previous choice checked.
        Select Case cBase(currentBaseIndex).BUHeight
            Case cStorage.BaseUnitHeight.One_High
                optOne.Checked = True
            Case cStorage.BaseUnitHeight.Two_High
                optTwo.Checked = True
            Case cStorage.BaseUnitHeight.One_One_Half_High
                optOneOneHalf.Checked = True
        End Select

        ' Case Else leaves cboWidth.Text as it was, so the call below then receives the width of
        ' whichever base was shown before.
        Select Case cBase(currentBaseIndex).BUWidth
            Case cStorage.StorageWidth.BW_24
                cboWidth.Text = "24"
            Case cStorage.StorageWidth.BW_30
                cboWidth.Text = "30"
            Case cStorage.StorageWidth.BW_36
                cboWidth.Text = "36"
            Case cStorage.StorageWidth.BW_42
                cboWidth.Text = "42"
            Case cStorage.StorageWidth.BW_48
                cboWidth.Text = "48"
            Case cStorage.StorageWidth.BW_60
                cboWidth.Text = "60"
            Case cStorage.StorageWidth.BW_66
                cboWidth.Text = "66"
            Case cStorage.StorageWidth.BW_72
                cboWidth.Text = "72"

            Case Else
                ' Do nothing
        End Select
        ' cboWidth.Text must already hold the new width here, because the type list is filled from
        ' it, and the list has to be filled before cboBaseUnitType.Text is set below.
        cboBaseUnitType_AddItem(cBase(currentBaseIndex).BUHeight, cboWidth.Text)

        cboBaseUnitType.Text = BaseUnitText(cBase(currentBaseIndex).BaseUnitConfigurationType, _
                                            False, cBase(currentBaseIndex).DoorHeight)

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Resize handles appear only for bases on the location currently being edited;
            ' clicking a base elsewhere hides any handles left over from an earlier selection.
            If cBase(currentBaseIndex).StorageLocation = workingOnLocation Then
                ShowResizeHandles(CType(sender, Control), "Base")
            Else
                HideResizeHandle()

            End If
            lblBar_Visible(True, cBase(currentBaseIndex))
            ' The base index goes in the second slot, with -1 in the stanchion and overhead slots.
            ShowPropertyWindow(lowerStoragePropetyText, currentBaseIndex, -1, -1, True)

        Else
            HideResizeHandle()
            ' A right-click gets the popup menu only on the working location; elsewhere the menu
            ' is removed, so no menu opens.
            If cBase(currentBaseIndex).StorageLocation = workingOnLocation Then
                cBase(currentBaseIndex).ContextMenuStrip = mnuPopupBase
            Else
                cBase(currentBaseIndex).ContextMenuStrip = Nothing
            End If
        End If
        If boolShowTopView Then
            If cBaseTopView(currentBaseIndex).Visible Then
                ' The top-view copy mirrors the selection state of the front control and is
                ' repainted only when it is visible.
                cBaseTopView(currentBaseIndex).SelectCase = cBase(currentBaseIndex).SelectCase
                cBaseTopView(currentBaseIndex).Refresh()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets the planning-error flag on every base from 0 to baseCount - 1; when baseCount is 0
    ''' the loop does not run.
    ''' </summary>
    Private Sub ClearGangingErrorPic()
        Dim i As Integer
        For i = 0 To baseCount - 1
            cBase(i).PlanningError = False
        Next
    End Sub

    Private Sub cStorageTop_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim strBuilder, strIndex As String
        strBuilder = CType(sender, Control).Name.ToString
        ' As with bases, the top index is the last character of the control name, so it is a
        ' single digit.
        currentBaseTopIndex = CInt(strBuilder.Substring(strBuilder.Length - 1, 1))

        If e.Button = Windows.Forms.MouseButtons.Left Then

            ' A top over a first base that has a stanchion kit gets no handle change on
            ' left-click, so handles from the previous selection stay as they are.
            If cBase(cStorageTop(currentBaseTopIndex).FirstBaseIndex).hasStanchionKit = False Then
                If cStorageTop(currentBaseTopIndex).StorageLocation = workingOnLocation Then
                    ShowResizeHandles(CType(sender, Control), "Top")
                Else
                    HideResizeHandle()
                End If
            End If
        Else
            HideResizeHandle()
        End If

    End Sub

    Private Sub cStanchionKits_MouseMove(ByVal sender As System.Object, _
                                 ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim strIndex As String
        Dim index As Integer

        strIndex = CType(sender, Control).Name.ToString
        ' Stanchion kit names are cut after the twelfth character rather than at the last one, so
        ' multi-digit indexes parse here; a name with "15" after that prefix gives 15.
        index = CInt(strIndex.Substring(12))

        With cStanchionKit(index)
            ' Cyan marks the kit's part-number label while the pointer is over the kit; the
            ' MouseLeave handler sets it back to white.
            lblStanchionKitPartnumber(index).BackColor = Color.Cyan

            If boolShowTopView Then
                If cStanchionKitTopView(index).Visible Then
                    ' The kit's MouseOnCase flag is copied into its top-view twin so both views
                    ' show the same hover state.
                    cStanchionKitTopView(index).MouseOnCase = .MouseOnCase
                    cStanchionKitTopView(index).Refresh()
                End If
            End If

        End With

    End Sub

    Private Sub cStanchionKits_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim toolTipText As String

        Dim index As Integer
        Dim strIndex As String
        strIndex = CType(sender, Control).Name.ToString
        index = CInt(strIndex.Substring(12))

        With cStanchionKit(index)
            ' Width / 5 turns the control width into the inch figure shown, e.g. Width 180 gives
            ' "36'' w"; / is floating division, so 182 gives 36.4.
            toolTipText = ConvertStanchion_Kit_Str(.Configuration) & "," & ConvertStanchionHeight_SH_str(.KitHeight) _
                        & "'' h x " & .Width / 5 & "'' w"
            ' Chr(13) & Chr(10) breaks the tooltip into two lines, sizes on the first and function
            ' and orientation on the second.
            toolTipText = toolTipText & Chr(13) & Chr(10) & ConvertFAccessoryFunction_Str(.AccessoryFunctionality) _
                        & ",  " & ConvertFunctionOption_FO_Str(.Orientation)
            SetToolTips(sender, toolTipText, "", ToolTipIcon.None)
        End With

    End Sub

    ''' <summary>
    ''' Uses the stored currentStanchionIndex rather than the sender, so it updates whichever kit
    ''' was last clicked.
    ''' </summary>
    Private Sub cStanchionKits_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If boolShowTopView Then
            If cStanchionKitTopView(currentStanchionIndex).Visible Then
                cStanchionKitTopView(currentStanchionIndex).SelectCase = cStanchionKit(currentStanchionIndex).SelectCase
                cStanchionKitTopView(currentStanchionIndex).Refresh()
            End If
        End If
    End Sub

    Private Sub cOverhead_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If boolShowTopView Then
            ' An overhead has no top-view control of its own; it is drawn through the top view of
            ' the stanchion kit named by its StanchionKitIndex, which copies that kit's selection
            ' flag.
            If cStanchionKitTopView(cOverhead(currentOverheadIndex).StanchionKitIndex).Visible Then
                cStanchionKitTopView(cOverhead(currentOverheadIndex).StanchionKitIndex).SelectCase = cStanchionKit(cOverhead(currentOverheadIndex).StanchionKitIndex).SelectCase
                cStanchionKitTopView(cOverhead(currentOverheadIndex).StanchionKitIndex).Refresh()
            End If
        End If

    End Sub

    Private Sub cStanchionkits_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim index As Integer
        Dim strIndex As String
        strIndex = CType(sender, Control).Name.ToString
        index = CInt(strIndex.Substring(12))

        lblStanchionKitPartnumber(index).BackColor = Color.White

        If boolShowTopView Then
            If cStanchionKitTopView(index).Visible Then
                ' The kit's own MouseOnCase is copied back so the top view no longer shows the
                ' hover.
                cStanchionKitTopView(index).MouseOnCase = cStanchionKit(index).MouseOnCase
                cStanchionKitTopView(index).Refresh()
            End If
        End If

    End Sub

    Private Sub cHutchShelf_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim index As Integer
        Dim strIndex As String
        strIndex = CType(sender, Control).Name.ToString
        index = CInt(strIndex.Substring(strIndex.Length - 1, 1))

        ' Hutch shelf labels go back to this light blue, RGB 234, 241, 250, instead of the white
        ' used for kits and overheads.
        lblHutchShelfPartNumber(index).BackColor = System.Drawing.Color.FromArgb(CType(234, Byte), CType(241, Byte), CType(250, Byte))

    End Sub

    Private Sub cHutchshelf_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim index As Integer
        Dim strIndex As String
        strIndex = CType(sender, Control).Name.ToString
        ' The hutch shelf index is the last character of its name, unlike stanchion kits, which
        ' are cut after the twelfth character.
        index = CInt(strIndex.Substring(strIndex.Length - 1, 1))

        With cStanchionKit(index)
            lblHutchShelfPartNumber(index).BackColor = Color.Cyan

        End With

    End Sub

    Private Sub cHutchshelf_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim toolTipText As String

        Dim index As Integer
        Dim strIndex As String
        strIndex = CType(sender, Control).Name.ToString
        index = CInt(strIndex.Substring(strIndex.Length - 1, 1))

        ' The width shown in the hutch shelf tooltip comes from the stanchion kit at the same
        ' index, scaled by 5 as in the kit tooltip.
        With cStanchionKit(index)
            toolTipText = "Hutch Shelf 16'' D x " & .Width / 5 & "'' w"
            SetToolTips(sender, toolTipText, "", ToolTipIcon.None)
        End With

    End Sub

    Private Sub cStanchionKits_MouseDown(ByVal sender As System.Object _
                                 , ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim _index As String
        Dim direction As String

        _index = CType(sender, Control).Name.ToString
        currentStanchionIndex = CInt(_index.Substring(12))

        ' Unlike bases and tops, a kit left-click always shows resize handles, whatever location
        ' is being edited.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            lblBar_Visible(True, cStanchionKit(currentStanchionIndex))
            ShowResizeHandles(CType(sender, Control), "StanchionKit")
            ' The kit index goes in the third slot, with -1 for base and overhead.
            ShowPropertyWindow("Stanchion Kit / Hutchshelf Properties", -1, currentStanchionIndex, -1, True)
        Else
            HideResizeHandle()
        End If
    End Sub

    Private Sub cOverhead_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim strIndex As String

        strIndex = CType(sender, Control).Name.ToString
        currentOverheadIndex = CInt(strIndex.Substring(strIndex.Length - 1, 1))

        ' Only a left-click acts; other buttons leave the resize handles and marker as they were.
        If e.Button = Windows.Forms.MouseButtons.Left Then

            lblBar_Visible(True, cOverhead(currentOverheadIndex))
            ShowPropertyWindow("Overhead Properties", -1, -1, currentOverheadIndex, True)

        End If
    End Sub

    Private Sub cOverhead_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim strIndex As String
        Dim index As Integer

        strIndex = CType(sender, Control).Name.ToString
        index = CInt(strIndex.Substring(strIndex.Length - 1, 1))

        With cOverhead(index)

            'Cyan color to highlight storage in form for selection.
            lblOverheadPartnumber(index).BackColor = Color.Cyan

            If boolShowTopView Then
                ' The hover flag is pushed into the top view of the overhead's stanchion kit,
                ' since that control draws the overhead from above.
                If cStanchionKitTopView(cOverhead(index).StanchionKitIndex).Visible Then
                    cStanchionKitTopView(cOverhead(index).StanchionKitIndex).MouseOnCase = .MouseOnCase
                    cStanchionKitTopView(cOverhead(index).StanchionKitIndex).Refresh()
                End If
            End If

        End With

    End Sub

    Private Sub cOverhead_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim index As Integer
        Dim strIndex As String


        Dim detailsText As String = ""
        Dim folderText As String = ""
        Dim mainText As String = ""

        strIndex = CType(sender, Control).Name.ToString
        index = CInt(strIndex.Substring(strIndex.Length - 1, 1))

        With cOverhead(index)

            'Convert the enumeration to the desired text for display.
            mainText = ConvertOverheadType_Oh_Str(.Unit) & " 16'' h x " & .Width / 5 & "'' w, "

            If .DoorLock = cStorage.LockOptions.Locking Then
                detailsText = "Lock"
            Else
                detailsText = "No Lock"
            End If

            ' The five listed units are the door-bearing types, so only they add door material and
            ' the lock text; every other unit shows just the case surface. The material names come
            ' from the enum member names via ToString.
            Select Case .Unit
                Case Overhead.OverheadStorageUnits.SingleSidedHingedDoor, _
                    Overhead.OverheadStorageUnits.SingleSidedSlidingDoor_DoubleSlidingDoor, _
                    Overhead.OverheadStorageUnits.SingleSidedHingedDoor_FullHingedDoor, _
                    Overhead.OverheadStorageUnits.SingleSidedSlidingDoor, _
                    Overhead.OverheadStorageUnits.DualSidedSlidingDoors

                    mainText += Chr(13) & Chr(10) & .CaseSurfaceMaterial.ToString & " Case Surface, " & .DoorMaterial.ToString _
                    & " Door, " & detailsText

                Case Else
                    mainText += Chr(13) & Chr(10) & .CaseSurfaceMaterial.ToString & " Case Surface"
            End Select

            SetToolTips(sender, mainText, "", ToolTipIcon.None)

        End With


    End Sub

    Private Sub cOverhead_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim index As Integer
        Dim strIndex As String

        strIndex = CType(sender, Control).Name.ToString
        index = CInt(strIndex.Substring(strIndex.Length - 1, 1))

        lblOverheadPartnumber(index).BackColor = Color.White

        If boolShowTopView Then
            If cStanchionKitTopView(cOverhead(index).StanchionKitIndex).Visible Then
                cStanchionKitTopView(cOverhead(index).StanchionKitIndex).MouseOnCase = cStanchionKit(cOverhead(index).StanchionKitIndex).MouseOnCase
                cStanchionKitTopView(cOverhead(index).StanchionKitIndex).Refresh()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Starts a drag resize from the horizontal handle, whose Tag holds "Base", "Top" or
    ''' "StanchionKit", the same strings passed to ShowResizeHandles above. It sets AllowDragResize
    ''' and records the starting width of the unit picked by the matching current index.
    ''' </summary>
    Private Sub lblHandleHorizontal_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblHandleHorizontal.MouseDown

        With lblHandleHorizontal
            If .Visible Then
                If e.Button = Windows.Forms.MouseButtons.Left Then

                    If .Tag.ToString = "Base" Then
                        If currentBaseIndex >= 0 Then
                            With cBase(currentBaseIndex)
                                AllowDragResize = True
                                currentSelectedBaseWidth = cBase(currentBaseIndex).Width

                                ' Because = binds tighter than Not, the first test reads as
                                ' hasStorageTop; the Or lets a base with a top index of 0 or more
                                ' pass too.
                                If (Not .hasStorageTop = False) Or (.StorageTopIndex >= 0) Then
                                    ' The top's width is recorded only when the top sits flush
                                    ' with the base, same Left and same Width.
                                    If (cStorageTop(.StorageTopIndex).Left = .Left) And (cStorageTop(.StorageTopIndex).Width = .Width) Then
                                        CurrentSelectedBaseTopWidth = cStorageTop(.StorageTopIndex).Width
                                    End If
                                End If
                            End With
                            lblBar_Visible(True, cBase(currentBaseIndex))
                        End If
                    ElseIf .Tag.ToString = "Top" Then
                        If currentBaseTopIndex >= 0 Then
                            AllowDragResize = True
                            CurrentSelectedBaseTopWidth = cStorageTop(currentBaseTopIndex).Width
                            lblBar_Visible(True, cStorageTop(currentBaseTopIndex))
                        End If


                    ElseIf .Tag.ToString = "StanchionKit" Then
                        If currentStanchionIndex >= 0 Then
                            AllowDragResize = True
                            CurrentSelectedStanchionKitWidth = cStanchionKit(currentStanchionIndex).Width
                            lblBar_Visible(True, cStanchionKit(currentStanchionIndex))
                        End If
                    End If
                End If

            End If
        End With

    End Sub

    ''' <summary>
    ''' Shows or hides the marker bar and brings it in front of the storage controls so they cannot
    ''' cover it.
    ''' </summary>
    Private Sub lblBar_Visible(ByVal _visible As Boolean, ByVal strg As Storage)

        lblBar.Visible = _visible
        lblBar.BringToFront()

        ' The bar sits one pixel inside the unit's right edge; a unit with Left 100 and Width 150
        ' has Right 250, so the bar's Left is 249.
        lblBar.Left = strg.Right - 1

    End Sub

End Class
