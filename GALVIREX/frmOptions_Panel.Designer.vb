Partial Class frmOptions_Panel
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions_Panel))
		Me.opt3CircuitPowerBaseRacewayOptions = New System.Windows.Forms.RadioButton
		Me.chkStandingHeight = New System.Windows.Forms.CheckBox
		Me.optSingleGangInside = New System.Windows.Forms.RadioButton
		Me.fraCoverOutside = New System.Windows.Forms.GroupBox
		Me.optSingleGangOutside = New System.Windows.Forms.RadioButton
		Me.optCoverWithoutHoles_Outside = New System.Windows.Forms.RadioButton
		Me.optCoverWithHoles_Outside = New System.Windows.Forms.RadioButton
		Me.optNoCover_Outside = New System.Windows.Forms.RadioButton
		Me.grp3circuit = New System.Windows.Forms.Panel
		Me.optBaseRaceway_3C = New System.Windows.Forms.RadioButton
		Me.optBaseRaceway_3CNYCA = New System.Windows.Forms.RadioButton
		Me.optBaseRaceway_3CNYC = New System.Windows.Forms.RadioButton
		Me.optBaseRaceway_3CArch = New System.Windows.Forms.RadioButton
		Me.fraAcousticalLevel = New System.Windows.Forms.GroupBox
		Me.optHighAcoustical = New System.Windows.Forms.RadioButton
		Me.optStandardAcoustical = New System.Windows.Forms.RadioButton
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.optCoverWithoutHoles_Inside = New System.Windows.Forms.RadioButton
		Me.cmdOK = New System.Windows.Forms.Button
		Me.optCoverWithHoles_Inside = New System.Windows.Forms.RadioButton
		Me.optBaseRaceway_4C3plus1NYC = New System.Windows.Forms.RadioButton
		Me.optBaseRaceway_4C3plus1Arch = New System.Windows.Forms.RadioButton
		Me.fraCoverinside = New System.Windows.Forms.GroupBox
		Me.optNoCover_Inside = New System.Windows.Forms.RadioButton
		Me.optNonPoweredBaseRaceway = New System.Windows.Forms.RadioButton
		Me.opt4Circuit2plus2PowerBaseRacewayOptions = New System.Windows.Forms.RadioButton
		Me.grp4circuit2pluse2 = New System.Windows.Forms.Panel
		Me.optBaseRaceway_4C2plus2 = New System.Windows.Forms.RadioButton
		Me.optBaseRaceway_4C2plus2NYC = New System.Windows.Forms.RadioButton
		Me.optBaseRaceway_4C2plus2Arch = New System.Windows.Forms.RadioButton
		Me.optBaseRaceway_4C2plus2NYCA = New System.Windows.Forms.RadioButton
		Me.OptLeft = New System.Windows.Forms.RadioButton
		Me.optRight = New System.Windows.Forms.RadioButton
		Me.optLocking = New System.Windows.Forms.RadioButton
		Me.optNonLocking = New System.Windows.Forms.RadioButton
		Me.optFrosted = New System.Windows.Forms.RadioButton
		Me.grpHandedOption = New System.Windows.Forms.GroupBox
		Me.pnlSlidingdoor = New System.Windows.Forms.Panel
		Me.grpLockingOption = New System.Windows.Forms.GroupBox
		Me.grpInsertOption = New System.Windows.Forms.GroupBox
		Me.optClearGlass = New System.Windows.Forms.RadioButton
		Me.optTopTrimWood = New System.Windows.Forms.RadioButton
		Me.fraTopCap = New System.Windows.Forms.GroupBox
		Me.optTopTrimAluminum = New System.Windows.Forms.RadioButton
		Me.optTopTrimSteel = New System.Windows.Forms.RadioButton
		Me.optTopTrim_No = New System.Windows.Forms.RadioButton
		Me.optBaseRaceway_4C3plus1NYCA = New System.Windows.Forms.RadioButton
		Me.optNoBeltlinePower = New System.Windows.Forms.RadioButton
		Me.optBeltlinePower_3C = New System.Windows.Forms.RadioButton
		Me.optBeltlinePower_3CNYC = New System.Windows.Forms.RadioButton
		Me.optBaseRaceway_4C3plus1 = New System.Windows.Forms.RadioButton
		Me.optBeltlinePower_4C2plus2 = New System.Windows.Forms.RadioButton
		Me.optBeltlinePower_4C2plus2NYC = New System.Windows.Forms.RadioButton
		Me.optBeltlinePower_4C3plus1 = New System.Windows.Forms.RadioButton
		Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel
		Me.optBeltlinePower_4C3plus1NYC = New System.Windows.Forms.RadioButton
		Me.optBeltlinePower_Hardwire = New System.Windows.Forms.RadioButton
		Me.grpWorkHeight = New System.Windows.Forms.GroupBox
		Me.chkBelowWorksurface = New System.Windows.Forms.CheckBox
		Me.chkBeltlineHeight = New System.Windows.Forms.CheckBox
		Me.fraBeltlinePower = New System.Windows.Forms.GroupBox
		Me.chkDisplayWindow = New System.Windows.Forms.CheckBox
		Me.opt4Circuit3plus1PowerBaseRacewayOptions = New System.Windows.Forms.RadioButton
		Me.grp4circuit3pluse1 = New System.Windows.Forms.Panel
		Me.optHardwire = New System.Windows.Forms.RadioButton
		Me.fraPower = New System.Windows.Forms.GroupBox
		Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
		Me.fraCoverOutside.SuspendLayout()
		Me.grp3circuit.SuspendLayout()
		Me.fraAcousticalLevel.SuspendLayout()
		Me.fraCoverinside.SuspendLayout()
		Me.grp4circuit2pluse2.SuspendLayout()
		Me.grpHandedOption.SuspendLayout()
		Me.pnlSlidingdoor.SuspendLayout()
		Me.grpLockingOption.SuspendLayout()
		Me.grpInsertOption.SuspendLayout()
		Me.fraTopCap.SuspendLayout()
		Me.FlowLayoutPanel2.SuspendLayout()
		Me.grpWorkHeight.SuspendLayout()
		Me.fraBeltlinePower.SuspendLayout()
		Me.grp4circuit3pluse1.SuspendLayout()
		Me.fraPower.SuspendLayout()
		Me.FlowLayoutPanel1.SuspendLayout()
		Me.SuspendLayout()
		'
		'opt3CircuitPowerBaseRacewayOptions
		'
		Me.opt3CircuitPowerBaseRacewayOptions.BackColor = System.Drawing.SystemColors.Control
		Me.opt3CircuitPowerBaseRacewayOptions.Cursor = System.Windows.Forms.Cursors.Default
		Me.opt3CircuitPowerBaseRacewayOptions.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opt3CircuitPowerBaseRacewayOptions.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opt3CircuitPowerBaseRacewayOptions.Location = New System.Drawing.Point(3, 26)
		Me.opt3CircuitPowerBaseRacewayOptions.Name = "opt3CircuitPowerBaseRacewayOptions"
		Me.opt3CircuitPowerBaseRacewayOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.opt3CircuitPowerBaseRacewayOptions.Size = New System.Drawing.Size(278, 17)
		Me.opt3CircuitPowerBaseRacewayOptions.TabIndex = 19
		Me.opt3CircuitPowerBaseRacewayOptions.Text = "3-Circuit"
		Me.opt3CircuitPowerBaseRacewayOptions.UseVisualStyleBackColor = False
		'
		'chkStandingHeight
		'
		Me.chkStandingHeight.BackColor = System.Drawing.SystemColors.Control
		Me.chkStandingHeight.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkStandingHeight.Enabled = False
		Me.chkStandingHeight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkStandingHeight.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkStandingHeight.Location = New System.Drawing.Point(20, 54)
		Me.chkStandingHeight.Name = "chkStandingHeight"
		Me.chkStandingHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkStandingHeight.Size = New System.Drawing.Size(161, 17)
		Me.chkStandingHeight.TabIndex = 0
		Me.chkStandingHeight.TabStop = False
		Me.chkStandingHeight.Text = "Standing Height"
		Me.chkStandingHeight.UseVisualStyleBackColor = False
		'
		'optSingleGangInside
		'
		Me.optSingleGangInside.BackColor = System.Drawing.SystemColors.Control
		Me.optSingleGangInside.Cursor = System.Windows.Forms.Cursors.Default
		Me.optSingleGangInside.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optSingleGangInside.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optSingleGangInside.Location = New System.Drawing.Point(7, 76)
		Me.optSingleGangInside.Name = "optSingleGangInside"
		Me.optSingleGangInside.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optSingleGangInside.Size = New System.Drawing.Size(274, 20)
		Me.optSingleGangInside.TabIndex = 23
		Me.optSingleGangInside.Text = "Raceway Cover with Knockouts and Single Gang"
		Me.optSingleGangInside.UseVisualStyleBackColor = False
		'
		'fraCoverOutside
		'
		Me.fraCoverOutside.BackColor = System.Drawing.SystemColors.Control
		Me.fraCoverOutside.Controls.Add(Me.optSingleGangOutside)
		Me.fraCoverOutside.Controls.Add(Me.optCoverWithoutHoles_Outside)
		Me.fraCoverOutside.Controls.Add(Me.optCoverWithHoles_Outside)
		Me.fraCoverOutside.Controls.Add(Me.optNoCover_Outside)
		Me.fraCoverOutside.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraCoverOutside.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraCoverOutside.Location = New System.Drawing.Point(7, 329)
		Me.fraCoverOutside.Name = "fraCoverOutside"
		Me.fraCoverOutside.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraCoverOutside.Size = New System.Drawing.Size(289, 100)
		Me.fraCoverOutside.TabIndex = 24
		Me.fraCoverOutside.TabStop = False
		Me.fraCoverOutside.Text = "Raceway Cover Outside"
		'
		'optSingleGangOutside
		'
		Me.optSingleGangOutside.BackColor = System.Drawing.SystemColors.Control
		Me.optSingleGangOutside.Cursor = System.Windows.Forms.Cursors.Default
		Me.optSingleGangOutside.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optSingleGangOutside.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optSingleGangOutside.Location = New System.Drawing.Point(8, 75)
		Me.optSingleGangOutside.Name = "optSingleGangOutside"
		Me.optSingleGangOutside.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optSingleGangOutside.Size = New System.Drawing.Size(275, 18)
		Me.optSingleGangOutside.TabIndex = 24
		Me.optSingleGangOutside.Text = "Raceway Cover with Knockouts and Single Gang"
		Me.optSingleGangOutside.UseVisualStyleBackColor = False
		'
		'optCoverWithoutHoles_Outside
		'
		Me.optCoverWithoutHoles_Outside.BackColor = System.Drawing.SystemColors.Control
		Me.optCoverWithoutHoles_Outside.Cursor = System.Windows.Forms.Cursors.Default
		Me.optCoverWithoutHoles_Outside.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optCoverWithoutHoles_Outside.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optCoverWithoutHoles_Outside.Location = New System.Drawing.Point(8, 56)
		Me.optCoverWithoutHoles_Outside.Name = "optCoverWithoutHoles_Outside"
		Me.optCoverWithoutHoles_Outside.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optCoverWithoutHoles_Outside.Size = New System.Drawing.Size(209, 17)
		Me.optCoverWithoutHoles_Outside.TabIndex = 21
		Me.optCoverWithoutHoles_Outside.Text = "Raceway Cover without knockouts"
		Me.optCoverWithoutHoles_Outside.UseVisualStyleBackColor = False
		'
		'optCoverWithHoles_Outside
		'
		Me.optCoverWithHoles_Outside.BackColor = System.Drawing.SystemColors.Control
		Me.optCoverWithHoles_Outside.Cursor = System.Windows.Forms.Cursors.Default
		Me.optCoverWithHoles_Outside.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optCoverWithHoles_Outside.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optCoverWithHoles_Outside.Location = New System.Drawing.Point(8, 36)
		Me.optCoverWithHoles_Outside.Name = "optCoverWithHoles_Outside"
		Me.optCoverWithHoles_Outside.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optCoverWithHoles_Outside.Size = New System.Drawing.Size(193, 17)
		Me.optCoverWithHoles_Outside.TabIndex = 20
		Me.optCoverWithHoles_Outside.Text = "Raceway Cover with knockouts"
		Me.optCoverWithHoles_Outside.UseVisualStyleBackColor = False
		'
		'optNoCover_Outside
		'
		Me.optNoCover_Outside.BackColor = System.Drawing.SystemColors.Control
		Me.optNoCover_Outside.Cursor = System.Windows.Forms.Cursors.Default
		Me.optNoCover_Outside.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optNoCover_Outside.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optNoCover_Outside.Location = New System.Drawing.Point(8, 16)
		Me.optNoCover_Outside.Name = "optNoCover_Outside"
		Me.optNoCover_Outside.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optNoCover_Outside.Size = New System.Drawing.Size(203, 20)
		Me.optNoCover_Outside.TabIndex = 19
		Me.optNoCover_Outside.Text = "No cover (specify tile to floor)"
		Me.optNoCover_Outside.UseVisualStyleBackColor = False
		'
		'grp3circuit
		'
		Me.grp3circuit.Controls.Add(Me.optBaseRaceway_3C)
		Me.grp3circuit.Controls.Add(Me.optBaseRaceway_3CNYCA)
		Me.grp3circuit.Controls.Add(Me.optBaseRaceway_3CNYC)
		Me.grp3circuit.Controls.Add(Me.optBaseRaceway_3CArch)
		Me.grp3circuit.Location = New System.Drawing.Point(3, 49)
		Me.grp3circuit.Name = "grp3circuit"
		Me.grp3circuit.Size = New System.Drawing.Size(278, 77)
		Me.grp3circuit.TabIndex = 20
		Me.grp3circuit.Visible = False
		'
		'optBaseRaceway_3C
		'
		Me.optBaseRaceway_3C.BackColor = System.Drawing.SystemColors.Control
		Me.optBaseRaceway_3C.Cursor = System.Windows.Forms.Cursors.Default
		Me.optBaseRaceway_3C.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBaseRaceway_3C.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optBaseRaceway_3C.Location = New System.Drawing.Point(15, 0)
		Me.optBaseRaceway_3C.Name = "optBaseRaceway_3C"
		Me.optBaseRaceway_3C.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optBaseRaceway_3C.Size = New System.Drawing.Size(193, 17)
		Me.optBaseRaceway_3C.TabIndex = 10
		Me.optBaseRaceway_3C.Text = "3-Circuit (3)"
		Me.optBaseRaceway_3C.UseVisualStyleBackColor = False
		'
		'optBaseRaceway_3CNYCA
		'
		Me.optBaseRaceway_3CNYCA.BackColor = System.Drawing.SystemColors.Control
		Me.optBaseRaceway_3CNYCA.Cursor = System.Windows.Forms.Cursors.Default
		Me.optBaseRaceway_3CNYCA.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBaseRaceway_3CNYCA.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optBaseRaceway_3CNYCA.Location = New System.Drawing.Point(15, 57)
		Me.optBaseRaceway_3CNYCA.Name = "optBaseRaceway_3CNYCA"
		Me.optBaseRaceway_3CNYCA.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optBaseRaceway_3CNYCA.Size = New System.Drawing.Size(239, 17)
		Me.optBaseRaceway_3CNYCA.TabIndex = 16
		Me.optBaseRaceway_3CNYCA.Text = "3-Circuit New York, Architectural Power (Q)"
		Me.optBaseRaceway_3CNYCA.UseVisualStyleBackColor = False
		'
		'optBaseRaceway_3CNYC
		'
		Me.optBaseRaceway_3CNYC.BackColor = System.Drawing.SystemColors.Control
		Me.optBaseRaceway_3CNYC.Cursor = System.Windows.Forms.Cursors.Default
		Me.optBaseRaceway_3CNYC.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBaseRaceway_3CNYC.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optBaseRaceway_3CNYC.Location = New System.Drawing.Point(15, 19)
		Me.optBaseRaceway_3CNYC.Name = "optBaseRaceway_3CNYC"
		Me.optBaseRaceway_3CNYC.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optBaseRaceway_3CNYC.Size = New System.Drawing.Size(193, 17)
		Me.optBaseRaceway_3CNYC.TabIndex = 13
		Me.optBaseRaceway_3CNYC.Text = "3-Circuit New York City (Y)"
		Me.optBaseRaceway_3CNYC.UseVisualStyleBackColor = False
		'
		'optBaseRaceway_3CArch
		'
		Me.optBaseRaceway_3CArch.BackColor = System.Drawing.SystemColors.Control
		Me.optBaseRaceway_3CArch.Cursor = System.Windows.Forms.Cursors.Default
		Me.optBaseRaceway_3CArch.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBaseRaceway_3CArch.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optBaseRaceway_3CArch.Location = New System.Drawing.Point(15, 38)
		Me.optBaseRaceway_3CArch.Name = "optBaseRaceway_3CArch"
		Me.optBaseRaceway_3CArch.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optBaseRaceway_3CArch.Size = New System.Drawing.Size(193, 17)
		Me.optBaseRaceway_3CArch.TabIndex = 15
		Me.optBaseRaceway_3CArch.Text = "3-Circuit Architectural Power (8)"
		Me.optBaseRaceway_3CArch.UseVisualStyleBackColor = False
		'
		'fraAcousticalLevel
		'
		Me.fraAcousticalLevel.BackColor = System.Drawing.SystemColors.Control
		Me.fraAcousticalLevel.Controls.Add(Me.optHighAcoustical)
		Me.fraAcousticalLevel.Controls.Add(Me.optStandardAcoustical)
		Me.fraAcousticalLevel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraAcousticalLevel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraAcousticalLevel.Location = New System.Drawing.Point(302, 301)
		Me.fraAcousticalLevel.Name = "fraAcousticalLevel"
		Me.fraAcousticalLevel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraAcousticalLevel.Size = New System.Drawing.Size(225, 60)
		Me.fraAcousticalLevel.TabIndex = 26
		Me.fraAcousticalLevel.TabStop = False
		Me.fraAcousticalLevel.Text = "Acoustical Level"
		'
		'optHighAcoustical
		'
		Me.optHighAcoustical.AutoSize = True
		Me.optHighAcoustical.BackColor = System.Drawing.SystemColors.Control
		Me.optHighAcoustical.Cursor = System.Windows.Forms.Cursors.Default
		Me.optHighAcoustical.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optHighAcoustical.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optHighAcoustical.Location = New System.Drawing.Point(8, 36)
		Me.optHighAcoustical.Name = "optHighAcoustical"
		Me.optHighAcoustical.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optHighAcoustical.Size = New System.Drawing.Size(99, 18)
		Me.optHighAcoustical.TabIndex = 31
		Me.optHighAcoustical.Text = "High Acoustical"
		Me.optHighAcoustical.UseVisualStyleBackColor = False
		'
		'optStandardAcoustical
		'
		Me.optStandardAcoustical.AutoSize = True
		Me.optStandardAcoustical.BackColor = System.Drawing.SystemColors.Control
		Me.optStandardAcoustical.Checked = True
		Me.optStandardAcoustical.Cursor = System.Windows.Forms.Cursors.Default
		Me.optStandardAcoustical.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optStandardAcoustical.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optStandardAcoustical.Location = New System.Drawing.Point(8, 16)
		Me.optStandardAcoustical.Name = "optStandardAcoustical"
		Me.optStandardAcoustical.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optStandardAcoustical.Size = New System.Drawing.Size(122, 18)
		Me.optStandardAcoustical.TabIndex = 30
		Me.optStandardAcoustical.TabStop = True
		Me.optStandardAcoustical.Text = "Standard Acoustical"
		Me.optStandardAcoustical.UseVisualStyleBackColor = False
		'
		'cmdCancel
		'
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(306, 435)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(74, 28)
		Me.cmdCancel.TabIndex = 21
		Me.cmdCancel.Text = "&Cancel"
		Me.cmdCancel.UseVisualStyleBackColor = False
		'
		'optCoverWithoutHoles_Inside
		'
		Me.optCoverWithoutHoles_Inside.BackColor = System.Drawing.SystemColors.Control
		Me.optCoverWithoutHoles_Inside.Cursor = System.Windows.Forms.Cursors.Default
		Me.optCoverWithoutHoles_Inside.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optCoverWithoutHoles_Inside.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optCoverWithoutHoles_Inside.Location = New System.Drawing.Point(7, 56)
		Me.optCoverWithoutHoles_Inside.Name = "optCoverWithoutHoles_Inside"
		Me.optCoverWithoutHoles_Inside.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optCoverWithoutHoles_Inside.Size = New System.Drawing.Size(203, 20)
		Me.optCoverWithoutHoles_Inside.TabIndex = 17
		Me.optCoverWithoutHoles_Inside.Text = "Raceway Cover without knockouts"
		Me.optCoverWithoutHoles_Inside.UseVisualStyleBackColor = False
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(446, 435)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(74, 28)
		Me.cmdOK.TabIndex = 20
		Me.cmdOK.Text = "&OK"
		Me.cmdOK.UseVisualStyleBackColor = False
		'
		'optCoverWithHoles_Inside
		'
		Me.optCoverWithHoles_Inside.BackColor = System.Drawing.SystemColors.Control
		Me.optCoverWithHoles_Inside.Cursor = System.Windows.Forms.Cursors.Default
		Me.optCoverWithHoles_Inside.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optCoverWithHoles_Inside.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optCoverWithHoles_Inside.Location = New System.Drawing.Point(7, 36)
		Me.optCoverWithHoles_Inside.Name = "optCoverWithHoles_Inside"
		Me.optCoverWithHoles_Inside.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optCoverWithHoles_Inside.Size = New System.Drawing.Size(203, 20)
		Me.optCoverWithHoles_Inside.TabIndex = 16
		Me.optCoverWithHoles_Inside.Text = "Raceway Cover with knockouts"
		Me.optCoverWithHoles_Inside.UseVisualStyleBackColor = False
		'
		'optBaseRaceway_4C3plus1NYC
		'
		Me.optBaseRaceway_4C3plus1NYC.BackColor = System.Drawing.SystemColors.Control
		Me.optBaseRaceway_4C3plus1NYC.Cursor = System.Windows.Forms.Cursors.Default
		Me.optBaseRaceway_4C3plus1NYC.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBaseRaceway_4C3plus1NYC.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optBaseRaceway_4C3plus1NYC.Location = New System.Drawing.Point(15, 19)
		Me.optBaseRaceway_4C3plus1NYC.Name = "optBaseRaceway_4C3plus1NYC"
		Me.optBaseRaceway_4C3plus1NYC.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optBaseRaceway_4C3plus1NYC.Size = New System.Drawing.Size(193, 17)
		Me.optBaseRaceway_4C3plus1NYC.TabIndex = 18
		Me.optBaseRaceway_4C3plus1NYC.Text = "4-Circuit 3+1 New York City (V)"
		Me.optBaseRaceway_4C3plus1NYC.UseVisualStyleBackColor = False
		'
		'optBaseRaceway_4C3plus1Arch
		'
		Me.optBaseRaceway_4C3plus1Arch.BackColor = System.Drawing.SystemColors.Control
		Me.optBaseRaceway_4C3plus1Arch.Cursor = System.Windows.Forms.Cursors.Default
		Me.optBaseRaceway_4C3plus1Arch.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBaseRaceway_4C3plus1Arch.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optBaseRaceway_4C3plus1Arch.Location = New System.Drawing.Point(15, 38)
		Me.optBaseRaceway_4C3plus1Arch.Name = "optBaseRaceway_4C3plus1Arch"
		Me.optBaseRaceway_4C3plus1Arch.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optBaseRaceway_4C3plus1Arch.Size = New System.Drawing.Size(248, 17)
		Me.optBaseRaceway_4C3plus1Arch.TabIndex = 24
		Me.optBaseRaceway_4C3plus1Arch.Text = "4-Circuit 3+1 Architectural Power (7)"
		Me.optBaseRaceway_4C3plus1Arch.UseVisualStyleBackColor = False
		'
		'fraCoverinside
		'
		Me.fraCoverinside.BackColor = System.Drawing.SystemColors.Control
		Me.fraCoverinside.Controls.Add(Me.optSingleGangInside)
		Me.fraCoverinside.Controls.Add(Me.optCoverWithoutHoles_Inside)
		Me.fraCoverinside.Controls.Add(Me.optCoverWithHoles_Inside)
		Me.fraCoverinside.Controls.Add(Me.optNoCover_Inside)
		Me.fraCoverinside.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraCoverinside.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraCoverinside.Location = New System.Drawing.Point(7, 224)
		Me.fraCoverinside.Name = "fraCoverinside"
		Me.fraCoverinside.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraCoverinside.Size = New System.Drawing.Size(289, 100)
		Me.fraCoverinside.TabIndex = 23
		Me.fraCoverinside.TabStop = False
		Me.fraCoverinside.Text = "Raceway Cover Inside"
		'
		'optNoCover_Inside
		'
		Me.optNoCover_Inside.BackColor = System.Drawing.SystemColors.Control
		Me.optNoCover_Inside.Cursor = System.Windows.Forms.Cursors.Default
		Me.optNoCover_Inside.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optNoCover_Inside.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optNoCover_Inside.Location = New System.Drawing.Point(7, 16)
		Me.optNoCover_Inside.Name = "optNoCover_Inside"
		Me.optNoCover_Inside.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optNoCover_Inside.Size = New System.Drawing.Size(203, 20)
		Me.optNoCover_Inside.TabIndex = 15
		Me.optNoCover_Inside.Text = "No cover (specify tile to floor)"
		Me.optNoCover_Inside.UseVisualStyleBackColor = False
		'
		'optNonPoweredBaseRaceway
		'
		Me.optNonPoweredBaseRaceway.BackColor = System.Drawing.SystemColors.Control
		Me.optNonPoweredBaseRaceway.Cursor = System.Windows.Forms.Cursors.Default
		Me.optNonPoweredBaseRaceway.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optNonPoweredBaseRaceway.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optNonPoweredBaseRaceway.Location = New System.Drawing.Point(3, 3)
		Me.optNonPoweredBaseRaceway.Name = "optNonPoweredBaseRaceway"
		Me.optNonPoweredBaseRaceway.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optNonPoweredBaseRaceway.Size = New System.Drawing.Size(278, 17)
		Me.optNonPoweredBaseRaceway.TabIndex = 9
		Me.optNonPoweredBaseRaceway.Text = "None Powered"
		Me.optNonPoweredBaseRaceway.UseVisualStyleBackColor = False
		'
		'opt4Circuit2plus2PowerBaseRacewayOptions
		'
		Me.opt4Circuit2plus2PowerBaseRacewayOptions.BackColor = System.Drawing.SystemColors.Control
		Me.opt4Circuit2plus2PowerBaseRacewayOptions.Cursor = System.Windows.Forms.Cursors.Default
		Me.opt4Circuit2plus2PowerBaseRacewayOptions.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opt4Circuit2plus2PowerBaseRacewayOptions.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opt4Circuit2plus2PowerBaseRacewayOptions.Location = New System.Drawing.Point(3, 132)
		Me.opt4Circuit2plus2PowerBaseRacewayOptions.Name = "opt4Circuit2plus2PowerBaseRacewayOptions"
		Me.opt4Circuit2plus2PowerBaseRacewayOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.opt4Circuit2plus2PowerBaseRacewayOptions.Size = New System.Drawing.Size(278, 17)
		Me.opt4Circuit2plus2PowerBaseRacewayOptions.TabIndex = 26
		Me.opt4Circuit2plus2PowerBaseRacewayOptions.Text = "4-Circuit 2+2"
		Me.opt4Circuit2plus2PowerBaseRacewayOptions.UseVisualStyleBackColor = False
		'
		'grp4circuit2pluse2
		'
		Me.grp4circuit2pluse2.Controls.Add(Me.optBaseRaceway_4C2plus2)
		Me.grp4circuit2pluse2.Controls.Add(Me.optBaseRaceway_4C2plus2NYC)
		Me.grp4circuit2pluse2.Controls.Add(Me.optBaseRaceway_4C2plus2Arch)
		Me.grp4circuit2pluse2.Controls.Add(Me.optBaseRaceway_4C2plus2NYCA)
		Me.grp4circuit2pluse2.Location = New System.Drawing.Point(3, 155)
		Me.grp4circuit2pluse2.Name = "grp4circuit2pluse2"
		Me.grp4circuit2pluse2.Size = New System.Drawing.Size(278, 77)
		Me.grp4circuit2pluse2.TabIndex = 22
		Me.grp4circuit2pluse2.Visible = False
		'
		'optBaseRaceway_4C2plus2
		'
		Me.optBaseRaceway_4C2plus2.BackColor = System.Drawing.SystemColors.Control
		Me.optBaseRaceway_4C2plus2.Cursor = System.Windows.Forms.Cursors.Default
		Me.optBaseRaceway_4C2plus2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBaseRaceway_4C2plus2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optBaseRaceway_4C2plus2.Location = New System.Drawing.Point(15, 0)
		Me.optBaseRaceway_4C2plus2.Name = "optBaseRaceway_4C2plus2"
		Me.optBaseRaceway_4C2plus2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optBaseRaceway_4C2plus2.Size = New System.Drawing.Size(193, 17)
		Me.optBaseRaceway_4C2plus2.TabIndex = 19
		Me.optBaseRaceway_4C2plus2.Text = "4-Circuit 2+2 (2)"
		Me.optBaseRaceway_4C2plus2.UseVisualStyleBackColor = False
		'
		'optBaseRaceway_4C2plus2NYC
		'
		Me.optBaseRaceway_4C2plus2NYC.BackColor = System.Drawing.SystemColors.Control
		Me.optBaseRaceway_4C2plus2NYC.Cursor = System.Windows.Forms.Cursors.Default
		Me.optBaseRaceway_4C2plus2NYC.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBaseRaceway_4C2plus2NYC.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optBaseRaceway_4C2plus2NYC.Location = New System.Drawing.Point(15, 19)
		Me.optBaseRaceway_4C2plus2NYC.Name = "optBaseRaceway_4C2plus2NYC"
		Me.optBaseRaceway_4C2plus2NYC.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optBaseRaceway_4C2plus2NYC.Size = New System.Drawing.Size(193, 17)
		Me.optBaseRaceway_4C2plus2NYC.TabIndex = 17
		Me.optBaseRaceway_4C2plus2NYC.Text = "4-Circuit 2+2 New York City (W)"
		Me.optBaseRaceway_4C2plus2NYC.UseVisualStyleBackColor = False
		'
		'optBaseRaceway_4C2plus2Arch
		'
		Me.optBaseRaceway_4C2plus2Arch.BackColor = System.Drawing.SystemColors.Control
		Me.optBaseRaceway_4C2plus2Arch.Cursor = System.Windows.Forms.Cursors.Default
		Me.optBaseRaceway_4C2plus2Arch.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBaseRaceway_4C2plus2Arch.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optBaseRaceway_4C2plus2Arch.Location = New System.Drawing.Point(15, 38)
		Me.optBaseRaceway_4C2plus2Arch.Name = "optBaseRaceway_4C2plus2Arch"
		Me.optBaseRaceway_4C2plus2Arch.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optBaseRaceway_4C2plus2Arch.Size = New System.Drawing.Size(239, 17)
		Me.optBaseRaceway_4C2plus2Arch.TabIndex = 22
		Me.optBaseRaceway_4C2plus2Arch.Text = "4-Circuit 2+2 Architectural Power (9)"
		Me.optBaseRaceway_4C2plus2Arch.UseVisualStyleBackColor = False
		'
		'optBaseRaceway_4C2plus2NYCA
		'
		Me.optBaseRaceway_4C2plus2NYCA.BackColor = System.Drawing.SystemColors.Control
		Me.optBaseRaceway_4C2plus2NYCA.Cursor = System.Windows.Forms.Cursors.Default
		Me.optBaseRaceway_4C2plus2NYCA.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBaseRaceway_4C2plus2NYCA.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optBaseRaceway_4C2plus2NYCA.Location = New System.Drawing.Point(15, 57)
		Me.optBaseRaceway_4C2plus2NYCA.Name = "optBaseRaceway_4C2plus2NYCA"
		Me.optBaseRaceway_4C2plus2NYCA.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optBaseRaceway_4C2plus2NYCA.Size = New System.Drawing.Size(262, 17)
		Me.optBaseRaceway_4C2plus2NYCA.TabIndex = 23
		Me.optBaseRaceway_4C2plus2NYCA.Text = "4-Circuit 2+2 New York, Architectural Power (K)"
		Me.optBaseRaceway_4C2plus2NYCA.UseVisualStyleBackColor = False
		'
		'OptLeft
		'
		Me.OptLeft.AutoSize = True
		Me.OptLeft.Location = New System.Drawing.Point(110, 27)
		Me.OptLeft.Name = "OptLeft"
		Me.OptLeft.Size = New System.Drawing.Size(43, 17)
		Me.OptLeft.TabIndex = 1
		Me.OptLeft.Text = "Left"
		Me.OptLeft.UseVisualStyleBackColor = True
		'
		'optRight
		'
		Me.optRight.AutoSize = True
		Me.optRight.Checked = True
		Me.optRight.Location = New System.Drawing.Point(14, 27)
		Me.optRight.Name = "optRight"
		Me.optRight.Size = New System.Drawing.Size(50, 17)
		Me.optRight.TabIndex = 0
		Me.optRight.TabStop = True
		Me.optRight.Text = "Right"
		Me.optRight.UseVisualStyleBackColor = True
		'
		'optLocking
		'
		Me.optLocking.AutoSize = True
		Me.optLocking.Location = New System.Drawing.Point(110, 27)
		Me.optLocking.Name = "optLocking"
		Me.optLocking.Size = New System.Drawing.Size(63, 17)
		Me.optLocking.TabIndex = 1
		Me.optLocking.Text = "Locking"
		Me.optLocking.UseVisualStyleBackColor = True
		'
		'optNonLocking
		'
		Me.optNonLocking.AutoSize = True
		Me.optNonLocking.Checked = True
		Me.optNonLocking.Location = New System.Drawing.Point(14, 27)
		Me.optNonLocking.Name = "optNonLocking"
		Me.optNonLocking.Size = New System.Drawing.Size(86, 17)
		Me.optNonLocking.TabIndex = 0
		Me.optNonLocking.TabStop = True
		Me.optNonLocking.Text = "Non-Locking"
		Me.optNonLocking.UseVisualStyleBackColor = True
		'
		'optFrosted
		'
		Me.optFrosted.AutoSize = True
		Me.optFrosted.Location = New System.Drawing.Point(110, 27)
		Me.optFrosted.Name = "optFrosted"
		Me.optFrosted.Size = New System.Drawing.Size(89, 17)
		Me.optFrosted.TabIndex = 1
		Me.optFrosted.Text = "Frosted Glass"
		Me.optFrosted.UseVisualStyleBackColor = True
		'
		'grpHandedOption
		'
		Me.grpHandedOption.Controls.Add(Me.OptLeft)
		Me.grpHandedOption.Controls.Add(Me.optRight)
		Me.grpHandedOption.Location = New System.Drawing.Point(3, 68)
		Me.grpHandedOption.Name = "grpHandedOption"
		Me.grpHandedOption.Size = New System.Drawing.Size(210, 59)
		Me.grpHandedOption.TabIndex = 2
		Me.grpHandedOption.TabStop = False
		Me.grpHandedOption.Text = "Handedness Option"
		'
		'pnlSlidingdoor
		'
		Me.pnlSlidingdoor.Controls.Add(Me.grpHandedOption)
		Me.pnlSlidingdoor.Controls.Add(Me.grpLockingOption)
		Me.pnlSlidingdoor.Controls.Add(Me.grpInsertOption)
		Me.pnlSlidingdoor.Location = New System.Drawing.Point(10, 9)
		Me.pnlSlidingdoor.Name = "pnlSlidingdoor"
		Me.pnlSlidingdoor.Size = New System.Drawing.Size(219, 199)
		Me.pnlSlidingdoor.TabIndex = 28
		Me.pnlSlidingdoor.Visible = False
		'
		'grpLockingOption
		'
		Me.grpLockingOption.Controls.Add(Me.optLocking)
		Me.grpLockingOption.Controls.Add(Me.optNonLocking)
		Me.grpLockingOption.Location = New System.Drawing.Point(3, 133)
		Me.grpLockingOption.Name = "grpLockingOption"
		Me.grpLockingOption.Size = New System.Drawing.Size(210, 59)
		Me.grpLockingOption.TabIndex = 1
		Me.grpLockingOption.TabStop = False
		Me.grpLockingOption.Text = "Locking Option"
		'
		'grpInsertOption
		'
		Me.grpInsertOption.Controls.Add(Me.optFrosted)
		Me.grpInsertOption.Controls.Add(Me.optClearGlass)
		Me.grpInsertOption.Location = New System.Drawing.Point(3, 3)
		Me.grpInsertOption.Name = "grpInsertOption"
		Me.grpInsertOption.Size = New System.Drawing.Size(210, 59)
		Me.grpInsertOption.TabIndex = 0
		Me.grpInsertOption.TabStop = False
		Me.grpInsertOption.Text = "Insert Option"
		'
		'optClearGlass
		'
		Me.optClearGlass.AutoSize = True
		Me.optClearGlass.Checked = True
		Me.optClearGlass.Location = New System.Drawing.Point(14, 27)
		Me.optClearGlass.Name = "optClearGlass"
		Me.optClearGlass.Size = New System.Drawing.Size(78, 17)
		Me.optClearGlass.TabIndex = 0
		Me.optClearGlass.TabStop = True
		Me.optClearGlass.Text = "Clear Glass"
		Me.optClearGlass.UseVisualStyleBackColor = True
		'
		'optTopTrimWood
		'
		Me.optTopTrimWood.AutoSize = True
		Me.optTopTrimWood.BackColor = System.Drawing.SystemColors.Control
		Me.optTopTrimWood.Cursor = System.Windows.Forms.Cursors.Default
		Me.optTopTrimWood.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optTopTrimWood.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optTopTrimWood.Location = New System.Drawing.Point(120, 36)
		Me.optTopTrimWood.Name = "optTopTrimWood"
		Me.optTopTrimWood.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optTopTrimWood.Size = New System.Drawing.Size(53, 18)
		Me.optTopTrimWood.TabIndex = 29
		Me.optTopTrimWood.Text = "Wood"
		Me.optTopTrimWood.UseVisualStyleBackColor = False
		'
		'fraTopCap
		'
		Me.fraTopCap.BackColor = System.Drawing.SystemColors.Control
		Me.fraTopCap.Controls.Add(Me.optTopTrimWood)
		Me.fraTopCap.Controls.Add(Me.optTopTrimAluminum)
		Me.fraTopCap.Controls.Add(Me.optTopTrimSteel)
		Me.fraTopCap.Controls.Add(Me.optTopTrim_No)
		Me.fraTopCap.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraTopCap.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraTopCap.Location = New System.Drawing.Point(302, 368)
		Me.fraTopCap.Name = "fraTopCap"
		Me.fraTopCap.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraTopCap.Size = New System.Drawing.Size(225, 60)
		Me.fraTopCap.TabIndex = 27
		Me.fraTopCap.TabStop = False
		Me.fraTopCap.Text = " Top Trim"
		'
		'optTopTrimAluminum
		'
		Me.optTopTrimAluminum.AutoSize = True
		Me.optTopTrimAluminum.BackColor = System.Drawing.SystemColors.Control
		Me.optTopTrimAluminum.Cursor = System.Windows.Forms.Cursors.Default
		Me.optTopTrimAluminum.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optTopTrimAluminum.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optTopTrimAluminum.Location = New System.Drawing.Point(8, 36)
		Me.optTopTrimAluminum.Name = "optTopTrimAluminum"
		Me.optTopTrimAluminum.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optTopTrimAluminum.Size = New System.Drawing.Size(71, 18)
		Me.optTopTrimAluminum.TabIndex = 28
		Me.optTopTrimAluminum.Text = "Aluminum"
		Me.optTopTrimAluminum.UseVisualStyleBackColor = False
		'
		'optTopTrimSteel
		'
		Me.optTopTrimSteel.AutoSize = True
		Me.optTopTrimSteel.BackColor = System.Drawing.SystemColors.Control
		Me.optTopTrimSteel.Checked = True
		Me.optTopTrimSteel.Cursor = System.Windows.Forms.Cursors.Default
		Me.optTopTrimSteel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optTopTrimSteel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optTopTrimSteel.Location = New System.Drawing.Point(120, 16)
		Me.optTopTrimSteel.Name = "optTopTrimSteel"
		Me.optTopTrimSteel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optTopTrimSteel.Size = New System.Drawing.Size(49, 18)
		Me.optTopTrimSteel.TabIndex = 27
		Me.optTopTrimSteel.TabStop = True
		Me.optTopTrimSteel.Text = "Steel"
		Me.optTopTrimSteel.UseVisualStyleBackColor = False
		'
		'optTopTrim_No
		'
		Me.optTopTrim_No.AutoSize = True
		Me.optTopTrim_No.BackColor = System.Drawing.SystemColors.Control
		Me.optTopTrim_No.Cursor = System.Windows.Forms.Cursors.Default
		Me.optTopTrim_No.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optTopTrim_No.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optTopTrim_No.Location = New System.Drawing.Point(8, 16)
		Me.optTopTrim_No.Name = "optTopTrim_No"
		Me.optTopTrim_No.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optTopTrim_No.Size = New System.Drawing.Size(50, 18)
		Me.optTopTrim_No.TabIndex = 25
		Me.optTopTrim_No.Text = "None"
		Me.optTopTrim_No.UseVisualStyleBackColor = False
		'
		'optBaseRaceway_4C3plus1NYCA
		'
		Me.optBaseRaceway_4C3plus1NYCA.BackColor = System.Drawing.SystemColors.Control
		Me.optBaseRaceway_4C3plus1NYCA.Cursor = System.Windows.Forms.Cursors.Default
		Me.optBaseRaceway_4C3plus1NYCA.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBaseRaceway_4C3plus1NYCA.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optBaseRaceway_4C3plus1NYCA.Location = New System.Drawing.Point(15, 57)
		Me.optBaseRaceway_4C3plus1NYCA.Name = "optBaseRaceway_4C3plus1NYCA"
		Me.optBaseRaceway_4C3plus1NYCA.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optBaseRaceway_4C3plus1NYCA.Size = New System.Drawing.Size(262, 17)
		Me.optBaseRaceway_4C3plus1NYCA.TabIndex = 25
		Me.optBaseRaceway_4C3plus1NYCA.Text = "4-Circuit 3+1 New York, Architectural Power (J)"
		Me.optBaseRaceway_4C3plus1NYCA.UseVisualStyleBackColor = False
		'
		'optNoBeltlinePower
		'
		Me.optNoBeltlinePower.BackColor = System.Drawing.SystemColors.Control
		Me.optNoBeltlinePower.Cursor = System.Windows.Forms.Cursors.Default
		Me.optNoBeltlinePower.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optNoBeltlinePower.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optNoBeltlinePower.Location = New System.Drawing.Point(3, 3)
		Me.optNoBeltlinePower.Name = "optNoBeltlinePower"
		Me.optNoBeltlinePower.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optNoBeltlinePower.Size = New System.Drawing.Size(123, 18)
		Me.optNoBeltlinePower.TabIndex = 0
		Me.optNoBeltlinePower.Text = "No Beltline Power"
		Me.optNoBeltlinePower.UseVisualStyleBackColor = False
		'
		'optBeltlinePower_3C
		'
		Me.optBeltlinePower_3C.BackColor = System.Drawing.SystemColors.Control
		Me.optBeltlinePower_3C.Cursor = System.Windows.Forms.Cursors.Default
		Me.optBeltlinePower_3C.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBeltlinePower_3C.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optBeltlinePower_3C.Location = New System.Drawing.Point(3, 27)
		Me.optBeltlinePower_3C.Name = "optBeltlinePower_3C"
		Me.optBeltlinePower_3C.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optBeltlinePower_3C.Size = New System.Drawing.Size(193, 17)
		Me.optBeltlinePower_3C.TabIndex = 1
		Me.optBeltlinePower_3C.Text = "3-Circuit (3)"
		Me.optBeltlinePower_3C.UseVisualStyleBackColor = False
		'
		'optBeltlinePower_3CNYC
		'
		Me.optBeltlinePower_3CNYC.BackColor = System.Drawing.SystemColors.Control
		Me.optBeltlinePower_3CNYC.Cursor = System.Windows.Forms.Cursors.Default
		Me.optBeltlinePower_3CNYC.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBeltlinePower_3CNYC.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optBeltlinePower_3CNYC.Location = New System.Drawing.Point(3, 50)
		Me.optBeltlinePower_3CNYC.Name = "optBeltlinePower_3CNYC"
		Me.optBeltlinePower_3CNYC.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optBeltlinePower_3CNYC.Size = New System.Drawing.Size(193, 17)
		Me.optBeltlinePower_3CNYC.TabIndex = 2
		Me.optBeltlinePower_3CNYC.Text = "3-Circuit New York City (Y)"
		Me.optBeltlinePower_3CNYC.UseVisualStyleBackColor = False
		'
		'optBaseRaceway_4C3plus1
		'
		Me.optBaseRaceway_4C3plus1.BackColor = System.Drawing.SystemColors.Control
		Me.optBaseRaceway_4C3plus1.Cursor = System.Windows.Forms.Cursors.Default
		Me.optBaseRaceway_4C3plus1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBaseRaceway_4C3plus1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optBaseRaceway_4C3plus1.Location = New System.Drawing.Point(15, 0)
		Me.optBaseRaceway_4C3plus1.Name = "optBaseRaceway_4C3plus1"
		Me.optBaseRaceway_4C3plus1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optBaseRaceway_4C3plus1.Size = New System.Drawing.Size(193, 17)
		Me.optBaseRaceway_4C3plus1.TabIndex = 20
		Me.optBaseRaceway_4C3plus1.Text = "4-Circuit 3+1 (4)"
		Me.optBaseRaceway_4C3plus1.UseVisualStyleBackColor = False
		'
		'optBeltlinePower_4C2plus2
		'
		Me.optBeltlinePower_4C2plus2.BackColor = System.Drawing.SystemColors.Control
		Me.optBeltlinePower_4C2plus2.Cursor = System.Windows.Forms.Cursors.Default
		Me.optBeltlinePower_4C2plus2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBeltlinePower_4C2plus2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optBeltlinePower_4C2plus2.Location = New System.Drawing.Point(3, 73)
		Me.optBeltlinePower_4C2plus2.Name = "optBeltlinePower_4C2plus2"
		Me.optBeltlinePower_4C2plus2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optBeltlinePower_4C2plus2.Size = New System.Drawing.Size(193, 17)
		Me.optBeltlinePower_4C2plus2.TabIndex = 5
		Me.optBeltlinePower_4C2plus2.Text = "4-Circuit 2+2 (2)"
		Me.optBeltlinePower_4C2plus2.UseVisualStyleBackColor = False
		'
		'optBeltlinePower_4C2plus2NYC
		'
		Me.optBeltlinePower_4C2plus2NYC.BackColor = System.Drawing.SystemColors.Control
		Me.optBeltlinePower_4C2plus2NYC.Cursor = System.Windows.Forms.Cursors.Default
		Me.optBeltlinePower_4C2plus2NYC.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBeltlinePower_4C2plus2NYC.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optBeltlinePower_4C2plus2NYC.Location = New System.Drawing.Point(3, 96)
		Me.optBeltlinePower_4C2plus2NYC.Name = "optBeltlinePower_4C2plus2NYC"
		Me.optBeltlinePower_4C2plus2NYC.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optBeltlinePower_4C2plus2NYC.Size = New System.Drawing.Size(195, 17)
		Me.optBeltlinePower_4C2plus2NYC.TabIndex = 3
		Me.optBeltlinePower_4C2plus2NYC.Text = "4-Circuit 2+2 New York City (W)"
		Me.optBeltlinePower_4C2plus2NYC.UseVisualStyleBackColor = False
		'
		'optBeltlinePower_4C3plus1
		'
		Me.optBeltlinePower_4C3plus1.BackColor = System.Drawing.SystemColors.Control
		Me.optBeltlinePower_4C3plus1.Cursor = System.Windows.Forms.Cursors.Default
		Me.optBeltlinePower_4C3plus1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBeltlinePower_4C3plus1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optBeltlinePower_4C3plus1.Location = New System.Drawing.Point(3, 119)
		Me.optBeltlinePower_4C3plus1.Name = "optBeltlinePower_4C3plus1"
		Me.optBeltlinePower_4C3plus1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optBeltlinePower_4C3plus1.Size = New System.Drawing.Size(193, 17)
		Me.optBeltlinePower_4C3plus1.TabIndex = 4
		Me.optBeltlinePower_4C3plus1.Text = "4-Circuit 3+1 (4)"
		Me.optBeltlinePower_4C3plus1.UseVisualStyleBackColor = False
		'
		'FlowLayoutPanel2
		'
		Me.FlowLayoutPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
		Me.FlowLayoutPanel2.Controls.Add(Me.optNoBeltlinePower)
		Me.FlowLayoutPanel2.Controls.Add(Me.optBeltlinePower_3C)
		Me.FlowLayoutPanel2.Controls.Add(Me.optBeltlinePower_3CNYC)
		Me.FlowLayoutPanel2.Controls.Add(Me.optBeltlinePower_4C2plus2)
		Me.FlowLayoutPanel2.Controls.Add(Me.optBeltlinePower_4C2plus2NYC)
		Me.FlowLayoutPanel2.Controls.Add(Me.optBeltlinePower_4C3plus1)
		Me.FlowLayoutPanel2.Controls.Add(Me.optBeltlinePower_4C3plus1NYC)
		Me.FlowLayoutPanel2.Controls.Add(Me.optBeltlinePower_Hardwire)
		Me.FlowLayoutPanel2.Controls.Add(Me.grpWorkHeight)
		Me.FlowLayoutPanel2.Location = New System.Drawing.Point(3, 16)
		Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
		Me.FlowLayoutPanel2.Size = New System.Drawing.Size(215, 269)
		Me.FlowLayoutPanel2.TabIndex = 25
		'
		'optBeltlinePower_4C3plus1NYC
		'
		Me.optBeltlinePower_4C3plus1NYC.BackColor = System.Drawing.SystemColors.Control
		Me.optBeltlinePower_4C3plus1NYC.Cursor = System.Windows.Forms.Cursors.Default
		Me.optBeltlinePower_4C3plus1NYC.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBeltlinePower_4C3plus1NYC.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optBeltlinePower_4C3plus1NYC.Location = New System.Drawing.Point(3, 142)
		Me.optBeltlinePower_4C3plus1NYC.Name = "optBeltlinePower_4C3plus1NYC"
		Me.optBeltlinePower_4C3plus1NYC.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optBeltlinePower_4C3plus1NYC.Size = New System.Drawing.Size(193, 17)
		Me.optBeltlinePower_4C3plus1NYC.TabIndex = 6
		Me.optBeltlinePower_4C3plus1NYC.Text = "4-Circuit 3+1 New York City (V)"
		Me.optBeltlinePower_4C3plus1NYC.UseVisualStyleBackColor = False
		'
		'optBeltlinePower_Hardwire
		'
		Me.optBeltlinePower_Hardwire.BackColor = System.Drawing.SystemColors.Control
		Me.optBeltlinePower_Hardwire.Cursor = System.Windows.Forms.Cursors.Default
		Me.optBeltlinePower_Hardwire.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBeltlinePower_Hardwire.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optBeltlinePower_Hardwire.Location = New System.Drawing.Point(3, 165)
		Me.optBeltlinePower_Hardwire.Name = "optBeltlinePower_Hardwire"
		Me.optBeltlinePower_Hardwire.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optBeltlinePower_Hardwire.Size = New System.Drawing.Size(123, 18)
		Me.optBeltlinePower_Hardwire.TabIndex = 19
		Me.optBeltlinePower_Hardwire.Text = "Hardwire"
		Me.optBeltlinePower_Hardwire.UseVisualStyleBackColor = False
		'
		'grpWorkHeight
		'
		Me.grpWorkHeight.Controls.Add(Me.chkBelowWorksurface)
		Me.grpWorkHeight.Controls.Add(Me.chkStandingHeight)
		Me.grpWorkHeight.Controls.Add(Me.chkBeltlineHeight)
		Me.grpWorkHeight.Location = New System.Drawing.Point(3, 189)
		Me.grpWorkHeight.Name = "grpWorkHeight"
		Me.grpWorkHeight.Size = New System.Drawing.Size(192, 75)
		Me.grpWorkHeight.TabIndex = 7
		Me.grpWorkHeight.TabStop = False
		Me.grpWorkHeight.Text = "   Work Height"
		'
		'chkBelowWorksurface
		'
		Me.chkBelowWorksurface.BackColor = System.Drawing.SystemColors.Control
		Me.chkBelowWorksurface.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkBelowWorksurface.Enabled = False
		Me.chkBelowWorksurface.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkBelowWorksurface.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkBelowWorksurface.Location = New System.Drawing.Point(20, 16)
		Me.chkBelowWorksurface.Name = "chkBelowWorksurface"
		Me.chkBelowWorksurface.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkBelowWorksurface.Size = New System.Drawing.Size(161, 17)
		Me.chkBelowWorksurface.TabIndex = 2
		Me.chkBelowWorksurface.TabStop = False
		Me.chkBelowWorksurface.Text = "Below Worksurface Height"
		Me.chkBelowWorksurface.UseVisualStyleBackColor = False
		'
		'chkBeltlineHeight
		'
		Me.chkBeltlineHeight.BackColor = System.Drawing.SystemColors.Control
		Me.chkBeltlineHeight.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkBeltlineHeight.Enabled = False
		Me.chkBeltlineHeight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkBeltlineHeight.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkBeltlineHeight.Location = New System.Drawing.Point(20, 35)
		Me.chkBeltlineHeight.Name = "chkBeltlineHeight"
		Me.chkBeltlineHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkBeltlineHeight.Size = New System.Drawing.Size(161, 17)
		Me.chkBeltlineHeight.TabIndex = 1
		Me.chkBeltlineHeight.TabStop = False
		Me.chkBeltlineHeight.Text = "Beltline Height"
		Me.chkBeltlineHeight.UseVisualStyleBackColor = False
		'
		'fraBeltlinePower
		'
		Me.fraBeltlinePower.BackColor = System.Drawing.SystemColors.Control
		Me.fraBeltlinePower.Controls.Add(Me.FlowLayoutPanel2)
		Me.fraBeltlinePower.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraBeltlinePower.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraBeltlinePower.Location = New System.Drawing.Point(302, 5)
		Me.fraBeltlinePower.Name = "fraBeltlinePower"
		Me.fraBeltlinePower.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraBeltlinePower.Size = New System.Drawing.Size(225, 289)
		Me.fraBeltlinePower.TabIndex = 25
		Me.fraBeltlinePower.TabStop = False
		Me.fraBeltlinePower.Text = "Beltline Power"
		'
		'chkDisplayWindow
		'
		Me.chkDisplayWindow.BackColor = System.Drawing.SystemColors.Control
		Me.chkDisplayWindow.Checked = True
		Me.chkDisplayWindow.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkDisplayWindow.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkDisplayWindow.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkDisplayWindow.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkDisplayWindow.Location = New System.Drawing.Point(15, 435)
		Me.chkDisplayWindow.Name = "chkDisplayWindow"
		Me.chkDisplayWindow.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkDisplayWindow.Size = New System.Drawing.Size(161, 25)
		Me.chkDisplayWindow.TabIndex = 22
		Me.chkDisplayWindow.TabStop = False
		Me.chkDisplayWindow.Text = "Always show this window"
		Me.chkDisplayWindow.UseVisualStyleBackColor = False
		'
		'opt4Circuit3plus1PowerBaseRacewayOptions
		'
		Me.opt4Circuit3plus1PowerBaseRacewayOptions.BackColor = System.Drawing.SystemColors.Control
		Me.opt4Circuit3plus1PowerBaseRacewayOptions.Cursor = System.Windows.Forms.Cursors.Default
		Me.opt4Circuit3plus1PowerBaseRacewayOptions.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opt4Circuit3plus1PowerBaseRacewayOptions.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opt4Circuit3plus1PowerBaseRacewayOptions.Location = New System.Drawing.Point(3, 238)
		Me.opt4Circuit3plus1PowerBaseRacewayOptions.Name = "opt4Circuit3plus1PowerBaseRacewayOptions"
		Me.opt4Circuit3plus1PowerBaseRacewayOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.opt4Circuit3plus1PowerBaseRacewayOptions.Size = New System.Drawing.Size(278, 17)
		Me.opt4Circuit3plus1PowerBaseRacewayOptions.TabIndex = 27
		Me.opt4Circuit3plus1PowerBaseRacewayOptions.Text = "4-Circuit 3+1"
		Me.opt4Circuit3plus1PowerBaseRacewayOptions.UseVisualStyleBackColor = False
		'
		'grp4circuit3pluse1
		'
		Me.grp4circuit3pluse1.Controls.Add(Me.optBaseRaceway_4C3plus1)
		Me.grp4circuit3pluse1.Controls.Add(Me.optBaseRaceway_4C3plus1NYCA)
		Me.grp4circuit3pluse1.Controls.Add(Me.optBaseRaceway_4C3plus1NYC)
		Me.grp4circuit3pluse1.Controls.Add(Me.optBaseRaceway_4C3plus1Arch)
		Me.grp4circuit3pluse1.Location = New System.Drawing.Point(3, 261)
		Me.grp4circuit3pluse1.Name = "grp4circuit3pluse1"
		Me.grp4circuit3pluse1.Size = New System.Drawing.Size(278, 77)
		Me.grp4circuit3pluse1.TabIndex = 21
		Me.grp4circuit3pluse1.Visible = False
		'
		'optHardwire
		'
		Me.optHardwire.BackColor = System.Drawing.SystemColors.Control
		Me.optHardwire.Cursor = System.Windows.Forms.Cursors.Default
		Me.optHardwire.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optHardwire.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optHardwire.Location = New System.Drawing.Point(3, 344)
		Me.optHardwire.Name = "optHardwire"
		Me.optHardwire.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optHardwire.Size = New System.Drawing.Size(193, 17)
		Me.optHardwire.TabIndex = 12
		Me.optHardwire.Text = "Chicago (Hardwired) (C)"
		Me.optHardwire.UseVisualStyleBackColor = False
		'
		'fraPower
		'
		Me.fraPower.BackColor = System.Drawing.SystemColors.Control
		Me.fraPower.Controls.Add(Me.FlowLayoutPanel1)
		Me.fraPower.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraPower.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraPower.Location = New System.Drawing.Point(7, 5)
		Me.fraPower.Name = "fraPower"
		Me.fraPower.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraPower.Size = New System.Drawing.Size(289, 213)
		Me.fraPower.TabIndex = 19
		Me.fraPower.TabStop = False
		Me.fraPower.Text = "Base Raceway Power"
		'
		'FlowLayoutPanel1
		'
		Me.FlowLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
		Me.FlowLayoutPanel1.BackColor = System.Drawing.SystemColors.Control
		Me.FlowLayoutPanel1.Controls.Add(Me.optNonPoweredBaseRaceway)
		Me.FlowLayoutPanel1.Controls.Add(Me.opt3CircuitPowerBaseRacewayOptions)
		Me.FlowLayoutPanel1.Controls.Add(Me.grp3circuit)
		Me.FlowLayoutPanel1.Controls.Add(Me.opt4Circuit2plus2PowerBaseRacewayOptions)
		Me.FlowLayoutPanel1.Controls.Add(Me.grp4circuit2pluse2)
		Me.FlowLayoutPanel1.Controls.Add(Me.opt4Circuit3plus1PowerBaseRacewayOptions)
		Me.FlowLayoutPanel1.Controls.Add(Me.grp4circuit3pluse1)
		Me.FlowLayoutPanel1.Controls.Add(Me.optHardwire)
		Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 16)
		Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
		Me.FlowLayoutPanel1.Size = New System.Drawing.Size(284, 193)
		Me.FlowLayoutPanel1.TabIndex = 22
		'
		'frmOptions_Panel
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(534, 472)
		Me.Controls.Add(Me.fraPower)
		Me.Controls.Add(Me.fraCoverOutside)
		Me.Controls.Add(Me.fraAcousticalLevel)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.fraCoverinside)
		Me.Controls.Add(Me.fraTopCap)
		Me.Controls.Add(Me.fraBeltlinePower)
		Me.Controls.Add(Me.chkDisplayWindow)
		Me.Controls.Add(Me.pnlSlidingdoor)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmOptions_Panel"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Panel Option"
		Me.TopMost = True
		Me.fraCoverOutside.ResumeLayout(False)
		Me.grp3circuit.ResumeLayout(False)
		Me.fraAcousticalLevel.ResumeLayout(False)
		Me.fraAcousticalLevel.PerformLayout()
		Me.fraCoverinside.ResumeLayout(False)
		Me.grp4circuit2pluse2.ResumeLayout(False)
		Me.grpHandedOption.ResumeLayout(False)
		Me.grpHandedOption.PerformLayout()
		Me.pnlSlidingdoor.ResumeLayout(False)
		Me.grpLockingOption.ResumeLayout(False)
		Me.grpLockingOption.PerformLayout()
		Me.grpInsertOption.ResumeLayout(False)
		Me.grpInsertOption.PerformLayout()
		Me.fraTopCap.ResumeLayout(False)
		Me.fraTopCap.PerformLayout()
		Me.FlowLayoutPanel2.ResumeLayout(False)
		Me.grpWorkHeight.ResumeLayout(False)
		Me.fraBeltlinePower.ResumeLayout(False)
		Me.grp4circuit3pluse1.ResumeLayout(False)
		Me.fraPower.ResumeLayout(False)
		Me.FlowLayoutPanel1.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
