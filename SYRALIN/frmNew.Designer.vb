<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNew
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
        Me.lblLength = New System.Windows.Forms.Label()
        Me.txtLength = New System.Windows.Forms.TextBox()
        Me.bntACAD = New System.Windows.Forms.Button()
        Me.bntOk = New System.Windows.Forms.Button()
        Me.bntCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblLength
        '
        Me.lblLength.AutoSize = True
        Me.lblLength.Location = New System.Drawing.Point(12, 15)
        Me.lblLength.Name = "lblLength"
        Me.lblLength.Text = "Run length (in.):"
        '
        'txtLength
        '
        Me.txtLength.Location = New System.Drawing.Point(110, 12)
        Me.txtLength.Name = "txtLength"
        Me.txtLength.Size = New System.Drawing.Size(80, 20)
        Me.txtLength.TabIndex = 0
        '
        'bntACAD
        '
        Me.bntACAD.Location = New System.Drawing.Point(196, 10)
        Me.bntACAD.Name = "bntACAD"
        Me.bntACAD.Size = New System.Drawing.Size(90, 23)
        Me.bntACAD.TabIndex = 1
        Me.bntACAD.Text = "From drawing"
        '
        'bntOk
        '
        Me.bntOk.Location = New System.Drawing.Point(130, 45)
        Me.bntOk.Name = "bntOk"
        Me.bntOk.Size = New System.Drawing.Size(75, 23)
        Me.bntOk.TabIndex = 2
        Me.bntOk.Text = "Ok"
        '
        'bntCancel
        '
        Me.bntCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bntCancel.Location = New System.Drawing.Point(211, 45)
        Me.bntCancel.Name = "bntCancel"
        Me.bntCancel.Size = New System.Drawing.Size(75, 23)
        Me.bntCancel.TabIndex = 3
        Me.bntCancel.Text = "Cancel"
        '
        'frmNew
        '
        Me.AcceptButton = Me.bntOk
        Me.CancelButton = Me.bntCancel
        Me.ClientSize = New System.Drawing.Size(298, 80)
        Me.Controls.Add(Me.lblLength)
        Me.Controls.Add(Me.txtLength)
        Me.Controls.Add(Me.bntACAD)
        Me.Controls.Add(Me.bntOk)
        Me.Controls.Add(Me.bntCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNew"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Zalvovex Patterns - Patterns run length"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblLength As System.Windows.Forms.Label
    Friend WithEvents txtLength As System.Windows.Forms.TextBox
    Friend WithEvents bntACAD As System.Windows.Forms.Button
    Friend WithEvents bntOk As System.Windows.Forms.Button
    Friend WithEvents bntCancel As System.Windows.Forms.Button
End Class
