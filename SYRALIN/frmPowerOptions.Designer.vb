<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPowerOptions
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblPower = New System.Windows.Forms.Label()
        Me.lblFTU = New System.Windows.Forms.Label()
        Me.cboPower = New System.Windows.Forms.ComboBox()
        Me.cboFTU = New System.Windows.Forms.ComboBox()
        Me.bntOk = New System.Windows.Forms.Button()
        Me.bntCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblPower
        '
        Me.lblPower.Location = New System.Drawing.Point(12, 15)
        Me.lblPower.Size = New System.Drawing.Size(70, 15)
        Me.lblPower.Text = "Power:"
        '
        'lblFTU
        '
        Me.lblFTU.Location = New System.Drawing.Point(12, 42)
        Me.lblFTU.Size = New System.Drawing.Size(70, 15)
        Me.lblFTU.Text = "Flip top:"
        '
        'cboPower
        '
        Me.cboPower.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPower.Items.AddRange(New Object() {"None", "3-circuit", "4-circuit", "Hardwire"})
        Me.cboPower.Location = New System.Drawing.Point(88, 12)
        Me.cboPower.Name = "cboPower"
        Me.cboPower.Size = New System.Drawing.Size(140, 21)
        '
        'cboFTU
        '
        Me.cboFTU.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFTU.Items.AddRange(New Object() {"None", "One Flip Top", "Two Flip Top"})
        Me.cboFTU.Location = New System.Drawing.Point(88, 39)
        Me.cboFTU.Name = "cboFTU"
        Me.cboFTU.Size = New System.Drawing.Size(140, 21)
        '
        'bntOk
        '
        Me.bntOk.Location = New System.Drawing.Point(72, 72)
        Me.bntOk.Name = "bntOk"
        Me.bntOk.Size = New System.Drawing.Size(75, 23)
        Me.bntOk.Text = "Ok"
        '
        'bntCancel
        '
        Me.bntCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bntCancel.Location = New System.Drawing.Point(153, 72)
        Me.bntCancel.Name = "bntCancel"
        Me.bntCancel.Size = New System.Drawing.Size(75, 23)
        Me.bntCancel.Text = "Cancel"
        '
        'frmPowerOptions
        '
        Me.AcceptButton = Me.bntOk
        Me.CancelButton = Me.bntCancel
        Me.ClientSize = New System.Drawing.Size(240, 107)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblPower, Me.lblFTU, Me.cboPower, Me.cboFTU, Me.bntOk, Me.bntCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPowerOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Zalvovex Patterns - Power Options"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblPower As System.Windows.Forms.Label
    Friend WithEvents lblFTU As System.Windows.Forms.Label
    Friend WithEvents cboPower As System.Windows.Forms.ComboBox
    Friend WithEvents cboFTU As System.Windows.Forms.ComboBox
    Friend WithEvents bntOk As System.Windows.Forms.Button
    Friend WithEvents bntCancel As System.Windows.Forms.Button
End Class
