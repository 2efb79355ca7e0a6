<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDrawerOptions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDrawerOptions))
        Me.cboFronts = New System.Windows.Forms.ComboBox()
        Me.cboPull = New System.Windows.Forms.ComboBox()
        Me.bntOK = New System.Windows.Forms.Button()
        Me.bntCancel = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.picPull = New System.Windows.Forms.PictureBox()
        Me.picdrawer = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.grpBacker = New System.Windows.Forms.GroupBox()
        Me.optVeneer = New System.Windows.Forms.RadioButton()
        Me.optLaminate = New System.Windows.Forms.RadioButton()
        Me.optNoneBacker = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        CType(Me.picPull, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picdrawer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.grpBacker.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboFronts
        '
        Me.cboFronts.FormattingEnabled = True
        Me.cboFronts.Items.AddRange(New Object() {"Wood", "Painted", "Meteors", "Constellation", "Galaxy"})
        Me.cboFronts.Location = New System.Drawing.Point(96, 33)
        Me.cboFronts.Name = "cboFronts"
        Me.cboFronts.Size = New System.Drawing.Size(131, 22)
        Me.cboFronts.TabIndex = 0
        Me.cboFronts.Text = "Select a front"
        '
        'cboPull
        '
        Me.cboPull.FormattingEnabled = True
        Me.cboPull.Items.AddRange(New Object() {"Ellipse", "Radius", "Taper", "Crescent", "Linear", "Classic"})
        Me.cboPull.Location = New System.Drawing.Point(96, 37)
        Me.cboPull.Name = "cboPull"
        Me.cboPull.Size = New System.Drawing.Size(131, 22)
        Me.cboPull.TabIndex = 1
        Me.cboPull.Text = "Select a pull"
        '
        'bntOK
        '
        Me.bntOK.Location = New System.Drawing.Point(37, 231)
        Me.bntOK.Name = "bntOK"
        Me.bntOK.Size = New System.Drawing.Size(60, 24)
        Me.bntOK.TabIndex = 5
        Me.bntOK.Text = "Ok"
        Me.bntOK.UseVisualStyleBackColor = True
        '
        'bntCancel
        '
        Me.bntCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bntCancel.Location = New System.Drawing.Point(153, 231)
        Me.bntCancel.Name = "bntCancel"
        Me.bntCancel.Size = New System.Drawing.Size(60, 24)
        Me.bntCancel.TabIndex = 6
        Me.bntCancel.Text = "Cancel"
        Me.bntCancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.picPull)
        Me.GroupBox1.Controls.Add(Me.cboPull)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 104)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(233, 73)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Pull Styles:"
        '
        'picPull
        '
        Me.picPull.Image = CType(resources.GetObject("picPull.Image"), System.Drawing.Image)
        Me.picPull.Location = New System.Drawing.Point(13, 19)
        Me.picPull.Name = "picPull"
        Me.picPull.Size = New System.Drawing.Size(74, 40)
        Me.picPull.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picPull.TabIndex = 5
        Me.picPull.TabStop = False
        '
        'picdrawer
        '
        Me.picdrawer.Image = CType(resources.GetObject("picdrawer.Image"), System.Drawing.Image)
        Me.picdrawer.Location = New System.Drawing.Point(6, 19)
        Me.picdrawer.Name = "picdrawer"
        Me.picdrawer.Size = New System.Drawing.Size(74, 62)
        Me.picdrawer.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picdrawer.TabIndex = 4
        Me.picdrawer.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cboFronts)
        Me.GroupBox2.Controls.Add(Me.picdrawer)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(233, 90)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Drawer Fronts:"
        '
        'grpBacker
        '
        Me.grpBacker.Controls.Add(Me.optVeneer)
        Me.grpBacker.Controls.Add(Me.optLaminate)
        Me.grpBacker.Controls.Add(Me.optNoneBacker)
        Me.grpBacker.Enabled = False
        Me.grpBacker.Location = New System.Drawing.Point(6, 183)
        Me.grpBacker.Name = "grpBacker"
        Me.grpBacker.Size = New System.Drawing.Size(233, 42)
        Me.grpBacker.TabIndex = 9
        Me.grpBacker.TabStop = False
        Me.grpBacker.Text = "Backer Options"
        '
        'optVeneer
        '
        Me.optVeneer.AutoSize = True
        Me.optVeneer.Location = New System.Drawing.Point(157, 18)
        Me.optVeneer.Name = "optVeneer"
        Me.optVeneer.Size = New System.Drawing.Size(61, 18)
        Me.optVeneer.TabIndex = 2
        Me.optVeneer.Text = "Veneer"
        Me.optVeneer.UseVisualStyleBackColor = True
        '
        'optLaminate
        '
        Me.optLaminate.AutoSize = True
        Me.optLaminate.Location = New System.Drawing.Point(76, 18)
        Me.optLaminate.Name = "optLaminate"
        Me.optLaminate.Size = New System.Drawing.Size(68, 18)
        Me.optLaminate.TabIndex = 1
        Me.optLaminate.Text = "Laminate"
        Me.optLaminate.UseVisualStyleBackColor = True
        '
        'optNoneBacker
        '
        Me.optNoneBacker.AutoSize = True
        Me.optNoneBacker.Checked = True
        Me.optNoneBacker.Location = New System.Drawing.Point(13, 19)
        Me.optNoneBacker.Name = "optNoneBacker"
        Me.optNoneBacker.Size = New System.Drawing.Size(50, 18)
        Me.optNoneBacker.TabIndex = 0
        Me.optNoneBacker.TabStop = True
        Me.optNoneBacker.Text = "None"
        Me.optNoneBacker.UseVisualStyleBackColor = True
        '
        'frmDrawerOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(254, 261)
        Me.ControlBox = False
        Me.Controls.Add(Me.grpBacker)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.bntCancel)
        Me.Controls.Add(Me.bntOK)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDrawerOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zalvovex Patterns - Lateral File Options"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.picPull, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picdrawer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grpBacker.ResumeLayout(False)
        Me.grpBacker.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboFronts As System.Windows.Forms.ComboBox
    Friend WithEvents cboPull As System.Windows.Forms.ComboBox
    Friend WithEvents picdrawer As System.Windows.Forms.PictureBox
    Friend WithEvents bntOK As System.Windows.Forms.Button
    Friend WithEvents bntCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents picPull As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents grpBacker As System.Windows.Forms.GroupBox
    Friend WithEvents optVeneer As System.Windows.Forms.RadioButton
    Friend WithEvents optLaminate As System.Windows.Forms.RadioButton
    Friend WithEvents optNoneBacker As System.Windows.Forms.RadioButton
End Class
