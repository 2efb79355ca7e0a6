''' <summary>
''' A modal options dialog for the shelf at CurrentShelfIndex in the shared _Shelf collection. On
''' load it fills the combo boxes from that shelf's current settings, and the TextChanged handlers
''' then enable or disable the door, backer and door-set groups as the user picks values. OK
''' converts the combo texts into the shared New* variables, raises Changed if any differs from the
''' shelf, and sets CancelMe to False; Cancel sets CancelMe to True. The grommet option is the
''' exception: it writes to the shelf and redraws it at once.
''' </summary>
Public Class frmShelfOptions

#Region "BASE FORM"

    ''' <summary>
    ''' Strips the unit from a combo entry, so "16 inch" becomes "16"; trimming both before and
    ''' after removes the space left around the removed word.
    ''' </summary>
    Private Function ReplaceInch(ByVal txt As String) As String
        Dim temp As String
        temp = Trim(txt)
        temp = Replace(temp, "inch", "")
        temp = Trim(temp)
        ReplaceInch = temp
    End Function

    Private Sub bntOk_Click(sender As Object, e As EventArgs) Handles bntOk.Click

        NewShelfBacker = Workwall.ConverteStringToShelfBacker(cobBackers.Text)
        NewShelfOption = Workwall.ConverteStringToShelfOption(Trim(cobShelfOptions.Text))
        NewWorksurfaceHeight = ReplaceInch(cobCredenzaSurfaceHeight.Text)
        NewShelfHeight = Workwall.ConverteStringToShelfHeight(ReplaceInch(cobShelfHeight.Text))
        NewDoorLock = chkLock.Checked

        ' A door is kept only for 16-inch shelves; any other height forces None. This matches the
        ' rule in cobShelfHeight_TextChanged.
        If NewShelfHeight = ctlShelves.ShelfHeights.SH_16 Then
            NewDoor = Workwall.ConverteStringToShelfDoor(cobShelfDoor.Text)

        Else
            NewDoor = ctlShelves.ShelfDoorOptions.None
        End If

        With _Shelf(CurrentShelfIndex)
            ' NewDoorSets is not read from the form here; its value is whatever
            ' optDoor24_CheckedChanged last stored.
            If (.ShelfBacker <> NewShelfBacker Or
                .ShelfOption <> NewShelfOption Or
                .WorkSurfaceHeight <> NewWorksurfaceHeight Or
                .ShelfHeight <> NewShelfHeight Or
                .ShelfDoor <> NewDoor Or .DoorSets <> NewDoorSets Or
                .DoorLock <> NewDoorLock) Then

                ' Changed is only ever raised here, never cleared, so a change made on an earlier
                ' shelf stays recorded.
                If Not Changed Then Changed = True

            End If

        End With

        ' CancelMe is how the code that opened the form tells an OK close from a Cancel close.
        CancelMe = False
        Me.Close()
    End Sub

    Private Sub bntCancel_Click(sender As Object, e As EventArgs) Handles bntCancel.Click
        CancelMe = True
        Me.Close()

    End Sub

    Private Sub frmSuspendedShelves_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Workwall.AddShelfHeightToComboBox(cobShelfHeight, AvailableShelfPlacement)
        cobBackers.Text = Workwall.ConverteShelfBackerToString(_Shelf(CurrentShelfIndex).ShelfBacker)
        cobShelfDoor.Text = Workwall.ConverteShelfDoorToString(_Shelf(CurrentShelfIndex).ShelfDoor)
        ' The surface height comes from NewWorksurfaceHeight, not from the shelf, so it must be
        ' set before the form loads.
        cobCredenzaSurfaceHeight.Text = NewWorksurfaceHeight & " inch"

        ' Glass is offered only to suspended shelves. The text is assigned after the items are
        ' filled, so the shelf's current option is already in the list.
        cobShelfOptions.Items.Clear()
        cobShelfOptions.Items().Add("Veneer")
        cobShelfOptions.Items().Add("Laminate")
        chkLock.Checked = _Shelf(CurrentShelfIndex).DoorLock

        If _Shelf(CurrentShelfIndex).ShelfType = ctlShelves.ShelfTypes.suspended_shelf Then
            cobShelfOptions.Items().Add("Glass")
        End If

        cobShelfOptions.Text = Workwall.ConverteShelfOptionTostring(_Shelf(CurrentShelfIndex).ShelfOption)
        optGrommet.Checked = _Shelf(CurrentShelfIndex).CredenzaGrommet

        ' On pattern side 2, a 22 depth disables both the door and shelf groups.
        If PatternSide = 2 Then
            If NewDepth = clsPatterns.Depth.DP_22 Then
                grpDoor.Enabled = False
                grpShelf.Enabled = False
            Else
                grpDoor.Enabled = True
                grpShelf.Enabled = True
            End If
        End If

        If _Shelf(CurrentShelfIndex).ShelfType = ctlShelves.ShelfTypes.Credenza_Top Then
            Me.Text = "Zalvovex Patterns - Credenza Top"
        ElseIf _Shelf(CurrentShelfIndex).ShelfType = ctlShelves.ShelfTypes.Floor_Supported Then
            Me.Text = "Zalvovex Patterns - Floor Shelves"
        ElseIf _Shelf(CurrentShelfIndex).ShelfType = ctlShelves.ShelfTypes.suspended_shelf Then
            Me.Text = "Zalvovex Patterns - Suspended Shelves"
        End If

        ' When AlloweDoorOptions refuses this shelf, door and backer are both forced to None and
        ' locked.
        If Not AlloweDoorOptions(_Shelf(CurrentShelfIndex).BaseCaseIndex, CurrentShelfIndex) Then
            grpDoor.Enabled = False
            cobShelfDoor.Text = "None"
            grpBacker.Enabled = False
            cobBackers.Text = "None"
        Else
            grpDoor.Enabled = True
            grpBacker.Enabled = True
        End If

        ' If the box was checked, this fires chkShowDialog_CheckedChanged, which sets
        ' ShowShelvesOptionDialog back to True.
        chkShowDialog.Checked = False
    End Sub


    ''' <summary>
    ''' Swallowing every key stops typing, so the combo text can only come from list items that the
    ''' Workwall converters recognise.
    ''' </summary>
    Private Sub cobShelfHeight_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles _
      cobShelfHeight.KeyPress

        e.Handled = True

    End Sub

    Private Sub cobShelfOptions_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles _
       cobShelfOptions.KeyPress

        e.Handled = True

    End Sub

    Private Sub cobBackers_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles _
       cobBackers.KeyPress

        e.Handled = True

    End Sub

    Private Sub cobShelfDoor_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles _
      cobShelfDoor.KeyPress

        e.Handled = True

    End Sub

    Private Sub cobShelfHeight_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        cobShelfHeight.TextChanged
        ' Doors need all three conditions: a 16-inch height, a non-glass shelf, and permission
        ' from AlloweDoorOptions.
        If cobShelfHeight.Text = "16 inch" And Not cobShelfOptions.Text = "Glass" And
            AlloweDoorOptions(_Shelf(CurrentShelfIndex).BaseCaseIndex, CurrentShelfIndex) Then
            grpDoor.Enabled = True
        Else
            grpDoor.Enabled = False
        End If
    End Sub

    Private Sub cobShelfOptions_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        cobShelfOptions.TextChanged

        If Not AlloweDoorOptions(_Shelf(CurrentShelfIndex).BaseCaseIndex, CurrentShelfIndex) Then
            grpDoor.Enabled = False
            cobShelfDoor.Text = "None"
            grpBacker.Enabled = False
            cobBackers.Text = "None"
        Else
            If cobShelfHeight.Text = "16 inch" Then
                grpDoor.Enabled = True
            Else
                grpDoor.Enabled = False
            End If
            grpBacker.Enabled = True
        End If

    End Sub

    Private Sub cobShelfDoor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
      cobShelfDoor.TextChanged

        ' With no door, door sets do not apply and the lock is cleared, so NewDoorLock is False
        ' when OK is pressed.
        If cobShelfDoor.Text = "None" Then
            grpDoorSets.Enabled = False
            chkLock.Checked = False
        Else
            grpDoorSets.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' This is ignored while the door is None. When the 24-inch button is unchecked, half-width
    ''' sets are chosen.
    ''' </summary>
    Private Sub optDoor24_CheckedChanged(sender As Object, e As System.EventArgs) Handles optDoor24.CheckedChanged
        If Not cobShelfDoor.Text = "None" Then
            If optDoor24.Checked Then
                NewDoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
            Else
                NewDoorSets = ctlShelves.ShelfDoorSets.Sets_half_widths
            End If
        End If
    End Sub

    Private Sub chkShowDialog_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        chkShowDialog.CheckedChanged

        ' The checkbox means "don't show again", so its state is stored inverted.
        ShowShelvesOptionDialog = Not chkShowDialog.Checked

    End Sub
#End Region

#Region "Credenza Top"

    Private Sub optGrommet_CheckedChanged(sender As Object, e As System.EventArgs) Handles optGrommet.CheckedChanged
        ' This writes straight to the shelf and redraws it, so pressing Cancel does not undo it.
        _Shelf(CurrentShelfIndex).CredenzaGrommet = optGrommet.Checked
        _Shelf(CurrentShelfIndex).Invalidate()
    End Sub


#End Region

End Class
