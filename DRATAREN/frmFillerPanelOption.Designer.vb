<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFillerPanelOption
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.optGap15 = New System.Windows.Forms.RadioButton()
        Me.optGap28 = New System.Windows.Forms.RadioButton()
        Me.optGap51 = New System.Windows.Forms.RadioButton()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'optGap15
        '
        Me.optGap15.Location = New System.Drawing.Point(12, 12)
        Me.optGap15.Size = New System.Drawing.Size(150, 20)
        Me.optGap15.Text = "1.5 in. gap"
        '
        'optGap28
        '
        Me.optGap28.Location = New System.Drawing.Point(12, 36)
        Me.optGap28.Size = New System.Drawing.Size(150, 20)
        Me.optGap28.Text = "2.8 in. gap"
        '
        'optGap51
        '
        Me.optGap51.Location = New System.Drawing.Point(12, 60)
        Me.optGap51.Size = New System.Drawing.Size(150, 20)
        Me.optGap51.Text = "5.1 in. gap"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(60, 92)
        Me.btnOK.Size = New System.Drawing.Size(67, 23)
        Me.btnOK.Text = "OK"
        '
        'frmFillerPanelOption
        '
        Me.AcceptButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(186, 127)
        Me.ControlBox = False
        Me.Controls.Add(Me.optGap15)
        Me.Controls.Add(Me.optGap28)
        Me.Controls.Add(Me.optGap51)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmFillerPanelOption"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Filler Panel Gap"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents optGap15 As System.Windows.Forms.RadioButton
    Friend WithEvents optGap28 As System.Windows.Forms.RadioButton
    Friend WithEvents optGap51 As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
