<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddOnGlassColor
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
    'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	Public WithEvents optAddonColor_3 As System.Windows.Forms.RadioButton
	Public WithEvents optAddonColor_5 As System.Windows.Forms.RadioButton
	Public WithEvents optAddonColor_4 As System.Windows.Forms.RadioButton
	Public WithEvents optAddonColor_2 As System.Windows.Forms.RadioButton
	Public WithEvents optAddonColor_1 As System.Windows.Forms.RadioButton
	Public WithEvents optAddonColor_0 As System.Windows.Forms.RadioButton
	Public WithEvents picAddOnColor_5 As System.Windows.Forms.PictureBox
	Public WithEvents picAddOnColor_4 As System.Windows.Forms.PictureBox
	Public WithEvents picAddOnColor_3 As System.Windows.Forms.PictureBox
	Public WithEvents picAddOnColor_2 As System.Windows.Forms.PictureBox
	Public WithEvents picAddOnColor_1 As System.Windows.Forms.PictureBox
	Public WithEvents picAddOnColor_0 As System.Windows.Forms.PictureBox
	Public WithEvents _Label1_6 As System.Windows.Forms.Label
	Public WithEvents _Label1_5 As System.Windows.Forms.Label
	Public WithEvents _Label1_4 As System.Windows.Forms.Label
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents _Line4_0 As System.Windows.Forms.Label
	Public WithEvents _Line3_0 As System.Windows.Forms.Label
	Public WithEvents cmdOk As System.Windows.Forms.Button
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddOnGlassColor))
		Me.Picture1 = New System.Windows.Forms.Panel
		Me.optAddonColor_3 = New System.Windows.Forms.RadioButton
		Me.optAddonColor_5 = New System.Windows.Forms.RadioButton
		Me.optAddonColor_4 = New System.Windows.Forms.RadioButton
		Me.optAddonColor_2 = New System.Windows.Forms.RadioButton
		Me.optAddonColor_1 = New System.Windows.Forms.RadioButton
		Me.optAddonColor_0 = New System.Windows.Forms.RadioButton
		Me.picAddOnColor_5 = New System.Windows.Forms.PictureBox
		Me.picAddOnColor_4 = New System.Windows.Forms.PictureBox
		Me.picAddOnColor_3 = New System.Windows.Forms.PictureBox
		Me.picAddOnColor_2 = New System.Windows.Forms.PictureBox
		Me.picAddOnColor_1 = New System.Windows.Forms.PictureBox
		Me.picAddOnColor_0 = New System.Windows.Forms.PictureBox
		Me._Label1_6 = New System.Windows.Forms.Label
		Me._Label1_5 = New System.Windows.Forms.Label
		Me._Label1_4 = New System.Windows.Forms.Label
		Me._Label1_3 = New System.Windows.Forms.Label
		Me._Label1_2 = New System.Windows.Forms.Label
		Me._Label1_1 = New System.Windows.Forms.Label
		Me._Label1_0 = New System.Windows.Forms.Label
		Me._Line4_0 = New System.Windows.Forms.Label
		Me._Line3_0 = New System.Windows.Forms.Label
		Me.cmdOk = New System.Windows.Forms.Button
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.Picture1.SuspendLayout()
		CType(Me.picAddOnColor_5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picAddOnColor_4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picAddOnColor_3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picAddOnColor_2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picAddOnColor_1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picAddOnColor_0, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.Picture1.BackColor = System.Drawing.SystemColors.Control
		Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Picture1.Controls.Add(Me.optAddonColor_3)
		Me.Picture1.Controls.Add(Me.optAddonColor_5)
		Me.Picture1.Controls.Add(Me.optAddonColor_4)
		Me.Picture1.Controls.Add(Me.optAddonColor_2)
		Me.Picture1.Controls.Add(Me.optAddonColor_1)
		Me.Picture1.Controls.Add(Me.optAddonColor_0)
		Me.Picture1.Controls.Add(Me.picAddOnColor_5)
		Me.Picture1.Controls.Add(Me.picAddOnColor_4)
		Me.Picture1.Controls.Add(Me.picAddOnColor_3)
		Me.Picture1.Controls.Add(Me.picAddOnColor_2)
		Me.Picture1.Controls.Add(Me.picAddOnColor_1)
		Me.Picture1.Controls.Add(Me.picAddOnColor_0)
		Me.Picture1.Controls.Add(Me._Label1_6)
		Me.Picture1.Controls.Add(Me._Label1_5)
		Me.Picture1.Controls.Add(Me._Label1_4)
		Me.Picture1.Controls.Add(Me._Label1_3)
		Me.Picture1.Controls.Add(Me._Label1_2)
		Me.Picture1.Controls.Add(Me._Label1_1)
		Me.Picture1.Controls.Add(Me._Label1_0)
		Me.Picture1.Controls.Add(Me._Line4_0)
		Me.Picture1.Controls.Add(Me._Line3_0)
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Picture1.Location = New System.Drawing.Point(5, 5)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1.Size = New System.Drawing.Size(283, 251)
		Me.Picture1.TabIndex = 14
		Me.Picture1.TabStop = True
		Me.optAddonColor_3.BackColor = System.Drawing.Color.Transparent
		Me.optAddonColor_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.optAddonColor_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optAddonColor_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optAddonColor_3.Location = New System.Drawing.Point(151, 72)
		Me.optAddonColor_3.Name = "optAddonColor_3"
		Me.optAddonColor_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optAddonColor_3.Size = New System.Drawing.Size(17, 27)
		Me.optAddonColor_3.TabIndex = 21
		Me.optAddonColor_3.TabStop = True
		Me.optAddonColor_3.UseVisualStyleBackColor = False
		Me.optAddonColor_5.BackColor = System.Drawing.Color.Transparent
		Me.optAddonColor_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.optAddonColor_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optAddonColor_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optAddonColor_5.Location = New System.Drawing.Point(151, 192)
		Me.optAddonColor_5.Name = "optAddonColor_5"
		Me.optAddonColor_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optAddonColor_5.Size = New System.Drawing.Size(17, 27)
		Me.optAddonColor_5.TabIndex = 11
		Me.optAddonColor_5.TabStop = True
		Me.optAddonColor_5.UseVisualStyleBackColor = False
		Me.optAddonColor_4.BackColor = System.Drawing.Color.Transparent
		Me.optAddonColor_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.optAddonColor_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optAddonColor_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optAddonColor_4.Location = New System.Drawing.Point(151, 132)
		Me.optAddonColor_4.Name = "optAddonColor_4"
		Me.optAddonColor_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optAddonColor_4.Size = New System.Drawing.Size(17, 27)
		Me.optAddonColor_4.TabIndex = 10
		Me.optAddonColor_4.TabStop = True
		Me.optAddonColor_4.UseVisualStyleBackColor = False
		Me.optAddonColor_2.BackColor = System.Drawing.Color.Transparent
		Me.optAddonColor_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.optAddonColor_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optAddonColor_2.ForeColor = System.Drawing.Color.Black
		Me.optAddonColor_2.Location = New System.Drawing.Point(14, 192)
		Me.optAddonColor_2.Name = "optAddonColor_2"
		Me.optAddonColor_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optAddonColor_2.Size = New System.Drawing.Size(17, 27)
		Me.optAddonColor_2.TabIndex = 9
		Me.optAddonColor_2.TabStop = True
		Me.optAddonColor_2.UseVisualStyleBackColor = False
		Me.optAddonColor_1.BackColor = System.Drawing.Color.Transparent
		Me.optAddonColor_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.optAddonColor_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optAddonColor_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optAddonColor_1.Location = New System.Drawing.Point(14, 132)
		Me.optAddonColor_1.Name = "optAddonColor_1"
		Me.optAddonColor_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optAddonColor_1.Size = New System.Drawing.Size(17, 27)
		Me.optAddonColor_1.TabIndex = 8
		Me.optAddonColor_1.TabStop = True
		Me.optAddonColor_1.UseVisualStyleBackColor = False
		Me.optAddonColor_0.AutoSize = True
		Me.optAddonColor_0.BackColor = System.Drawing.Color.Transparent
		Me.optAddonColor_0.Checked = True
		Me.optAddonColor_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.optAddonColor_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optAddonColor_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optAddonColor_0.Location = New System.Drawing.Point(14, 79)
		Me.optAddonColor_0.Name = "optAddonColor_0"
		Me.optAddonColor_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optAddonColor_0.Size = New System.Drawing.Size(14, 13)
		Me.optAddonColor_0.TabIndex = 7
		Me.optAddonColor_0.TabStop = True
		Me.optAddonColor_0.UseVisualStyleBackColor = False
		Me.picAddOnColor_5.BackColor = System.Drawing.SystemColors.ScrollBar
		Me.picAddOnColor_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.picAddOnColor_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.picAddOnColor_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picAddOnColor_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picAddOnColor_5.Image = CType(resources.GetObject("picAddOnColor_5.Image"), System.Drawing.Image)
		Me.picAddOnColor_5.Location = New System.Drawing.Point(168, 192)
		Me.picAddOnColor_5.Name = "picAddOnColor_5"
		Me.picAddOnColor_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picAddOnColor_5.Size = New System.Drawing.Size(81, 24)
		Me.picAddOnColor_5.TabIndex = 6
		Me.picAddOnColor_5.TabStop = False
		Me.picAddOnColor_4.BackColor = System.Drawing.SystemColors.ScrollBar
		Me.picAddOnColor_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.picAddOnColor_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.picAddOnColor_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picAddOnColor_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picAddOnColor_4.Image = CType(resources.GetObject("picAddOnColor_4.Image"), System.Drawing.Image)
		Me.picAddOnColor_4.Location = New System.Drawing.Point(168, 132)
		Me.picAddOnColor_4.Name = "picAddOnColor_4"
		Me.picAddOnColor_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picAddOnColor_4.Size = New System.Drawing.Size(81, 24)
		Me.picAddOnColor_4.TabIndex = 5
		Me.picAddOnColor_4.TabStop = False
		Me.picAddOnColor_3.BackColor = System.Drawing.SystemColors.ScrollBar
		Me.picAddOnColor_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.picAddOnColor_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.picAddOnColor_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picAddOnColor_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picAddOnColor_3.Image = CType(resources.GetObject("picAddOnColor_3.Image"), System.Drawing.Image)
		Me.picAddOnColor_3.Location = New System.Drawing.Point(168, 72)
		Me.picAddOnColor_3.Name = "picAddOnColor_3"
		Me.picAddOnColor_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picAddOnColor_3.Size = New System.Drawing.Size(81, 24)
		Me.picAddOnColor_3.TabIndex = 4
		Me.picAddOnColor_3.TabStop = False
		Me.picAddOnColor_2.BackColor = System.Drawing.SystemColors.ScrollBar
		Me.picAddOnColor_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.picAddOnColor_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.picAddOnColor_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picAddOnColor_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picAddOnColor_2.Image = CType(resources.GetObject("picAddOnColor_2.Image"), System.Drawing.Image)
		Me.picAddOnColor_2.Location = New System.Drawing.Point(31, 192)
		Me.picAddOnColor_2.Name = "picAddOnColor_2"
		Me.picAddOnColor_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picAddOnColor_2.Size = New System.Drawing.Size(81, 24)
		Me.picAddOnColor_2.TabIndex = 3
		Me.picAddOnColor_2.TabStop = False
		Me.picAddOnColor_1.BackColor = System.Drawing.SystemColors.ScrollBar
		Me.picAddOnColor_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.picAddOnColor_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.picAddOnColor_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picAddOnColor_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picAddOnColor_1.Image = CType(resources.GetObject("picAddOnColor_1.Image"), System.Drawing.Image)
		Me.picAddOnColor_1.Location = New System.Drawing.Point(31, 132)
		Me.picAddOnColor_1.Name = "picAddOnColor_1"
		Me.picAddOnColor_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picAddOnColor_1.Size = New System.Drawing.Size(81, 24)
		Me.picAddOnColor_1.TabIndex = 2
		Me.picAddOnColor_1.TabStop = False
		Me.picAddOnColor_0.BackColor = System.Drawing.SystemColors.ScrollBar
		Me.picAddOnColor_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.picAddOnColor_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.picAddOnColor_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picAddOnColor_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picAddOnColor_0.Image = CType(resources.GetObject("picAddOnColor_0.Image"), System.Drawing.Image)
		Me.picAddOnColor_0.Location = New System.Drawing.Point(33, 72)
		Me.picAddOnColor_0.Name = "picAddOnColor_0"
		Me.picAddOnColor_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picAddOnColor_0.Size = New System.Drawing.Size(81, 24)
		Me.picAddOnColor_0.TabIndex = 1
		Me.picAddOnColor_0.TabStop = False
		Me._Label1_6.AutoSize = True
		Me._Label1_6.BackColor = System.Drawing.Color.Transparent
		Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_6.Location = New System.Drawing.Point(168, 216)
		Me._Label1_6.Name = "_Label1_6"
		Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_6.Size = New System.Drawing.Size(73, 14)
		Me._Label1_6.TabIndex = 20
		Me._Label1_6.Text = "Vertical Moire"
		Me._Label1_5.AutoSize = True
		Me._Label1_5.BackColor = System.Drawing.Color.Transparent
		Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_5.Location = New System.Drawing.Point(168, 155)
		Me._Label1_5.Name = "_Label1_5"
		Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_5.Size = New System.Drawing.Size(62, 14)
		Me._Label1_5.TabIndex = 19
		Me._Label1_5.Text = "Checks Mix"
		Me._Label1_4.AutoSize = True
		Me._Label1_4.BackColor = System.Drawing.Color.Transparent
		Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_4.Location = New System.Drawing.Point(168, 96)
		Me._Label1_4.Name = "_Label1_4"
		Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_4.Size = New System.Drawing.Size(81, 14)
		Me._Label1_4.TabIndex = 18
		Me._Label1_4.Text = "English Reeded"
		Me._Label1_3.AutoSize = True
		Me._Label1_3.BackColor = System.Drawing.Color.Transparent
		Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_3.Location = New System.Drawing.Point(32, 155)
		Me._Label1_3.Name = "_Label1_3"
		Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_3.Size = New System.Drawing.Size(44, 14)
		Me._Label1_3.TabIndex = 17
		Me._Label1_3.Text = "Frosted"
		Me._Label1_2.AutoSize = True
		Me._Label1_2.BackColor = System.Drawing.Color.Transparent
		Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_2.Location = New System.Drawing.Point(32, 216)
		Me._Label1_2.Name = "_Label1_2"
		Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_2.Size = New System.Drawing.Size(48, 14)
		Me._Label1_2.TabIndex = 16
		Me._Label1_2.Text = "Bronzed"
		Me._Label1_1.AutoSize = True
		Me._Label1_1.BackColor = System.Drawing.Color.Transparent
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_1.Location = New System.Drawing.Point(32, 96)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(32, 14)
		Me._Label1_1.TabIndex = 15
		Me._Label1_1.Text = "Clear"
		Me._Label1_0.AutoSize = True
		Me._Label1_0.BackColor = System.Drawing.Color.Transparent
		Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_0.Location = New System.Drawing.Point(80, 16)
		Me._Label1_0.Name = "_Label1_0"
		Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_0.Size = New System.Drawing.Size(134, 14)
		Me._Label1_0.TabIndex = 14
		Me._Label1_0.Text = "Glazed Add-On Options"
		Me._Line4_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Line4_0.Location = New System.Drawing.Point(136, 48)
		Me._Line4_0.Name = "_Line4_0"
		Me._Line4_0.Size = New System.Drawing.Size(1, 178)
		Me._Line4_0.TabIndex = 22
		Me._Line3_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._Line3_0.Location = New System.Drawing.Point(14, 48)
		Me._Line3_0.Name = "_Line3_0"
		Me._Line3_0.Size = New System.Drawing.Size(260, 1)
		Me._Line3_0.TabIndex = 23
		Me.cmdOk.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOk.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdOk.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOk.Location = New System.Drawing.Point(239, 262)
		Me.cmdOk.Name = "cmdOk"
		Me.cmdOk.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOk.Size = New System.Drawing.Size(49, 24)
		Me.cmdOk.TabIndex = 18
		Me.cmdOk.Text = "&OK"
		Me.cmdOk.UseVisualStyleBackColor = False
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(183, 262)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(49, 24)
		Me.cmdCancel.TabIndex = 17
		Me.cmdCancel.Text = "&Cancel"
		Me.cmdCancel.UseVisualStyleBackColor = False
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(293, 291)
		Me.Controls.Add(Me.cmdOk)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.Picture1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmAddOnGlassColor"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Glass Options"
		Me.TopMost = True
		Me.Picture1.ResumeLayout(False)
		Me.Picture1.PerformLayout()
		CType(Me.picAddOnColor_5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picAddOnColor_4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picAddOnColor_3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picAddOnColor_2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picAddOnColor_1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picAddOnColor_0, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
