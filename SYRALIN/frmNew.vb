''' <summary>
''' Sets the run length in inches: DefinedLength in pixels (two an inch) and its label. "From
''' drawing" leaves the length to NewTotalLength's distance from the CAD host. Cancel sets
''' CancelMe.
''' </summary>
Partial Public Class frmNew
    Inherits System.Windows.Forms.Form

    Private Sub frmNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If NewRunType Then Me.Text = "Zalvovex Patterns - New run"
        txtLength.Text = CStr(DefinedLength * 0.5)
        CancelMe = False
        GetDistFromACAD = False
    End Sub

    Private Sub txtLength_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLength.TextChanged
        ' Only a positive number can be taken as the length.
        bntOk.Enabled = IsNumeric(txtLength.Text) AndAlso Val(txtLength.Text) > 0
    End Sub

    Private Sub bntOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntOk.Click
        DefinedLength = Val(txtLength.Text) / 0.5
        DefinedLengthLabel = Val(txtLength.Text) & " in."
        Me.Close()
    End Sub

    Private Sub bntACAD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntACAD.Click
        GetDistFromACAD = True
        Me.Close()
    End Sub

    Private Sub bntCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntCancel.Click
        CancelMe = True
        Me.Close()
    End Sub

End Class
