''' <summary>
''' Progress window whose close button only hides it, so the same instance can be shown again.
''' </summary>
Public Class frmProgress

    Private Sub bntClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntClose.Click
        Me.Hide()
    End Sub
End Class
