<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWorkwallBacker
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWorkwallBacker))
        Me.grpWorkWall = New System.Windows.Forms.GroupBox()
        Me.optLaminate = New System.Windows.Forms.RadioButton()
        Me.optVeneer = New System.Windows.Forms.RadioButton()
        Me.optNoBacker = New System.Windows.Forms.RadioButton()
        Me.optGlass = New System.Windows.Forms.RadioButton()
        Me.grpWidth = New System.Windows.Forms.GroupBox()
        Me.opt24 = New System.Windows.Forms.RadioButton()
        Me.opt05 = New System.Windows.Forms.RadioButton()
        Me.bntCancel = New System.Windows.Forms.Button()
        Me.bntOk = New System.Windows.Forms.Button()
        Me.grpWorkWall.SuspendLayout()
        Me.grpWidth.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpWorkWall
        '
        Me.grpWorkWall.Controls.Add(Me.optLaminate)
        Me.grpWorkWall.Controls.Add(Me.optVeneer)
        Me.grpWorkWall.Controls.Add(Me.optNoBacker)
        Me.grpWorkWall.Controls.Add(Me.optGlass)
        Me.grpWorkWall.Location = New System.Drawing.Point(12, 12)
        Me.grpWorkWall.Name = "grpWorkWall"
        Me.grpWorkWall.Size = New System.Drawing.Size(131, 118)
        Me.grpWorkWall.TabIndex = 18
        Me.grpWorkWall.TabStop = False
        Me.grpWorkWall.Text = "Workwall Backer"
        '
        'optLaminate
        '
        Me.optLaminate.AutoSize = True
        Me.optLaminate.Location = New System.Drawing.Point(13, 69)
        Me.optLaminate.Name = "optLaminate"
        Me.optLaminate.Size = New System.Drawing.Size(68, 17)
        Me.optLaminate.TabIndex = 16
        Me.optLaminate.Text = "Laminate"
        Me.optLaminate.UseVisualStyleBackColor = True
        '
        'optVeneer
        '
        Me.optVeneer.AutoSize = True
        Me.optVeneer.Location = New System.Drawing.Point(13, 92)
        Me.optVeneer.Name = "optVeneer"
        Me.optVeneer.Size = New System.Drawing.Size(59, 17)
        Me.optVeneer.TabIndex = 17
        Me.optVeneer.Text = "Veneer"
        Me.optVeneer.UseVisualStyleBackColor = True
        '
        'optNoBacker
        '
        Me.optNoBacker.AutoSize = True
        Me.optNoBacker.Checked = True
        Me.optNoBacker.Location = New System.Drawing.Point(13, 23)
        Me.optNoBacker.Name = "optNoBacker"
        Me.optNoBacker.Size = New System.Drawing.Size(76, 17)
        Me.optNoBacker.TabIndex = 14
        Me.optNoBacker.TabStop = True
        Me.optNoBacker.Text = "No Backer"
        Me.optNoBacker.UseVisualStyleBackColor = True
        '
        'optGlass
        '
        Me.optGlass.AutoSize = True
        Me.optGlass.Location = New System.Drawing.Point(13, 46)
        Me.optGlass.Name = "optGlass"
        Me.optGlass.Size = New System.Drawing.Size(51, 17)
        Me.optGlass.TabIndex = 15
        Me.optGlass.Text = "Glass"
        Me.optGlass.UseVisualStyleBackColor = True
        '
        'grpWidth
        '
        Me.grpWidth.Controls.Add(Me.opt24)
        Me.grpWidth.Controls.Add(Me.opt05)
        Me.grpWidth.Location = New System.Drawing.Point(149, 13)
        Me.grpWidth.Name = "grpWidth"
        Me.grpWidth.Size = New System.Drawing.Size(131, 72)
        Me.grpWidth.TabIndex = 16
        Me.grpWidth.TabStop = False
        Me.grpWidth.Text = "Widths"
        '
        'opt24
        '
        Me.opt24.AutoSize = True
        Me.opt24.Checked = True
        Me.opt24.Location = New System.Drawing.Point(18, 22)
        Me.opt24.Name = "opt24"
        Me.opt24.Size = New System.Drawing.Size(78, 17)
        Me.opt24.TabIndex = 14
        Me.opt24.TabStop = True
        Me.opt24.Text = "24"" Widths"
        Me.opt24.UseVisualStyleBackColor = True
        '
        'opt05
        '
        Me.opt05.AutoSize = True
        Me.opt05.Enabled = False
        Me.opt05.Location = New System.Drawing.Point(18, 45)
        Me.opt05.Name = "opt05"
        Me.opt05.Size = New System.Drawing.Size(78, 17)
        Me.opt05.TabIndex = 15
        Me.opt05.TabStop = True
        Me.opt05.Text = "1/2 Widths"
        Me.opt05.UseVisualStyleBackColor = True
        '
        'bntCancel
        '
        Me.bntCancel.Location = New System.Drawing.Point(225, 110)
        Me.bntCancel.Name = "bntCancel"
        Me.bntCancel.Size = New System.Drawing.Size(55, 20)
        Me.bntCancel.TabIndex = 19
        Me.bntCancel.Text = "Cancel"
        Me.bntCancel.UseVisualStyleBackColor = True
        '
        'bntOk
        '
        Me.bntOk.Location = New System.Drawing.Point(152, 110)
        Me.bntOk.Name = "bntOk"
        Me.bntOk.Size = New System.Drawing.Size(55, 20)
        Me.bntOk.TabIndex = 20
        Me.bntOk.Text = "Ok"
        Me.bntOk.UseVisualStyleBackColor = True
        '
        'frmWorkwallBacker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(286, 140)
        Me.ControlBox = False
        Me.Controls.Add(Me.bntOk)
        Me.Controls.Add(Me.bntCancel)
        Me.Controls.Add(Me.grpWidth)
        Me.Controls.Add(Me.grpWorkWall)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmWorkwallBacker"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Zalvovex Patterns - Workwall Backer Options"
        Me.TopMost = True
        Me.grpWorkWall.ResumeLayout(False)
        Me.grpWorkWall.PerformLayout()
        Me.grpWidth.ResumeLayout(False)
        Me.grpWidth.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpWorkWall As System.Windows.Forms.GroupBox
    Friend WithEvents optLaminate As System.Windows.Forms.RadioButton
    Friend WithEvents optVeneer As System.Windows.Forms.RadioButton
    Friend WithEvents optNoBacker As System.Windows.Forms.RadioButton
    Friend WithEvents optGlass As System.Windows.Forms.RadioButton
    Friend WithEvents grpWidth As System.Windows.Forms.GroupBox
    Friend WithEvents opt24 As System.Windows.Forms.RadioButton
    Friend WithEvents opt05 As System.Windows.Forms.RadioButton
    Friend WithEvents bntCancel As System.Windows.Forms.Button
    Friend WithEvents bntOk As System.Windows.Forms.Button
End Class
