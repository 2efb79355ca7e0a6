<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAttachment
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAttachment))
        Me.optFreeStanding = New System.Windows.Forms.RadioButton()
        Me.optAttached = New System.Windows.Forms.RadioButton()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'optFreeStanding
        '
        Me.optFreeStanding.AutoSize = True
        Me.optFreeStanding.Location = New System.Drawing.Point(12, 12)
        Me.optFreeStanding.Name = "optFreeStanding"
        Me.optFreeStanding.Size = New System.Drawing.Size(271, 17)
        Me.optFreeStanding.TabIndex = 0
        Me.optFreeStanding.Text = "Free standing base unit using ganging bracket rules."
        Me.optFreeStanding.UseVisualStyleBackColor = True
        '
        'optAttached
        '
        Me.optAttached.AutoSize = True
        Me.optAttached.Checked = True
        Me.optAttached.Location = New System.Drawing.Point(12, 35)
        Me.optAttached.Name = "optAttached"
        Me.optAttached.Size = New System.Drawing.Size(270, 17)
        Me.optAttached.TabIndex = 1
        Me.optAttached.TabStop = True
        Me.optAttached.Text = "Base unit attached to systems panel / work surface."
        Me.optAttached.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(114, 70)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(67, 21)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "OK"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmAttachment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(294, 103)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.optAttached)
        Me.Controls.Add(Me.optFreeStanding)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAttachment"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Options"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents optFreeStanding As System.Windows.Forms.RadioButton
    Friend WithEvents optAttached As System.Windows.Forms.RadioButton
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
