<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFTCPick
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFTCPick))
        Me.optFabric_Fabric = New System.Windows.Forms.RadioButton()
        Me.optWood_Wood = New System.Windows.Forms.RadioButton()
        Me.optOpen_Open = New System.Windows.Forms.RadioButton()
        Me.optFabric_Wood = New System.Windows.Forms.RadioButton()
        Me.optWood_Fabric = New System.Windows.Forms.RadioButton()
        Me.Fabric_Fabric0 = New System.Windows.Forms.PictureBox()
        Me.Fabric_Fabric1 = New System.Windows.Forms.PictureBox()
        Me.Wood_Wood1 = New System.Windows.Forms.PictureBox()
        Me.Wood_Wood0 = New System.Windows.Forms.PictureBox()
        Me.Open_Open1 = New System.Windows.Forms.PictureBox()
        Me.Open_Open0 = New System.Windows.Forms.PictureBox()
        Me.Fabric_Wood1 = New System.Windows.Forms.PictureBox()
        Me.Fabric_Wood0 = New System.Windows.Forms.PictureBox()
        Me.Wood_Fabric1 = New System.Windows.Forms.PictureBox()
        Me.Wood_Fabric0 = New System.Windows.Forms.PictureBox()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        CType(Me.Fabric_Fabric0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fabric_Fabric1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Wood_Wood1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Wood_Wood0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Open_Open1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Open_Open0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fabric_Wood1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fabric_Wood0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Wood_Fabric1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Wood_Fabric0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'optFabric_Fabric
        '
        Me.optFabric_Fabric.AutoSize = True
        Me.optFabric_Fabric.Checked = True
        Me.optFabric_Fabric.Location = New System.Drawing.Point(3, 13)
        Me.optFabric_Fabric.Name = "optFabric_Fabric"
        Me.optFabric_Fabric.Size = New System.Drawing.Size(98, 17)
        Me.optFabric_Fabric.TabIndex = 0
        Me.optFabric_Fabric.TabStop = True
        Me.optFabric_Fabric.Text = "Fabric  -  Fabric"
        Me.optFabric_Fabric.UseVisualStyleBackColor = True
        '
        'optWood_Wood
        '
        Me.optWood_Wood.AutoSize = True
        Me.optWood_Wood.Location = New System.Drawing.Point(3, 84)
        Me.optWood_Wood.Name = "optWood_Wood"
        Me.optWood_Wood.Size = New System.Drawing.Size(92, 17)
        Me.optWood_Wood.TabIndex = 1
        Me.optWood_Wood.Text = "Wood - Wood"
        Me.optWood_Wood.UseVisualStyleBackColor = True
        '
        'optOpen_Open
        '
        Me.optOpen_Open.AutoSize = True
        Me.optOpen_Open.Location = New System.Drawing.Point(3, 155)
        Me.optOpen_Open.Name = "optOpen_Open"
        Me.optOpen_Open.Size = New System.Drawing.Size(126, 17)
        Me.optOpen_Open.TabIndex = 2
        Me.optOpen_Open.Text = "Open  -  Open (Back)"
        Me.optOpen_Open.UseVisualStyleBackColor = True
        '
        'optFabric_Wood
        '
        Me.optFabric_Wood.AutoSize = True
        Me.optFabric_Wood.Location = New System.Drawing.Point(3, 226)
        Me.optFabric_Wood.Name = "optFabric_Wood"
        Me.optFabric_Wood.Size = New System.Drawing.Size(98, 17)
        Me.optFabric_Wood.TabIndex = 3
        Me.optFabric_Wood.Text = "Fabric  -  Wood"
        Me.optFabric_Wood.UseVisualStyleBackColor = True
        '
        'optWood_Fabric
        '
        Me.optWood_Fabric.AutoSize = True
        Me.optWood_Fabric.Location = New System.Drawing.Point(3, 297)
        Me.optWood_Fabric.Name = "optWood_Fabric"
        Me.optWood_Fabric.Size = New System.Drawing.Size(92, 17)
        Me.optWood_Fabric.TabIndex = 4
        Me.optWood_Fabric.Text = "Wood - Fabric"
        Me.optWood_Fabric.UseVisualStyleBackColor = True
        '
        'Fabric_Fabric0
        '
        Me.Fabric_Fabric0.Image = CType(resources.GetObject("Fabric_Fabric0.Image"), System.Drawing.Image)
        Me.Fabric_Fabric0.Location = New System.Drawing.Point(22, 28)
        Me.Fabric_Fabric0.Name = "Fabric_Fabric0"
        Me.Fabric_Fabric0.Size = New System.Drawing.Size(118, 48)
        Me.Fabric_Fabric0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Fabric_Fabric0.TabIndex = 6
        Me.Fabric_Fabric0.TabStop = False
        Me.Fabric_Fabric0.Tag = "0"
        '
        'Fabric_Fabric1
        '
        Me.Fabric_Fabric1.Image = CType(resources.GetObject("Fabric_Fabric1.Image"), System.Drawing.Image)
        Me.Fabric_Fabric1.Location = New System.Drawing.Point(146, 28)
        Me.Fabric_Fabric1.Name = "Fabric_Fabric1"
        Me.Fabric_Fabric1.Size = New System.Drawing.Size(118, 48)
        Me.Fabric_Fabric1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Fabric_Fabric1.TabIndex = 7
        Me.Fabric_Fabric1.TabStop = False
        Me.Fabric_Fabric1.Tag = "1"
        '
        'Wood_Wood1
        '
        Me.Wood_Wood1.Image = CType(resources.GetObject("Wood_Wood1.Image"), System.Drawing.Image)
        Me.Wood_Wood1.Location = New System.Drawing.Point(146, 100)
        Me.Wood_Wood1.Name = "Wood_Wood1"
        Me.Wood_Wood1.Size = New System.Drawing.Size(118, 48)
        Me.Wood_Wood1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Wood_Wood1.TabIndex = 9
        Me.Wood_Wood1.TabStop = False
        Me.Wood_Wood1.Tag = "1"
        '
        'Wood_Wood0
        '
        Me.Wood_Wood0.Image = CType(resources.GetObject("Wood_Wood0.Image"), System.Drawing.Image)
        Me.Wood_Wood0.Location = New System.Drawing.Point(22, 100)
        Me.Wood_Wood0.Name = "Wood_Wood0"
        Me.Wood_Wood0.Size = New System.Drawing.Size(118, 48)
        Me.Wood_Wood0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Wood_Wood0.TabIndex = 8
        Me.Wood_Wood0.TabStop = False
        Me.Wood_Wood0.Tag = "0"
        '
        'Open_Open1
        '
        Me.Open_Open1.Image = CType(resources.GetObject("Open_Open1.Image"), System.Drawing.Image)
        Me.Open_Open1.Location = New System.Drawing.Point(146, 172)
        Me.Open_Open1.Name = "Open_Open1"
        Me.Open_Open1.Size = New System.Drawing.Size(118, 48)
        Me.Open_Open1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Open_Open1.TabIndex = 11
        Me.Open_Open1.TabStop = False
        Me.Open_Open1.Tag = "1"
        '
        'Open_Open0
        '
        Me.Open_Open0.Image = CType(resources.GetObject("Open_Open0.Image"), System.Drawing.Image)
        Me.Open_Open0.Location = New System.Drawing.Point(22, 172)
        Me.Open_Open0.Name = "Open_Open0"
        Me.Open_Open0.Size = New System.Drawing.Size(118, 48)
        Me.Open_Open0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Open_Open0.TabIndex = 10
        Me.Open_Open0.TabStop = False
        Me.Open_Open0.Tag = "0"
        '
        'Fabric_Wood1
        '
        Me.Fabric_Wood1.Image = CType(resources.GetObject("Fabric_Wood1.Image"), System.Drawing.Image)
        Me.Fabric_Wood1.Location = New System.Drawing.Point(146, 244)
        Me.Fabric_Wood1.Name = "Fabric_Wood1"
        Me.Fabric_Wood1.Size = New System.Drawing.Size(118, 48)
        Me.Fabric_Wood1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Fabric_Wood1.TabIndex = 13
        Me.Fabric_Wood1.TabStop = False
        Me.Fabric_Wood1.Tag = "1"
        '
        'Fabric_Wood0
        '
        Me.Fabric_Wood0.Image = CType(resources.GetObject("Fabric_Wood0.Image"), System.Drawing.Image)
        Me.Fabric_Wood0.Location = New System.Drawing.Point(22, 244)
        Me.Fabric_Wood0.Name = "Fabric_Wood0"
        Me.Fabric_Wood0.Size = New System.Drawing.Size(118, 48)
        Me.Fabric_Wood0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Fabric_Wood0.TabIndex = 12
        Me.Fabric_Wood0.TabStop = False
        Me.Fabric_Wood0.Tag = "0"
        '
        'Wood_Fabric1
        '
        Me.Wood_Fabric1.Image = CType(resources.GetObject("Wood_Fabric1.Image"), System.Drawing.Image)
        Me.Wood_Fabric1.Location = New System.Drawing.Point(146, 316)
        Me.Wood_Fabric1.Name = "Wood_Fabric1"
        Me.Wood_Fabric1.Size = New System.Drawing.Size(118, 48)
        Me.Wood_Fabric1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Wood_Fabric1.TabIndex = 15
        Me.Wood_Fabric1.TabStop = False
        Me.Wood_Fabric1.Tag = "1"
        '
        'Wood_Fabric0
        '
        Me.Wood_Fabric0.Image = CType(resources.GetObject("Wood_Fabric0.Image"), System.Drawing.Image)
        Me.Wood_Fabric0.Location = New System.Drawing.Point(22, 316)
        Me.Wood_Fabric0.Name = "Wood_Fabric0"
        Me.Wood_Fabric0.Size = New System.Drawing.Size(118, 48)
        Me.Wood_Fabric0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Wood_Fabric0.TabIndex = 14
        Me.Wood_Fabric0.TabStop = False
        Me.Wood_Fabric0.Tag = "0"
        '
        'cmdOk
        '
        Me.cmdOk.Location = New System.Drawing.Point(45, 396)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(80, 30)
        Me.cmdOk.TabIndex = 16
        Me.cmdOk.Text = "OK"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(154, 396)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 30)
        Me.cmdCancel.TabIndex = 17
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Wood_Wood0)
        Me.GroupBox1.Controls.Add(Me.Fabric_Fabric0)
        Me.GroupBox1.Controls.Add(Me.optFabric_Fabric)
        Me.GroupBox1.Controls.Add(Me.optWood_Wood)
        Me.GroupBox1.Controls.Add(Me.Wood_Fabric1)
        Me.GroupBox1.Controls.Add(Me.optOpen_Open)
        Me.GroupBox1.Controls.Add(Me.Wood_Fabric0)
        Me.GroupBox1.Controls.Add(Me.optFabric_Wood)
        Me.GroupBox1.Controls.Add(Me.Fabric_Wood1)
        Me.GroupBox1.Controls.Add(Me.optWood_Fabric)
        Me.GroupBox1.Controls.Add(Me.Fabric_Wood0)
        Me.GroupBox1.Controls.Add(Me.Fabric_Fabric1)
        Me.GroupBox1.Controls.Add(Me.Open_Open1)
        Me.GroupBox1.Controls.Add(Me.Open_Open0)
        Me.GroupBox1.Controls.Add(Me.Wood_Wood1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(269, 377)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        '
        'frmFTCPick
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(281, 438)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFTCPick"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmFTCPick"
        Me.TopMost = True
        CType(Me.Fabric_Fabric0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fabric_Fabric1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Wood_Wood1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Wood_Wood0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Open_Open1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Open_Open0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fabric_Wood1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fabric_Wood0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Wood_Fabric1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Wood_Fabric0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents optFabric_Fabric As System.Windows.Forms.RadioButton
    Friend WithEvents optWood_Wood As System.Windows.Forms.RadioButton
    Friend WithEvents optOpen_Open As System.Windows.Forms.RadioButton
    Friend WithEvents optFabric_Wood As System.Windows.Forms.RadioButton
    Friend WithEvents optWood_Fabric As System.Windows.Forms.RadioButton
    Friend WithEvents Fabric_Fabric0 As System.Windows.Forms.PictureBox
    Friend WithEvents Fabric_Fabric1 As System.Windows.Forms.PictureBox
    Friend WithEvents Wood_Wood1 As System.Windows.Forms.PictureBox
    Friend WithEvents Wood_Wood0 As System.Windows.Forms.PictureBox
    Friend WithEvents Open_Open1 As System.Windows.Forms.PictureBox
    Friend WithEvents Open_Open0 As System.Windows.Forms.PictureBox
    Friend WithEvents Fabric_Wood1 As System.Windows.Forms.PictureBox
    Friend WithEvents Fabric_Wood0 As System.Windows.Forms.PictureBox
    Friend WithEvents Wood_Fabric1 As System.Windows.Forms.PictureBox
    Friend WithEvents Wood_Fabric0 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
