''' <summary>
''' Dialog that chooses between a free-standing unit and one attached to the system, through the
''' shared APPAttachmentOption: Load checks the matching option button, and FormClosed writes the
''' choice back however the form closes.
''' </summary>
Public Class frmAttachment
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Me.Close()
    End Sub

    Private Sub frmAttachment_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Any state other than optFreeStanding being checked is saved as Attaches_System.
        If optFreeStanding.Checked Then
            APPAttachmentOption = cStorage.AttachmentOptions.Free_Standing
        Else
            APPAttachmentOption = cStorage.AttachmentOptions.Attaches_System
        End If
    End Sub

    Private Sub frmAttachment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any value other than Attaches_System checks the free-standing option.
        If APPAttachmentOption = cStorage.AttachmentOptions.Attaches_System Then
            optAttached.Checked = True ' makes option button control look selected
        Else
            optFreeStanding.Checked = True ' makes option button control look selected
        End If
    End Sub
End Class
