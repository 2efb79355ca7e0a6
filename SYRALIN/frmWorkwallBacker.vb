' Dialog for choosing the workwall backer of the current file case and its width. Each radio
' button handler writes the choice straight into the shared NewWWBacker and NewWWBackerWidth
' variables. Load keeps the case's existing backer in PreBacker and checks the matching button,
' which fires the same handlers. OK raises the shared Changed flag when the backer differs from
' that snapshot, and Cancel puts the snapshot back into NewWWBacker.
Partial Public Class frmWorkwallBacker
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Backer the case had when the form loaded; Cancel restores it and OK compares against it.
    ''' </summary>
    Private PreBacker As clsWorkwall.WorkwallBackers

    Private Sub opt24_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt24.CheckedChanged
        If opt24.Checked Then
            NewWWBackerWidth = clsWorkwall.WorkwallBackerWidths.WBK_24
        Else
            ' Only two width buttons exist, so opt24 losing its check means opt05 took over;
            ' clicking opt05 unchecks opt24 and the width becomes WBK_05.
            NewWWBackerWidth = clsWorkwall.WorkwallBackerWidths.WBK_05
        End If
    End Sub

    Private Sub optNoBacker_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optNoBacker.CheckedChanged
        ' With no backer a width has no meaning, so the width group is disabled while No Backer is
        ' checked.
        grpWidth.Enabled = Not optNoBacker.Checked
        If optNoBacker.Checked Then
            NewWWBacker = clsWorkwall.WorkwallBackers.None

        End If
    End Sub

    Private Sub optGlass_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optGlass.CheckedChanged
        If optGlass.Checked Then
            NewWWBacker = clsWorkwall.WorkwallBackers.Glass

        End If
    End Sub

    Private Sub optLaminate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLaminate.CheckedChanged
        If optLaminate.Checked Then
            NewWWBacker = clsWorkwall.WorkwallBackers.Laminate
            opt05.Enabled = True

        Else

            ' Only laminate offers the 05 width, so leaving laminate disables and clears opt05 and
            ' checks opt24, whose handler resets the width to WBK_24.
            opt05.Enabled = False
            opt05.Checked = False
            opt24.Checked = True

        End If
    End Sub

    Private Sub optVeneer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optVeneer.CheckedChanged
        If optVeneer.Checked Then
            NewWWBacker = clsWorkwall.WorkwallBackers.Veneer

        End If
    End Sub

    Private Sub bntOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntOk.Click
        If NewWWBacker <> PreBacker Then
            If Not Changed Then
                Changed = True
            End If
        End If
        Me.Close()


    End Sub

    Private Sub bntCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntCancel.Click
        ' Undoes any backer the handlers wrote while the dialog was open.
        NewWWBacker = PreBacker

        Me.Close()

    End Sub

    Private Sub frmWorkwallBacker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' CurrentCaseIndex must point at a filled entry of _FileCase before this form loads; its
        ' default of -1 does not.
        PreBacker = _FileCase(CurrentCaseIndex).WWBacker

        If PreBacker = clsWorkwall.WorkwallBackers.None Then
            ' Setting Checked raises the matching CheckedChanged handler, so NewWWBacker is
            ' updated here along with the button.
            optNoBacker.Checked = True
        Else
            grpWidth.Enabled = True

            If PreBacker = clsWorkwall.WorkwallBackers.Laminate Then
                optLaminate.Checked = True
            ElseIf PreBacker = clsWorkwall.WorkwallBackers.Glass Then
                optGlass.Checked = True
            ElseIf PreBacker = clsWorkwall.WorkwallBackers.Veneer Then
                optVeneer.Checked = True

            End If
        End If
    End Sub
End Class
