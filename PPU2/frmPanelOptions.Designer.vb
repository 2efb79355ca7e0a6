<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPanelOptions
	Inherits System.Windows.Forms.Form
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
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPanelOptions))
        Me.frapower = New System.Windows.Forms.GroupBox()
        Me.opt6circuit = New System.Windows.Forms.RadioButton()
        Me.opt4circuit4 = New System.Windows.Forms.RadioButton()
        Me.opt4circuit2 = New System.Windows.Forms.RadioButton()
        Me.opt3circuit = New System.Windows.Forms.RadioButton()
        Me.optHardwire = New System.Windows.Forms.RadioButton()
        Me.optNon = New System.Windows.Forms.RadioButton()
        Me.cboNonPower = New System.Windows.Forms.ComboBox()
        Me.cbo3circuit = New System.Windows.Forms.ComboBox()
        Me.cbo4circuit2 = New System.Windows.Forms.ComboBox()
        Me.cbo4circuit4 = New System.Windows.Forms.ComboBox()
        Me.cbo6circuit = New System.Windows.Forms.ComboBox()
        Me.picRaceway_0 = New System.Windows.Forms.PictureBox()
        Me.chkDisplayWindow = New System.Windows.Forms.CheckBox()
        Me.picTwoInforPlateTwoSide = New System.Windows.Forms.PictureBox()
        Me.picOneWallOutletTwoSide = New System.Windows.Forms.PictureBox()
        Me.PicOneInforPlateTwoSide = New System.Windows.Forms.PictureBox()
        Me.picTwoInforPlateOneSide = New System.Windows.Forms.PictureBox()
        Me.picOneWallOutletOneSide = New System.Windows.Forms.PictureBox()
        Me.picOneInforPlateOneside = New System.Windows.Forms.PictureBox()
        Me.picRaceway_2 = New System.Windows.Forms.PictureBox()
        Me.picRaceway_1 = New System.Windows.Forms.PictureBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.fraNoBaseRaceway = New System.Windows.Forms.GroupBox()
        Me.optOneStandardWallOutletTwosides = New System.Windows.Forms.RadioButton()
        Me.optOneStandardWallOutletOutside = New System.Windows.Forms.RadioButton()
        Me.optOneStandardWallOutletInside = New System.Windows.Forms.RadioButton()
        Me.optTwoInforPlateTwoside = New System.Windows.Forms.RadioButton()
        Me.optTwoInforPlateOutside = New System.Windows.Forms.RadioButton()
        Me.optTwoInforPlateInside = New System.Windows.Forms.RadioButton()
        Me.optOneInforPlateTwoSides = New System.Windows.Forms.RadioButton()
        Me.optOneInforPlateOutside = New System.Windows.Forms.RadioButton()
        Me.optOneInforPlateInside = New System.Windows.Forms.RadioButton()
        Me.picPortedRacewayCover = New System.Windows.Forms.PictureBox()
        Me.fraDoorSwing = New System.Windows.Forms.GroupBox()
        Me.optLeftSwing = New System.Windows.Forms.RadioButton()
        Me.optRightSwing = New System.Windows.Forms.RadioButton()
        Me._imgDoor_3 = New System.Windows.Forms.PictureBox()
        Me._imgDoor_2 = New System.Windows.Forms.PictureBox()
        Me._imgDoor_0 = New System.Windows.Forms.PictureBox()
        Me._imgDoor_1 = New System.Windows.Forms.PictureBox()
        Me.fraDoorHardware = New System.Windows.Forms.GroupBox()
        Me.optKnob = New System.Windows.Forms.RadioButton()
        Me.optLever = New System.Windows.Forms.RadioButton()
        Me._imgHandle_0 = New System.Windows.Forms.PictureBox()
        Me._imgHandle_1 = New System.Windows.Forms.PictureBox()
        Me.grpTopCap = New System.Windows.Forms.GroupBox()
        Me.optLowProfileSteel = New System.Windows.Forms.RadioButton()
        Me.optLowProfileWood = New System.Windows.Forms.RadioButton()
        Me.optSteel = New System.Windows.Forms.RadioButton()
        Me.optWood = New System.Windows.Forms.RadioButton()
        Me.pnlOk = New System.Windows.Forms.Panel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.frapower.SuspendLayout()
        CType(Me.picRaceway_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTwoInforPlateTwoSide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOneWallOutletTwoSide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicOneInforPlateTwoSide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTwoInforPlateOneSide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOneWallOutletOneSide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOneInforPlateOneside, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRaceway_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRaceway_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraNoBaseRaceway.SuspendLayout()
        CType(Me.picPortedRacewayCover, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraDoorSwing.SuspendLayout()
        CType(Me._imgDoor_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._imgDoor_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._imgDoor_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._imgDoor_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraDoorHardware.SuspendLayout()
        CType(Me._imgHandle_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._imgHandle_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTopCap.SuspendLayout()
        Me.pnlOk.SuspendLayout()
        Me.SuspendLayout()
        '
        'frapower
        '
        Me.frapower.BackColor = System.Drawing.SystemColors.Control
        Me.frapower.Controls.Add(Me.opt6circuit)
        Me.frapower.Controls.Add(Me.opt4circuit4)
        Me.frapower.Controls.Add(Me.opt4circuit2)
        Me.frapower.Controls.Add(Me.opt3circuit)
        Me.frapower.Controls.Add(Me.optHardwire)
        Me.frapower.Controls.Add(Me.optNon)
        Me.frapower.Controls.Add(Me.cboNonPower)
        Me.frapower.Controls.Add(Me.cbo3circuit)
        Me.frapower.Controls.Add(Me.cbo4circuit2)
        Me.frapower.Controls.Add(Me.cbo4circuit4)
        Me.frapower.Controls.Add(Me.cbo6circuit)
        Me.frapower.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frapower.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frapower.Location = New System.Drawing.Point(5, 12)
        Me.frapower.Name = "frapower"
        Me.frapower.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frapower.Size = New System.Drawing.Size(313, 302)
        Me.frapower.TabIndex = 38
        Me.frapower.TabStop = False
        Me.frapower.Text = "Power Options  "
        '
        'opt6circuit
        '
        Me.opt6circuit.BackColor = System.Drawing.SystemColors.Control
        Me.opt6circuit.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt6circuit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt6circuit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt6circuit.Location = New System.Drawing.Point(12, 225)
        Me.opt6circuit.Name = "opt6circuit"
        Me.opt6circuit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt6circuit.Size = New System.Drawing.Size(289, 17)
        Me.opt6circuit.TabIndex = 62
        Me.opt6circuit.Text = "6-circuit power base raceway"
        Me.opt6circuit.UseVisualStyleBackColor = False
        '
        'opt4circuit4
        '
        Me.opt4circuit4.BackColor = System.Drawing.SystemColors.Control
        Me.opt4circuit4.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt4circuit4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt4circuit4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt4circuit4.Location = New System.Drawing.Point(12, 174)
        Me.opt4circuit4.Name = "opt4circuit4"
        Me.opt4circuit4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt4circuit4.Size = New System.Drawing.Size(289, 17)
        Me.opt4circuit4.TabIndex = 61
        Me.opt4circuit4.Text = "4-circuit(3+1) power base raceway"
        Me.opt4circuit4.UseVisualStyleBackColor = False
        '
        'opt4circuit2
        '
        Me.opt4circuit2.BackColor = System.Drawing.SystemColors.Control
        Me.opt4circuit2.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt4circuit2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt4circuit2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt4circuit2.Location = New System.Drawing.Point(12, 123)
        Me.opt4circuit2.Name = "opt4circuit2"
        Me.opt4circuit2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt4circuit2.Size = New System.Drawing.Size(289, 17)
        Me.opt4circuit2.TabIndex = 60
        Me.opt4circuit2.Text = "4-circuit(2+2) power base raceway"
        Me.opt4circuit2.UseVisualStyleBackColor = False
        '
        'opt3circuit
        '
        Me.opt3circuit.BackColor = System.Drawing.SystemColors.Control
        Me.opt3circuit.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt3circuit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt3circuit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt3circuit.Location = New System.Drawing.Point(12, 72)
        Me.opt3circuit.Name = "opt3circuit"
        Me.opt3circuit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt3circuit.Size = New System.Drawing.Size(289, 17)
        Me.opt3circuit.TabIndex = 59
        Me.opt3circuit.Text = "3-circuit power base raceway"
        Me.opt3circuit.UseVisualStyleBackColor = False
        '
        'optHardwire
        '
        Me.optHardwire.BackColor = System.Drawing.SystemColors.Control
        Me.optHardwire.Cursor = System.Windows.Forms.Cursors.Default
        Me.optHardwire.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHardwire.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optHardwire.Location = New System.Drawing.Point(12, 276)
        Me.optHardwire.Name = "optHardwire"
        Me.optHardwire.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optHardwire.Size = New System.Drawing.Size(108, 17)
        Me.optHardwire.TabIndex = 41
        Me.optHardwire.Text = "Hardwire"
        Me.optHardwire.UseVisualStyleBackColor = False
        '
        'optNon
        '
        Me.optNon.BackColor = System.Drawing.SystemColors.Control
        Me.optNon.Checked = True
        Me.optNon.Cursor = System.Windows.Forms.Cursors.Default
        Me.optNon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optNon.Location = New System.Drawing.Point(12, 21)
        Me.optNon.Name = "optNon"
        Me.optNon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optNon.Size = New System.Drawing.Size(289, 17)
        Me.optNon.TabIndex = 58
        Me.optNon.TabStop = True
        Me.optNon.Text = "Non-powered base raceway"
        Me.optNon.UseVisualStyleBackColor = False
        '
        'cboNonPower
        '
        Me.cboNonPower.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboNonPower.FormattingEnabled = True
        Me.cboNonPower.Items.AddRange(New Object() {"Non-powered base raceway cover ", "Non-power With out base raceway cover (cover to be separately specifie" & _
                "d)"})
        Me.cboNonPower.Location = New System.Drawing.Point(12, 39)
        Me.cboNonPower.Name = "cboNonPower"
        Me.cboNonPower.Size = New System.Drawing.Size(289, 22)
        Me.cboNonPower.TabIndex = 53
        Me.cboNonPower.Text = "Select base raceway option"
        '
        'cbo3circuit
        '
        Me.cbo3circuit.Enabled = False
        Me.cbo3circuit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo3circuit.FormattingEnabled = True
        Me.cbo3circuit.Items.AddRange(New Object() {"3-circuit power base raceway", "3-circuit - NYC", "3-circuit NYPA", "3-circuit with out base raceway cover (cover to be separately specified)"})
        Me.cbo3circuit.Location = New System.Drawing.Point(12, 90)
        Me.cbo3circuit.Name = "cbo3circuit"
        Me.cbo3circuit.Size = New System.Drawing.Size(289, 22)
        Me.cbo3circuit.TabIndex = 54
        Me.cbo3circuit.Text = "Select base raceway option"
        '
        'cbo4circuit2
        '
        Me.cbo4circuit2.Enabled = False
        Me.cbo4circuit2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo4circuit2.FormattingEnabled = True
        Me.cbo4circuit2.Items.AddRange(New Object() {"4-circuit(2+2) power base raceway", "4-circuit(2+2) - NYC", "4-circuit(2+2) NYPA", "4-circuit(2+2) with out base raceway cover (cover to be separately specified)" & _
                ""})
        Me.cbo4circuit2.Location = New System.Drawing.Point(12, 141)
        Me.cbo4circuit2.Name = "cbo4circuit2"
        Me.cbo4circuit2.Size = New System.Drawing.Size(289, 22)
        Me.cbo4circuit2.TabIndex = 55
        Me.cbo4circuit2.Text = "Select base raceway option"
        '
        'cbo4circuit4
        '
        Me.cbo4circuit4.Enabled = False
        Me.cbo4circuit4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo4circuit4.FormattingEnabled = True
        Me.cbo4circuit4.Items.AddRange(New Object() {"4-circuit(3+1) power base raceway", "4-circuit(3+1) - NYC", "4-circuit(3+1) NYPA", "4-circuit(3+1) with out base raceway cover (cover to be separately specified)" & _
                ""})
        Me.cbo4circuit4.Location = New System.Drawing.Point(12, 191)
        Me.cbo4circuit4.Name = "cbo4circuit4"
        Me.cbo4circuit4.Size = New System.Drawing.Size(289, 22)
        Me.cbo4circuit4.TabIndex = 56
        Me.cbo4circuit4.Text = "Select base raceway option"
        '
        'cbo6circuit
        '
        Me.cbo6circuit.Enabled = False
        Me.cbo6circuit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo6circuit.FormattingEnabled = True
        Me.cbo6circuit.Items.AddRange(New Object() {"6-circuit power base raceway", "6-circuit - NYC", "6-circuit NYPA", "6-circuit with out base raceway cover (cover to be separately specified)"})
        Me.cbo6circuit.Location = New System.Drawing.Point(12, 244)
        Me.cbo6circuit.Name = "cbo6circuit"
        Me.cbo6circuit.Size = New System.Drawing.Size(289, 22)
        Me.cbo6circuit.TabIndex = 57
        Me.cbo6circuit.Text = "Select base raceway option"
        '
        'picRaceway_0
        '
        Me.picRaceway_0.BackColor = System.Drawing.Color.White
        Me.picRaceway_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.picRaceway_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picRaceway_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picRaceway_0.Image = CType(resources.GetObject("picRaceway_0.Image"), System.Drawing.Image)
        Me.picRaceway_0.Location = New System.Drawing.Point(907, 362)
        Me.picRaceway_0.Name = "picRaceway_0"
        Me.picRaceway_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picRaceway_0.Size = New System.Drawing.Size(96, 54)
        Me.picRaceway_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picRaceway_0.TabIndex = 23
        Me.picRaceway_0.TabStop = False
        '
        'chkDisplayWindow
        '
        Me.chkDisplayWindow.BackColor = System.Drawing.SystemColors.Control
        Me.chkDisplayWindow.Checked = True
        Me.chkDisplayWindow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDisplayWindow.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDisplayWindow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDisplayWindow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisplayWindow.Location = New System.Drawing.Point(1, 3)
        Me.chkDisplayWindow.Name = "chkDisplayWindow"
        Me.chkDisplayWindow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDisplayWindow.Size = New System.Drawing.Size(161, 25)
        Me.chkDisplayWindow.TabIndex = 37
        Me.chkDisplayWindow.Text = "Always show this window"
        Me.chkDisplayWindow.UseVisualStyleBackColor = False
        '
        'picTwoInforPlateTwoSide
        '
        Me.picTwoInforPlateTwoSide.BackColor = System.Drawing.Color.White
        Me.picTwoInforPlateTwoSide.Cursor = System.Windows.Forms.Cursors.Default
        Me.picTwoInforPlateTwoSide.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picTwoInforPlateTwoSide.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picTwoInforPlateTwoSide.Image = CType(resources.GetObject("picTwoInforPlateTwoSide.Image"), System.Drawing.Image)
        Me.picTwoInforPlateTwoSide.Location = New System.Drawing.Point(1004, 149)
        Me.picTwoInforPlateTwoSide.Name = "picTwoInforPlateTwoSide"
        Me.picTwoInforPlateTwoSide.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picTwoInforPlateTwoSide.Size = New System.Drawing.Size(101, 57)
        Me.picTwoInforPlateTwoSide.TabIndex = 49
        Me.picTwoInforPlateTwoSide.TabStop = False
        Me.picTwoInforPlateTwoSide.Visible = False
        '
        'picOneWallOutletTwoSide
        '
        Me.picOneWallOutletTwoSide.BackColor = System.Drawing.Color.White
        Me.picOneWallOutletTwoSide.Cursor = System.Windows.Forms.Cursors.Default
        Me.picOneWallOutletTwoSide.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picOneWallOutletTwoSide.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picOneWallOutletTwoSide.Image = CType(resources.GetObject("picOneWallOutletTwoSide.Image"), System.Drawing.Image)
        Me.picOneWallOutletTwoSide.Location = New System.Drawing.Point(952, 628)
        Me.picOneWallOutletTwoSide.Name = "picOneWallOutletTwoSide"
        Me.picOneWallOutletTwoSide.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picOneWallOutletTwoSide.Size = New System.Drawing.Size(101, 57)
        Me.picOneWallOutletTwoSide.TabIndex = 48
        Me.picOneWallOutletTwoSide.TabStop = False
        Me.picOneWallOutletTwoSide.Visible = False
        '
        'PicOneInforPlateTwoSide
        '
        Me.PicOneInforPlateTwoSide.BackColor = System.Drawing.Color.White
        Me.PicOneInforPlateTwoSide.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicOneInforPlateTwoSide.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PicOneInforPlateTwoSide.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PicOneInforPlateTwoSide.Image = CType(resources.GetObject("PicOneInforPlateTwoSide.Image"), System.Drawing.Image)
        Me.PicOneInforPlateTwoSide.Location = New System.Drawing.Point(892, 149)
        Me.PicOneInforPlateTwoSide.Name = "PicOneInforPlateTwoSide"
        Me.PicOneInforPlateTwoSide.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PicOneInforPlateTwoSide.Size = New System.Drawing.Size(101, 57)
        Me.PicOneInforPlateTwoSide.TabIndex = 47
        Me.PicOneInforPlateTwoSide.TabStop = False
        Me.PicOneInforPlateTwoSide.Visible = False
        '
        'picTwoInforPlateOneSide
        '
        Me.picTwoInforPlateOneSide.BackColor = System.Drawing.Color.White
        Me.picTwoInforPlateOneSide.Cursor = System.Windows.Forms.Cursors.Default
        Me.picTwoInforPlateOneSide.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picTwoInforPlateOneSide.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picTwoInforPlateOneSide.Image = CType(resources.GetObject("picTwoInforPlateOneSide.Image"), System.Drawing.Image)
        Me.picTwoInforPlateOneSide.Location = New System.Drawing.Point(1004, 85)
        Me.picTwoInforPlateOneSide.Name = "picTwoInforPlateOneSide"
        Me.picTwoInforPlateOneSide.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picTwoInforPlateOneSide.Size = New System.Drawing.Size(101, 57)
        Me.picTwoInforPlateOneSide.TabIndex = 46
        Me.picTwoInforPlateOneSide.TabStop = False
        Me.picTwoInforPlateOneSide.Visible = False
        '
        'picOneWallOutletOneSide
        '
        Me.picOneWallOutletOneSide.BackColor = System.Drawing.Color.White
        Me.picOneWallOutletOneSide.Cursor = System.Windows.Forms.Cursors.Default
        Me.picOneWallOutletOneSide.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picOneWallOutletOneSide.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picOneWallOutletOneSide.Image = CType(resources.GetObject("picOneWallOutletOneSide.Image"), System.Drawing.Image)
        Me.picOneWallOutletOneSide.Location = New System.Drawing.Point(944, 564)
        Me.picOneWallOutletOneSide.Name = "picOneWallOutletOneSide"
        Me.picOneWallOutletOneSide.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picOneWallOutletOneSide.Size = New System.Drawing.Size(101, 57)
        Me.picOneWallOutletOneSide.TabIndex = 45
        Me.picOneWallOutletOneSide.TabStop = False
        Me.picOneWallOutletOneSide.Visible = False
        '
        'picOneInforPlateOneside
        '
        Me.picOneInforPlateOneside.BackColor = System.Drawing.Color.White
        Me.picOneInforPlateOneside.Cursor = System.Windows.Forms.Cursors.Default
        Me.picOneInforPlateOneside.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picOneInforPlateOneside.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picOneInforPlateOneside.Image = CType(resources.GetObject("picOneInforPlateOneside.Image"), System.Drawing.Image)
        Me.picOneInforPlateOneside.Location = New System.Drawing.Point(892, 85)
        Me.picOneInforPlateOneside.Name = "picOneInforPlateOneside"
        Me.picOneInforPlateOneside.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picOneInforPlateOneside.Size = New System.Drawing.Size(101, 57)
        Me.picOneInforPlateOneside.TabIndex = 44
        Me.picOneInforPlateOneside.TabStop = False
        Me.picOneInforPlateOneside.Visible = False
        '
        'picRaceway_2
        '
        Me.picRaceway_2.BackColor = System.Drawing.Color.White
        Me.picRaceway_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.picRaceway_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picRaceway_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picRaceway_2.Image = CType(resources.GetObject("picRaceway_2.Image"), System.Drawing.Image)
        Me.picRaceway_2.Location = New System.Drawing.Point(996, 21)
        Me.picRaceway_2.Name = "picRaceway_2"
        Me.picRaceway_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picRaceway_2.Size = New System.Drawing.Size(101, 57)
        Me.picRaceway_2.TabIndex = 43
        Me.picRaceway_2.TabStop = False
        Me.picRaceway_2.Visible = False
        '
        'picRaceway_1
        '
        Me.picRaceway_1.BackColor = System.Drawing.Color.White
        Me.picRaceway_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.picRaceway_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picRaceway_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picRaceway_1.Image = CType(resources.GetObject("picRaceway_1.Image"), System.Drawing.Image)
        Me.picRaceway_1.Location = New System.Drawing.Point(892, 21)
        Me.picRaceway_1.Name = "picRaceway_1"
        Me.picRaceway_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picRaceway_1.Size = New System.Drawing.Size(101, 57)
        Me.picRaceway_1.TabIndex = 42
        Me.picRaceway_1.TabStop = False
        Me.picRaceway_1.Visible = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(175, 2)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(56, 29)
        Me.cmdOK.TabIndex = 35
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(237, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(56, 29)
        Me.cmdCancel.TabIndex = 36
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'fraNoBaseRaceway
        '
        Me.fraNoBaseRaceway.BackColor = System.Drawing.SystemColors.Control
        Me.fraNoBaseRaceway.Controls.Add(Me.optOneStandardWallOutletTwosides)
        Me.fraNoBaseRaceway.Controls.Add(Me.optOneStandardWallOutletOutside)
        Me.fraNoBaseRaceway.Controls.Add(Me.optOneStandardWallOutletInside)
        Me.fraNoBaseRaceway.Controls.Add(Me.optTwoInforPlateTwoside)
        Me.fraNoBaseRaceway.Controls.Add(Me.optTwoInforPlateOutside)
        Me.fraNoBaseRaceway.Controls.Add(Me.optTwoInforPlateInside)
        Me.fraNoBaseRaceway.Controls.Add(Me.optOneInforPlateTwoSides)
        Me.fraNoBaseRaceway.Controls.Add(Me.optOneInforPlateOutside)
        Me.fraNoBaseRaceway.Controls.Add(Me.optOneInforPlateInside)
        Me.fraNoBaseRaceway.Enabled = False
        Me.fraNoBaseRaceway.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraNoBaseRaceway.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraNoBaseRaceway.Location = New System.Drawing.Point(324, 12)
        Me.fraNoBaseRaceway.Name = "fraNoBaseRaceway"
        Me.fraNoBaseRaceway.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraNoBaseRaceway.Size = New System.Drawing.Size(316, 242)
        Me.fraNoBaseRaceway.TabIndex = 39
        Me.fraNoBaseRaceway.TabStop = False
        Me.fraNoBaseRaceway.Text = "Ported Raceway Cover"
        '
        'optOneStandardWallOutletTwosides
        '
        Me.optOneStandardWallOutletTwosides.BackColor = System.Drawing.SystemColors.Control
        Me.optOneStandardWallOutletTwosides.Cursor = System.Windows.Forms.Cursors.Default
        Me.optOneStandardWallOutletTwosides.Enabled = False
        Me.optOneStandardWallOutletTwosides.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOneStandardWallOutletTwosides.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOneStandardWallOutletTwosides.Location = New System.Drawing.Point(18, 219)
        Me.optOneStandardWallOutletTwosides.Name = "optOneStandardWallOutletTwosides"
        Me.optOneStandardWallOutletTwosides.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optOneStandardWallOutletTwosides.Size = New System.Drawing.Size(290, 17)
        Me.optOneStandardWallOutletTwosides.TabIndex = 22
        Me.optOneStandardWallOutletTwosides.Text = "One standard wall outlet opening, each side"
        Me.optOneStandardWallOutletTwosides.UseVisualStyleBackColor = False
        '
        'optOneStandardWallOutletOutside
        '
        Me.optOneStandardWallOutletOutside.BackColor = System.Drawing.SystemColors.Control
        Me.optOneStandardWallOutletOutside.Cursor = System.Windows.Forms.Cursors.Default
        Me.optOneStandardWallOutletOutside.Enabled = False
        Me.optOneStandardWallOutletOutside.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOneStandardWallOutletOutside.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOneStandardWallOutletOutside.Location = New System.Drawing.Point(18, 194)
        Me.optOneStandardWallOutletOutside.Name = "optOneStandardWallOutletOutside"
        Me.optOneStandardWallOutletOutside.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optOneStandardWallOutletOutside.Size = New System.Drawing.Size(290, 17)
        Me.optOneStandardWallOutletOutside.TabIndex = 21
        Me.optOneStandardWallOutletOutside.Text = "One standard wall outlet opening, One side (outside)"
        Me.optOneStandardWallOutletOutside.UseVisualStyleBackColor = False
        '
        'optOneStandardWallOutletInside
        '
        Me.optOneStandardWallOutletInside.BackColor = System.Drawing.SystemColors.Control
        Me.optOneStandardWallOutletInside.Cursor = System.Windows.Forms.Cursors.Default
        Me.optOneStandardWallOutletInside.Enabled = False
        Me.optOneStandardWallOutletInside.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOneStandardWallOutletInside.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOneStandardWallOutletInside.Location = New System.Drawing.Point(18, 169)
        Me.optOneStandardWallOutletInside.Name = "optOneStandardWallOutletInside"
        Me.optOneStandardWallOutletInside.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optOneStandardWallOutletInside.Size = New System.Drawing.Size(290, 17)
        Me.optOneStandardWallOutletInside.TabIndex = 20
        Me.optOneStandardWallOutletInside.Text = "One standard wall outlet opening, One side (inside)"
        Me.optOneStandardWallOutletInside.UseVisualStyleBackColor = False
        '
        'optTwoInforPlateTwoside
        '
        Me.optTwoInforPlateTwoside.BackColor = System.Drawing.SystemColors.Control
        Me.optTwoInforPlateTwoside.Cursor = System.Windows.Forms.Cursors.Default
        Me.optTwoInforPlateTwoside.Enabled = False
        Me.optTwoInforPlateTwoside.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTwoInforPlateTwoside.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optTwoInforPlateTwoside.Location = New System.Drawing.Point(18, 144)
        Me.optTwoInforPlateTwoside.Name = "optTwoInforPlateTwoside"
        Me.optTwoInforPlateTwoside.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optTwoInforPlateTwoside.Size = New System.Drawing.Size(290, 17)
        Me.optTwoInforPlateTwoside.TabIndex = 19
        Me.optTwoInforPlateTwoside.Text = "Two information plate openings, each side"
        Me.optTwoInforPlateTwoside.UseVisualStyleBackColor = False
        '
        'optTwoInforPlateOutside
        '
        Me.optTwoInforPlateOutside.BackColor = System.Drawing.SystemColors.Control
        Me.optTwoInforPlateOutside.Cursor = System.Windows.Forms.Cursors.Default
        Me.optTwoInforPlateOutside.Enabled = False
        Me.optTwoInforPlateOutside.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTwoInforPlateOutside.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optTwoInforPlateOutside.Location = New System.Drawing.Point(18, 119)
        Me.optTwoInforPlateOutside.Name = "optTwoInforPlateOutside"
        Me.optTwoInforPlateOutside.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optTwoInforPlateOutside.Size = New System.Drawing.Size(290, 17)
        Me.optTwoInforPlateOutside.TabIndex = 18
        Me.optTwoInforPlateOutside.Text = "Two information plate openings, one side (outside)"
        Me.optTwoInforPlateOutside.UseVisualStyleBackColor = False
        '
        'optTwoInforPlateInside
        '
        Me.optTwoInforPlateInside.BackColor = System.Drawing.SystemColors.Control
        Me.optTwoInforPlateInside.Cursor = System.Windows.Forms.Cursors.Default
        Me.optTwoInforPlateInside.Enabled = False
        Me.optTwoInforPlateInside.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTwoInforPlateInside.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optTwoInforPlateInside.Location = New System.Drawing.Point(18, 94)
        Me.optTwoInforPlateInside.Name = "optTwoInforPlateInside"
        Me.optTwoInforPlateInside.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optTwoInforPlateInside.Size = New System.Drawing.Size(290, 17)
        Me.optTwoInforPlateInside.TabIndex = 14
        Me.optTwoInforPlateInside.Text = "Two information plate openings, one side (inside)"
        Me.optTwoInforPlateInside.UseVisualStyleBackColor = False
        '
        'optOneInforPlateTwoSides
        '
        Me.optOneInforPlateTwoSides.BackColor = System.Drawing.SystemColors.Control
        Me.optOneInforPlateTwoSides.Cursor = System.Windows.Forms.Cursors.Default
        Me.optOneInforPlateTwoSides.Enabled = False
        Me.optOneInforPlateTwoSides.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOneInforPlateTwoSides.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOneInforPlateTwoSides.Location = New System.Drawing.Point(18, 69)
        Me.optOneInforPlateTwoSides.Name = "optOneInforPlateTwoSides"
        Me.optOneInforPlateTwoSides.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optOneInforPlateTwoSides.Size = New System.Drawing.Size(290, 17)
        Me.optOneInforPlateTwoSides.TabIndex = 13
        Me.optOneInforPlateTwoSides.Text = "One information plate opening, each side"
        Me.optOneInforPlateTwoSides.UseVisualStyleBackColor = False
        '
        'optOneInforPlateOutside
        '
        Me.optOneInforPlateOutside.BackColor = System.Drawing.SystemColors.Control
        Me.optOneInforPlateOutside.Cursor = System.Windows.Forms.Cursors.Default
        Me.optOneInforPlateOutside.Enabled = False
        Me.optOneInforPlateOutside.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOneInforPlateOutside.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOneInforPlateOutside.Location = New System.Drawing.Point(18, 44)
        Me.optOneInforPlateOutside.Name = "optOneInforPlateOutside"
        Me.optOneInforPlateOutside.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optOneInforPlateOutside.Size = New System.Drawing.Size(290, 17)
        Me.optOneInforPlateOutside.TabIndex = 12
        Me.optOneInforPlateOutside.Text = "One information plate opening, one side (outside)"
        Me.optOneInforPlateOutside.UseVisualStyleBackColor = False
        '
        'optOneInforPlateInside
        '
        Me.optOneInforPlateInside.BackColor = System.Drawing.SystemColors.Control
        Me.optOneInforPlateInside.Cursor = System.Windows.Forms.Cursors.Default
        Me.optOneInforPlateInside.Enabled = False
        Me.optOneInforPlateInside.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOneInforPlateInside.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOneInforPlateInside.Location = New System.Drawing.Point(18, 19)
        Me.optOneInforPlateInside.Name = "optOneInforPlateInside"
        Me.optOneInforPlateInside.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optOneInforPlateInside.Size = New System.Drawing.Size(290, 17)
        Me.optOneInforPlateInside.TabIndex = 11
        Me.optOneInforPlateInside.Text = "One information plate opening, one side (inside)"
        Me.optOneInforPlateInside.UseVisualStyleBackColor = False
        '
        'picPortedRacewayCover
        '
        Me.picPortedRacewayCover.Cursor = System.Windows.Forms.Cursors.Default
        Me.picPortedRacewayCover.Image = CType(resources.GetObject("picPortedRacewayCover.Image"), System.Drawing.Image)
        Me.picPortedRacewayCover.Location = New System.Drawing.Point(897, 422)
        Me.picPortedRacewayCover.Name = "picPortedRacewayCover"
        Me.picPortedRacewayCover.Size = New System.Drawing.Size(96, 54)
        Me.picPortedRacewayCover.TabIndex = 23
        Me.picPortedRacewayCover.TabStop = False
        '
        'fraDoorSwing
        '
        Me.fraDoorSwing.BackColor = System.Drawing.SystemColors.Control
        Me.fraDoorSwing.Controls.Add(Me.optLeftSwing)
        Me.fraDoorSwing.Controls.Add(Me.optRightSwing)
        Me.fraDoorSwing.Controls.Add(Me._imgDoor_3)
        Me.fraDoorSwing.Controls.Add(Me._imgDoor_2)
        Me.fraDoorSwing.Controls.Add(Me._imgDoor_0)
        Me.fraDoorSwing.Controls.Add(Me._imgDoor_1)
        Me.fraDoorSwing.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraDoorSwing.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraDoorSwing.Location = New System.Drawing.Point(5, 12)
        Me.fraDoorSwing.Name = "fraDoorSwing"
        Me.fraDoorSwing.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraDoorSwing.Size = New System.Drawing.Size(225, 170)
        Me.fraDoorSwing.TabIndex = 41
        Me.fraDoorSwing.TabStop = False
        Me.fraDoorSwing.Text = " Door Swing "
        Me.fraDoorSwing.Visible = False
        '
        'optLeftSwing
        '
        Me.optLeftSwing.BackColor = System.Drawing.SystemColors.Control
        Me.optLeftSwing.Cursor = System.Windows.Forms.Cursors.Default
        Me.optLeftSwing.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLeftSwing.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optLeftSwing.Location = New System.Drawing.Point(87, 120)
        Me.optLeftSwing.Name = "optLeftSwing"
        Me.optLeftSwing.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optLeftSwing.Size = New System.Drawing.Size(107, 17)
        Me.optLeftSwing.TabIndex = 26
        Me.optLeftSwing.TabStop = True
        Me.optLeftSwing.Text = " &Left Swing Door"
        Me.optLeftSwing.UseVisualStyleBackColor = False
        '
        'optRightSwing
        '
        Me.optRightSwing.BackColor = System.Drawing.SystemColors.Control
        Me.optRightSwing.Checked = True
        Me.optRightSwing.Cursor = System.Windows.Forms.Cursors.Default
        Me.optRightSwing.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRightSwing.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optRightSwing.Location = New System.Drawing.Point(87, 46)
        Me.optRightSwing.Name = "optRightSwing"
        Me.optRightSwing.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optRightSwing.Size = New System.Drawing.Size(123, 17)
        Me.optRightSwing.TabIndex = 25
        Me.optRightSwing.TabStop = True
        Me.optRightSwing.Text = " &Right Swing Door"
        Me.optRightSwing.UseVisualStyleBackColor = False
        '
        '_imgDoor_3
        '
        Me._imgDoor_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._imgDoor_3.Image = CType(resources.GetObject("_imgDoor_3.Image"), System.Drawing.Image)
        Me._imgDoor_3.Location = New System.Drawing.Point(9, 95)
        Me._imgDoor_3.Name = "_imgDoor_3"
        Me._imgDoor_3.Size = New System.Drawing.Size(35, 69)
        Me._imgDoor_3.TabIndex = 27
        Me._imgDoor_3.TabStop = False
        '
        '_imgDoor_2
        '
        Me._imgDoor_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._imgDoor_2.Image = CType(resources.GetObject("_imgDoor_2.Image"), System.Drawing.Image)
        Me._imgDoor_2.Location = New System.Drawing.Point(46, 95)
        Me._imgDoor_2.Name = "_imgDoor_2"
        Me._imgDoor_2.Size = New System.Drawing.Size(35, 69)
        Me._imgDoor_2.TabIndex = 28
        Me._imgDoor_2.TabStop = False
        '
        '_imgDoor_0
        '
        Me._imgDoor_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._imgDoor_0.Image = CType(resources.GetObject("_imgDoor_0.Image"), System.Drawing.Image)
        Me._imgDoor_0.Location = New System.Drawing.Point(9, 21)
        Me._imgDoor_0.Name = "_imgDoor_0"
        Me._imgDoor_0.Size = New System.Drawing.Size(35, 69)
        Me._imgDoor_0.TabIndex = 29
        Me._imgDoor_0.TabStop = False
        '
        '_imgDoor_1
        '
        Me._imgDoor_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._imgDoor_1.Image = CType(resources.GetObject("_imgDoor_1.Image"), System.Drawing.Image)
        Me._imgDoor_1.Location = New System.Drawing.Point(46, 21)
        Me._imgDoor_1.Name = "_imgDoor_1"
        Me._imgDoor_1.Size = New System.Drawing.Size(35, 69)
        Me._imgDoor_1.TabIndex = 30
        Me._imgDoor_1.TabStop = False
        '
        'fraDoorHardware
        '
        Me.fraDoorHardware.BackColor = System.Drawing.SystemColors.Control
        Me.fraDoorHardware.Controls.Add(Me.optKnob)
        Me.fraDoorHardware.Controls.Add(Me.optLever)
        Me.fraDoorHardware.Controls.Add(Me._imgHandle_0)
        Me.fraDoorHardware.Controls.Add(Me._imgHandle_1)
        Me.fraDoorHardware.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraDoorHardware.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraDoorHardware.Location = New System.Drawing.Point(237, 12)
        Me.fraDoorHardware.Name = "fraDoorHardware"
        Me.fraDoorHardware.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraDoorHardware.Size = New System.Drawing.Size(225, 170)
        Me.fraDoorHardware.TabIndex = 40
        Me.fraDoorHardware.TabStop = False
        Me.fraDoorHardware.Text = " Hardware "
        Me.fraDoorHardware.Visible = False
        '
        'optKnob
        '
        Me.optKnob.BackColor = System.Drawing.SystemColors.Control
        Me.optKnob.Checked = True
        Me.optKnob.Cursor = System.Windows.Forms.Cursors.Default
        Me.optKnob.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optKnob.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optKnob.Location = New System.Drawing.Point(96, 42)
        Me.optKnob.Name = "optKnob"
        Me.optKnob.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optKnob.Size = New System.Drawing.Size(76, 15)
        Me.optKnob.TabIndex = 17
        Me.optKnob.TabStop = True
        Me.optKnob.Text = " &Knob"
        Me.optKnob.UseVisualStyleBackColor = False
        '
        'optLever
        '
        Me.optLever.BackColor = System.Drawing.SystemColors.Control
        Me.optLever.Cursor = System.Windows.Forms.Cursors.Default
        Me.optLever.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLever.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optLever.Location = New System.Drawing.Point(96, 120)
        Me.optLever.Name = "optLever"
        Me.optLever.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optLever.Size = New System.Drawing.Size(92, 15)
        Me.optLever.TabIndex = 16
        Me.optLever.TabStop = True
        Me.optLever.Text = " Le&ver"
        Me.optLever.UseVisualStyleBackColor = False
        '
        '_imgHandle_0
        '
        Me._imgHandle_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._imgHandle_0.Image = CType(resources.GetObject("_imgHandle_0.Image"), System.Drawing.Image)
        Me._imgHandle_0.Location = New System.Drawing.Point(9, 21)
        Me._imgHandle_0.Name = "_imgHandle_0"
        Me._imgHandle_0.Size = New System.Drawing.Size(72, 57)
        Me._imgHandle_0.TabIndex = 18
        Me._imgHandle_0.TabStop = False
        '
        '_imgHandle_1
        '
        Me._imgHandle_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._imgHandle_1.Image = CType(resources.GetObject("_imgHandle_1.Image"), System.Drawing.Image)
        Me._imgHandle_1.Location = New System.Drawing.Point(9, 95)
        Me._imgHandle_1.Name = "_imgHandle_1"
        Me._imgHandle_1.Size = New System.Drawing.Size(72, 56)
        Me._imgHandle_1.TabIndex = 19
        Me._imgHandle_1.TabStop = False
        '
        'grpTopCap
        '
        Me.grpTopCap.BackColor = System.Drawing.SystemColors.Control
        Me.grpTopCap.Controls.Add(Me.optLowProfileSteel)
        Me.grpTopCap.Controls.Add(Me.optLowProfileWood)
        Me.grpTopCap.Controls.Add(Me.optSteel)
        Me.grpTopCap.Controls.Add(Me.optWood)
        Me.grpTopCap.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpTopCap.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grpTopCap.Location = New System.Drawing.Point(5, 12)
        Me.grpTopCap.Name = "grpTopCap"
        Me.grpTopCap.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpTopCap.Size = New System.Drawing.Size(457, 54)
        Me.grpTopCap.TabIndex = 51
        Me.grpTopCap.TabStop = False
        Me.grpTopCap.Text = "Top Cap"
        Me.grpTopCap.Visible = False
        '
        'optLowProfileSteel
        '
        Me.optLowProfileSteel.BackColor = System.Drawing.SystemColors.Control
        Me.optLowProfileSteel.Cursor = System.Windows.Forms.Cursors.Default
        Me.optLowProfileSteel.Enabled = False
        Me.optLowProfileSteel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLowProfileSteel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optLowProfileSteel.Location = New System.Drawing.Point(308, 19)
        Me.optLowProfileSteel.Name = "optLowProfileSteel"
        Me.optLowProfileSteel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optLowProfileSteel.Size = New System.Drawing.Size(109, 17)
        Me.optLowProfileSteel.TabIndex = 18
        Me.optLowProfileSteel.Text = "Low Profile Steel"
        Me.optLowProfileSteel.UseVisualStyleBackColor = False
        '
        'optLowProfileWood
        '
        Me.optLowProfileWood.BackColor = System.Drawing.SystemColors.Control
        Me.optLowProfileWood.Cursor = System.Windows.Forms.Cursors.Default
        Me.optLowProfileWood.Enabled = False
        Me.optLowProfileWood.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLowProfileWood.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optLowProfileWood.Location = New System.Drawing.Point(176, 19)
        Me.optLowProfileWood.Name = "optLowProfileWood"
        Me.optLowProfileWood.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optLowProfileWood.Size = New System.Drawing.Size(112, 17)
        Me.optLowProfileWood.TabIndex = 17
        Me.optLowProfileWood.Text = "Low Profile Wood"
        Me.optLowProfileWood.UseVisualStyleBackColor = False
        '
        'optSteel
        '
        Me.optSteel.BackColor = System.Drawing.SystemColors.Control
        Me.optSteel.Checked = True
        Me.optSteel.Cursor = System.Windows.Forms.Cursors.Default
        Me.optSteel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSteel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optSteel.Location = New System.Drawing.Point(9, 19)
        Me.optSteel.Name = "optSteel"
        Me.optSteel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optSteel.Size = New System.Drawing.Size(56, 17)
        Me.optSteel.TabIndex = 16
        Me.optSteel.TabStop = True
        Me.optSteel.Text = "Steel"
        Me.optSteel.UseVisualStyleBackColor = False
        '
        'optWood
        '
        Me.optWood.BackColor = System.Drawing.SystemColors.Control
        Me.optWood.Cursor = System.Windows.Forms.Cursors.Default
        Me.optWood.Enabled = False
        Me.optWood.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWood.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optWood.Location = New System.Drawing.Point(96, 19)
        Me.optWood.Name = "optWood"
        Me.optWood.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optWood.Size = New System.Drawing.Size(56, 17)
        Me.optWood.TabIndex = 15
        Me.optWood.Text = "Wood"
        Me.optWood.UseVisualStyleBackColor = False
        '
        'pnlOk
        '
        Me.pnlOk.Controls.Add(Me.chkDisplayWindow)
        Me.pnlOk.Controls.Add(Me.cmdCancel)
        Me.pnlOk.Controls.Add(Me.cmdOK)
        Me.pnlOk.Location = New System.Drawing.Point(324, 280)
        Me.pnlOk.Name = "pnlOk"
        Me.pnlOk.Size = New System.Drawing.Size(313, 34)
        Me.pnlOk.TabIndex = 52
        '
        'frmPanelOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(642, 323)
        Me.Controls.Add(Me.frapower)
        Me.Controls.Add(Me.pnlOk)
        Me.Controls.Add(Me.picTwoInforPlateTwoSide)
        Me.Controls.Add(Me.picOneWallOutletTwoSide)
        Me.Controls.Add(Me.fraNoBaseRaceway)
        Me.Controls.Add(Me.PicOneInforPlateTwoSide)
        Me.Controls.Add(Me.picTwoInforPlateOneSide)
        Me.Controls.Add(Me.picOneWallOutletOneSide)
        Me.Controls.Add(Me.picOneInforPlateOneside)
        Me.Controls.Add(Me.picRaceway_2)
        Me.Controls.Add(Me.picRaceway_1)
        Me.Controls.Add(Me.picPortedRacewayCover)
        Me.Controls.Add(Me.grpTopCap)
        Me.Controls.Add(Me.fraDoorSwing)
        Me.Controls.Add(Me.picRaceway_0)
        Me.Controls.Add(Me.fraDoorHardware)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPanelOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Panel Options"
        Me.TopMost = True
        Me.frapower.ResumeLayout(False)
        CType(Me.picRaceway_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTwoInforPlateTwoSide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOneWallOutletTwoSide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicOneInforPlateTwoSide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTwoInforPlateOneSide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOneWallOutletOneSide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOneInforPlateOneside, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRaceway_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRaceway_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraNoBaseRaceway.ResumeLayout(False)
        CType(Me.picPortedRacewayCover, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraDoorSwing.ResumeLayout(False)
        CType(Me._imgDoor_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._imgDoor_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._imgDoor_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._imgDoor_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraDoorHardware.ResumeLayout(False)
        CType(Me._imgHandle_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._imgHandle_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTopCap.ResumeLayout(False)
        Me.pnlOk.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

	End Sub
    Public WithEvents frapower As System.Windows.Forms.GroupBox
    Public WithEvents picRaceway_0 As System.Windows.Forms.PictureBox
	Public WithEvents chkDisplayWindow As System.Windows.Forms.CheckBox
    Public WithEvents picTwoInforPlateTwoSide As System.Windows.Forms.PictureBox
    Public WithEvents picOneWallOutletTwoSide As System.Windows.Forms.PictureBox
    Public WithEvents PicOneInforPlateTwoSide As System.Windows.Forms.PictureBox
    Public WithEvents picTwoInforPlateOneSide As System.Windows.Forms.PictureBox
    Public WithEvents picOneWallOutletOneSide As System.Windows.Forms.PictureBox
    Public WithEvents picOneInforPlateOneside As System.Windows.Forms.PictureBox
    Public WithEvents picRaceway_2 As System.Windows.Forms.PictureBox
    Public WithEvents picRaceway_1 As System.Windows.Forms.PictureBox
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents fraNoBaseRaceway As System.Windows.Forms.GroupBox
    Public WithEvents optOneStandardWallOutletTwosides As System.Windows.Forms.RadioButton
    Public WithEvents optOneStandardWallOutletOutside As System.Windows.Forms.RadioButton
    Public WithEvents optOneStandardWallOutletInside As System.Windows.Forms.RadioButton
    Public WithEvents optTwoInforPlateTwoside As System.Windows.Forms.RadioButton
    Public WithEvents optTwoInforPlateOutside As System.Windows.Forms.RadioButton
    Public WithEvents optTwoInforPlateInside As System.Windows.Forms.RadioButton
    Public WithEvents optOneInforPlateTwoSides As System.Windows.Forms.RadioButton
    Public WithEvents optOneInforPlateOutside As System.Windows.Forms.RadioButton
    Public WithEvents optOneInforPlateInside As System.Windows.Forms.RadioButton
    Public WithEvents picPortedRacewayCover As System.Windows.Forms.PictureBox
    Public WithEvents fraDoorSwing As System.Windows.Forms.GroupBox
    Public WithEvents optLeftSwing As System.Windows.Forms.RadioButton
    Public WithEvents optRightSwing As System.Windows.Forms.RadioButton
    Public WithEvents _imgDoor_3 As System.Windows.Forms.PictureBox
    Public WithEvents _imgDoor_2 As System.Windows.Forms.PictureBox
    Public WithEvents _imgDoor_0 As System.Windows.Forms.PictureBox
    Public WithEvents _imgDoor_1 As System.Windows.Forms.PictureBox
    Public WithEvents fraDoorHardware As System.Windows.Forms.GroupBox
    Public WithEvents optKnob As System.Windows.Forms.RadioButton
    Public WithEvents optLever As System.Windows.Forms.RadioButton
    Public WithEvents _imgHandle_0 As System.Windows.Forms.PictureBox
    Public WithEvents _imgHandle_1 As System.Windows.Forms.PictureBox
    Public WithEvents grpTopCap As System.Windows.Forms.GroupBox
    Public WithEvents optLowProfileSteel As System.Windows.Forms.RadioButton
    Public WithEvents optLowProfileWood As System.Windows.Forms.RadioButton
    Public WithEvents optSteel As System.Windows.Forms.RadioButton
    Public WithEvents optWood As System.Windows.Forms.RadioButton
    Public WithEvents optHardwire As System.Windows.Forms.RadioButton
	Friend WithEvents pnlOk As System.Windows.Forms.Panel
	Friend WithEvents cboNonPower As System.Windows.Forms.ComboBox
    Friend WithEvents cbo3circuit As System.Windows.Forms.ComboBox
    Friend WithEvents cbo4circuit2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbo4circuit4 As System.Windows.Forms.ComboBox
    Friend WithEvents cbo6circuit As System.Windows.Forms.ComboBox
    Public WithEvents optNon As System.Windows.Forms.RadioButton
    Public WithEvents opt6circuit As System.Windows.Forms.RadioButton
    Public WithEvents opt4circuit4 As System.Windows.Forms.RadioButton
    Public WithEvents opt4circuit2 As System.Windows.Forms.RadioButton
    Public WithEvents opt3circuit As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
#End Region
End Class
