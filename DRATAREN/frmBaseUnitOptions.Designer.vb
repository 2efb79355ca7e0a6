Partial Class frmBaseUnitOptions
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBaseUnitOptions))
        Me.btnOK = New System.Windows.Forms.Button()
        Me.optNonLocking = New System.Windows.Forms.RadioButton()
        Me.optLocking = New System.Windows.Forms.RadioButton()
        Me.optBladePull = New System.Windows.Forms.RadioButton()
        Me.optJ_Pull = New System.Windows.Forms.RadioButton()
        Me.optChamferLeg = New System.Windows.Forms.RadioButton()
        Me.optStraightLeg = New System.Windows.Forms.RadioButton()
        Me.optWoodFront = New System.Windows.Forms.RadioButton()
        Me.optSteelFront = New System.Windows.Forms.RadioButton()
        Me.optLaminateFront = New System.Windows.Forms.RadioButton()
        Me.grpStorageTopOptions = New System.Windows.Forms.GroupBox()
        Me.optNoTop = New System.Windows.Forms.RadioButton()
        Me.optWoodGreenCore = New System.Windows.Forms.RadioButton()
        Me.optWoodStandardCore = New System.Windows.Forms.RadioButton()
        Me.optLaminateStandardCore = New System.Windows.Forms.RadioButton()
        Me.optLaminateGreenCore = New System.Windows.Forms.RadioButton()
        Me.grpFrontOption = New System.Windows.Forms.GroupBox()
        Me.grpPullOption = New System.Windows.Forms.GroupBox()
        Me.optNonePull = New System.Windows.Forms.RadioButton()
        Me.optClassic = New System.Windows.Forms.RadioButton()
        Me.optLinear = New System.Windows.Forms.RadioButton()
        Me.optCrescent = New System.Windows.Forms.RadioButton()
        Me.optTaper = New System.Windows.Forms.RadioButton()
        Me.optRadius = New System.Windows.Forms.RadioButton()
        Me.optElips = New System.Windows.Forms.RadioButton()
        Me.grpLegOption = New System.Windows.Forms.GroupBox()
        Me.grpLockOption = New System.Windows.Forms.GroupBox()
        Me.chkFacing = New System.Windows.Forms.CheckBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.grpBackOption = New System.Windows.Forms.GroupBox()
        Me.optNoneBack = New System.Windows.Forms.RadioButton()
        Me.optSteelBack = New System.Windows.Forms.RadioButton()
        Me.optWoodBack = New System.Windows.Forms.RadioButton()
        Me.optLamBack = New System.Windows.Forms.RadioButton()
        Me.chkAddFinishedBack = New System.Windows.Forms.CheckBox()
        Me.grpSingleOpenAndFunctional = New System.Windows.Forms.GroupBox()
        Me.cboSingleOpenAndFunctional_1 = New System.Windows.Forms.ComboBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.grpDoubleOpenAndOpen = New System.Windows.Forms.GroupBox()
        Me.cboDoubleOpenAndOpen_1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grpDounleOpenAndFunctional = New System.Windows.Forms.GroupBox()
        Me.cboDoubleOpenAndFunctional_FunctionalSide_2 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cboDoubleOpenAndFunctional_OpenSide_1 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.grpSingleSlidingDoor = New System.Windows.Forms.GroupBox()
        Me.cboSingleSlidingDoor_OpenSide_2 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboSingleSlidingDoor_DoorSide48_72_1 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboSingleSlidingDoor_DoorSide24_42_1 = New System.Windows.Forms.ComboBox()
        Me.lblSingleSlidingDoor_DoorSide24_42 = New System.Windows.Forms.Label()
        Me.grpDouble_SlidingDoor = New System.Windows.Forms.GroupBox()
        Me.cboDouble_SlidingDoor_InsetSide_2 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboDoubleSlidingDoorProundSide_1 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.grpTriple_Functional_ProudCenter = New System.Windows.Forms.GroupBox()
        Me.cboTriple_OpenHindgedDoorWings_2 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cboTriple_Funct_Center_1 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.grpTriple_OpenCenter_HingedDoor = New System.Windows.Forms.GroupBox()
        Me.cboTripleHingedDoorWings = New System.Windows.Forms.ComboBox()
        Me.cboHindgedDoorWings = New System.Windows.Forms.Label()
        Me.cboTripleOpenCenter_1 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.pnlAccessoryShelf = New System.Windows.Forms.Panel()
        Me.grpDoorPullOptions = New System.Windows.Forms.GroupBox()
        Me.optTouchLatch = New System.Windows.Forms.RadioButton()
        Me.optchDrawerPull = New System.Windows.Forms.RadioButton()
        Me.chkDisplayWindow = New System.Windows.Forms.CheckBox()
        Me.flwOpt = New System.Windows.Forms.FlowLayoutPanel()
        Me.flwOpt2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.grpStorageTopOptions.SuspendLayout()
        Me.grpFrontOption.SuspendLayout()
        Me.grpPullOption.SuspendLayout()
        Me.grpLegOption.SuspendLayout()
        Me.grpLockOption.SuspendLayout()
        Me.grpBackOption.SuspendLayout()
        Me.grpSingleOpenAndFunctional.SuspendLayout()
        Me.grpDoubleOpenAndOpen.SuspendLayout()
        Me.grpDounleOpenAndFunctional.SuspendLayout()
        Me.grpSingleSlidingDoor.SuspendLayout()
        Me.grpDouble_SlidingDoor.SuspendLayout()
        Me.grpTriple_Functional_ProudCenter.SuspendLayout()
        Me.grpTriple_OpenCenter_HingedDoor.SuspendLayout()
        Me.pnlAccessoryShelf.SuspendLayout()
        Me.grpDoorPullOptions.SuspendLayout()
        Me.flwOpt.SuspendLayout()
        Me.flwOpt2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(344, 367)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(79, 25)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'optNonLocking
        '
        Me.optNonLocking.AutoSize = True
        Me.optNonLocking.Checked = True
        Me.optNonLocking.Location = New System.Drawing.Point(123, 18)
        Me.optNonLocking.Name = "optNonLocking"
        Me.optNonLocking.Size = New System.Drawing.Size(86, 17)
        Me.optNonLocking.TabIndex = 1
        Me.optNonLocking.TabStop = True
        Me.optNonLocking.Text = "Non-Locking"
        Me.optNonLocking.UseVisualStyleBackColor = True
        '
        'optLocking
        '
        Me.optLocking.AutoSize = True
        Me.optLocking.Location = New System.Drawing.Point(10, 18)
        Me.optLocking.Name = "optLocking"
        Me.optLocking.Size = New System.Drawing.Size(63, 17)
        Me.optLocking.TabIndex = 0
        Me.optLocking.Text = "Locking"
        Me.optLocking.UseVisualStyleBackColor = True
        '
        'optBladePull
        '
        Me.optBladePull.AutoSize = True
        Me.optBladePull.Location = New System.Drawing.Point(109, 62)
        Me.optBladePull.Name = "optBladePull"
        Me.optBladePull.Size = New System.Drawing.Size(69, 17)
        Me.optBladePull.TabIndex = 1
        Me.optBladePull.Text = "Blade (Q)"
        Me.optBladePull.UseVisualStyleBackColor = True
        '
        'optJ_Pull
        '
        Me.optJ_Pull.AutoSize = True
        Me.optJ_Pull.Location = New System.Drawing.Point(10, 62)
        Me.optJ_Pull.Name = "optJ_Pull"
        Me.optJ_Pull.Size = New System.Drawing.Size(76, 17)
        Me.optJ_Pull.TabIndex = 0
        Me.optJ_Pull.Text = "J-Pull (J/K)"
        Me.optJ_Pull.UseVisualStyleBackColor = True
        '
        'optChamferLeg
        '
        Me.optChamferLeg.AutoSize = True
        Me.optChamferLeg.Location = New System.Drawing.Point(124, 18)
        Me.optChamferLeg.Name = "optChamferLeg"
        Me.optChamferLeg.Size = New System.Drawing.Size(85, 17)
        Me.optChamferLeg.TabIndex = 1
        Me.optChamferLeg.Text = "Chamfer Leg"
        Me.optChamferLeg.UseVisualStyleBackColor = True
        '
        'optStraightLeg
        '
        Me.optStraightLeg.AutoSize = True
        Me.optStraightLeg.Checked = True
        Me.optStraightLeg.Location = New System.Drawing.Point(10, 18)
        Me.optStraightLeg.Name = "optStraightLeg"
        Me.optStraightLeg.Size = New System.Drawing.Size(82, 17)
        Me.optStraightLeg.TabIndex = 0
        Me.optStraightLeg.TabStop = True
        Me.optStraightLeg.Text = "Straight Leg"
        Me.optStraightLeg.UseVisualStyleBackColor = True
        '
        'optWoodFront
        '
        Me.optWoodFront.AutoSize = True
        Me.optWoodFront.Location = New System.Drawing.Point(92, 18)
        Me.optWoodFront.Name = "optWoodFront"
        Me.optWoodFront.Size = New System.Drawing.Size(54, 17)
        Me.optWoodFront.TabIndex = 1
        Me.optWoodFront.Text = "Wood"
        Me.optWoodFront.UseVisualStyleBackColor = True
        '
        'optSteelFront
        '
        Me.optSteelFront.AutoSize = True
        Me.optSteelFront.Checked = True
        Me.optSteelFront.Location = New System.Drawing.Point(10, 18)
        Me.optSteelFront.Name = "optSteelFront"
        Me.optSteelFront.Size = New System.Drawing.Size(49, 17)
        Me.optSteelFront.TabIndex = 2
        Me.optSteelFront.TabStop = True
        Me.optSteelFront.Text = "Steel"
        Me.optSteelFront.UseVisualStyleBackColor = True
        '
        'optLaminateFront
        '
        Me.optLaminateFront.AutoSize = True
        Me.optLaminateFront.Location = New System.Drawing.Point(179, 18)
        Me.optLaminateFront.Name = "optLaminateFront"
        Me.optLaminateFront.Size = New System.Drawing.Size(68, 17)
        Me.optLaminateFront.TabIndex = 0
        Me.optLaminateFront.Text = "Laminate"
        Me.optLaminateFront.UseVisualStyleBackColor = True
        '
        'grpStorageTopOptions
        '
        Me.grpStorageTopOptions.Controls.Add(Me.optNoTop)
        Me.grpStorageTopOptions.Controls.Add(Me.optWoodGreenCore)
        Me.grpStorageTopOptions.Controls.Add(Me.optWoodStandardCore)
        Me.grpStorageTopOptions.Controls.Add(Me.optLaminateStandardCore)
        Me.grpStorageTopOptions.Controls.Add(Me.optLaminateGreenCore)
        Me.grpStorageTopOptions.Location = New System.Drawing.Point(3, 3)
        Me.grpStorageTopOptions.Name = "grpStorageTopOptions"
        Me.grpStorageTopOptions.Size = New System.Drawing.Size(270, 128)
        Me.grpStorageTopOptions.TabIndex = 56
        Me.grpStorageTopOptions.TabStop = False
        Me.grpStorageTopOptions.Text = "Storage Top "
        '
        'optNoTop
        '
        Me.optNoTop.AutoSize = True
        Me.optNoTop.Location = New System.Drawing.Point(9, 106)
        Me.optNoTop.Name = "optNoTop"
        Me.optNoTop.Size = New System.Drawing.Size(61, 17)
        Me.optNoTop.TabIndex = 3
        Me.optNoTop.Text = "No Top"
        Me.optNoTop.UseVisualStyleBackColor = True
        '
        'optWoodGreenCore
        '
        Me.optWoodGreenCore.AutoSize = True
        Me.optWoodGreenCore.Location = New System.Drawing.Point(9, 84)
        Me.optWoodGreenCore.Name = "optWoodGreenCore"
        Me.optWoodGreenCore.Size = New System.Drawing.Size(220, 17)
        Me.optWoodGreenCore.TabIndex = 2
        Me.optWoodGreenCore.Text = "Veneer, Wood Edgeband, Green Core"
        Me.optWoodGreenCore.UseVisualStyleBackColor = True
        '
        'optWoodStandardCore
        '
        Me.optWoodStandardCore.AutoSize = True
        Me.optWoodStandardCore.Location = New System.Drawing.Point(9, 62)
        Me.optWoodStandardCore.Name = "optWoodStandardCore"
        Me.optWoodStandardCore.Size = New System.Drawing.Size(206, 17)
        Me.optWoodStandardCore.TabIndex = 1
        Me.optWoodStandardCore.Text = "Veneer, Wood Edgeband, Standard Core"
        Me.optWoodStandardCore.UseVisualStyleBackColor = True
        '
        'optLaminateStandardCore
        '
        Me.optLaminateStandardCore.AutoSize = True
        Me.optLaminateStandardCore.Checked = True
        Me.optLaminateStandardCore.Location = New System.Drawing.Point(9, 18)
        Me.optLaminateStandardCore.Name = "optLaminateStandardCore"
        Me.optLaminateStandardCore.Size = New System.Drawing.Size(197, 17)
        Me.optLaminateStandardCore.TabIndex = 0
        Me.optLaminateStandardCore.TabStop = True
        Me.optLaminateStandardCore.Text = "Laminate, Edgeband, Standard Core"
        Me.optLaminateStandardCore.UseVisualStyleBackColor = True
        '
        'optLaminateGreenCore
        '
        Me.optLaminateGreenCore.AutoSize = True
        Me.optLaminateGreenCore.Location = New System.Drawing.Point(9, 40)
        Me.optLaminateGreenCore.Name = "optLaminateGreenCore"
        Me.optLaminateGreenCore.Size = New System.Drawing.Size(183, 17)
        Me.optLaminateGreenCore.TabIndex = 0
        Me.optLaminateGreenCore.Text = "Laminate, Edgeband, Green Core"
        Me.optLaminateGreenCore.UseVisualStyleBackColor = True
        '
        'grpFrontOption
        '
        Me.grpFrontOption.Controls.Add(Me.optWoodFront)
        Me.grpFrontOption.Controls.Add(Me.optSteelFront)
        Me.grpFrontOption.Controls.Add(Me.optLaminateFront)
        Me.grpFrontOption.Location = New System.Drawing.Point(3, 3)
        Me.grpFrontOption.Name = "grpFrontOption"
        Me.grpFrontOption.Size = New System.Drawing.Size(270, 45)
        Me.grpFrontOption.TabIndex = 57
        Me.grpFrontOption.TabStop = False
        Me.grpFrontOption.Text = "Front Material"
        '
        'grpPullOption
        '
        Me.grpPullOption.Controls.Add(Me.optNonePull)
        Me.grpPullOption.Controls.Add(Me.optClassic)
        Me.grpPullOption.Controls.Add(Me.optLinear)
        Me.grpPullOption.Controls.Add(Me.optCrescent)
        Me.grpPullOption.Controls.Add(Me.optTaper)
        Me.grpPullOption.Controls.Add(Me.optRadius)
        Me.grpPullOption.Controls.Add(Me.optElips)
        Me.grpPullOption.Controls.Add(Me.optJ_Pull)
        Me.grpPullOption.Controls.Add(Me.optBladePull)
        Me.grpPullOption.Location = New System.Drawing.Point(3, 207)
        Me.grpPullOption.Name = "grpPullOption"
        Me.grpPullOption.Size = New System.Drawing.Size(270, 89)
        Me.grpPullOption.TabIndex = 58
        Me.grpPullOption.TabStop = False
        Me.grpPullOption.Text = "Pull Style"
        '
        'optNonePull
        '
        Me.optNonePull.AutoSize = True
        Me.optNonePull.Location = New System.Drawing.Point(195, 62)
        Me.optNonePull.Name = "optNonePull"
        Me.optNonePull.Size = New System.Drawing.Size(68, 17)
        Me.optNonePull.TabIndex = 8
        Me.optNonePull.Text = "None (N)"
        Me.optNonePull.UseVisualStyleBackColor = True
        '
        'optClassic
        '
        Me.optClassic.AutoSize = True
        Me.optClassic.Location = New System.Drawing.Point(195, 40)
        Me.optClassic.Name = "optClassic"
        Me.optClassic.Size = New System.Drawing.Size(73, 17)
        Me.optClassic.TabIndex = 7
        Me.optClassic.Text = "Classic (9)"
        Me.optClassic.UseVisualStyleBackColor = True
        '
        'optLinear
        '
        Me.optLinear.AutoSize = True
        Me.optLinear.Location = New System.Drawing.Point(109, 40)
        Me.optLinear.Name = "optLinear"
        Me.optLinear.Size = New System.Drawing.Size(69, 17)
        Me.optLinear.TabIndex = 6
        Me.optLinear.Text = "Linear (8)"
        Me.optLinear.UseVisualStyleBackColor = True
        '
        'optCrescent
        '
        Me.optCrescent.AutoSize = True
        Me.optCrescent.Location = New System.Drawing.Point(10, 40)
        Me.optCrescent.Name = "optCrescent"
        Me.optCrescent.Size = New System.Drawing.Size(82, 17)
        Me.optCrescent.TabIndex = 5
        Me.optCrescent.Text = "Crescent (7)"
        Me.optCrescent.UseVisualStyleBackColor = True
        '
        'optTaper
        '
        Me.optTaper.AutoSize = True
        Me.optTaper.Location = New System.Drawing.Point(195, 18)
        Me.optTaper.Name = "optTaper"
        Me.optTaper.Size = New System.Drawing.Size(68, 17)
        Me.optTaper.TabIndex = 4
        Me.optTaper.Text = "Taper (3)"
        Me.optTaper.UseVisualStyleBackColor = True
        '
        'optRadius
        '
        Me.optRadius.AutoSize = True
        Me.optRadius.Checked = True
        Me.optRadius.Location = New System.Drawing.Point(109, 18)
        Me.optRadius.Name = "optRadius"
        Me.optRadius.Size = New System.Drawing.Size(73, 17)
        Me.optRadius.TabIndex = 3
        Me.optRadius.TabStop = True
        Me.optRadius.Text = "Radius (2)"
        Me.optRadius.UseVisualStyleBackColor = True
        '
        'optElips
        '
        Me.optElips.AutoSize = True
        Me.optElips.Location = New System.Drawing.Point(10, 18)
        Me.optElips.Name = "optElips"
        Me.optElips.Size = New System.Drawing.Size(62, 17)
        Me.optElips.TabIndex = 2
        Me.optElips.Text = "Elips (1)"
        Me.optElips.UseVisualStyleBackColor = True
        '
        'grpLegOption
        '
        Me.grpLegOption.Controls.Add(Me.optChamferLeg)
        Me.grpLegOption.Controls.Add(Me.optStraightLeg)
        Me.grpLegOption.Location = New System.Drawing.Point(3, 54)
        Me.grpLegOption.Name = "grpLegOption"
        Me.grpLegOption.Size = New System.Drawing.Size(270, 45)
        Me.grpLegOption.TabIndex = 59
        Me.grpLegOption.TabStop = False
        Me.grpLegOption.Text = "Leg Option"
        '
        'grpLockOption
        '
        Me.grpLockOption.Controls.Add(Me.optNonLocking)
        Me.grpLockOption.Controls.Add(Me.optLocking)
        Me.grpLockOption.Location = New System.Drawing.Point(3, 105)
        Me.grpLockOption.Name = "grpLockOption"
        Me.grpLockOption.Size = New System.Drawing.Size(270, 45)
        Me.grpLockOption.TabIndex = 60
        Me.grpLockOption.TabStop = False
        Me.grpLockOption.Text = "Lock Option"
        '
        'chkFacing
        '
        Me.chkFacing.AutoSize = True
        Me.chkFacing.Location = New System.Drawing.Point(3, 137)
        Me.chkFacing.Name = "chkFacing"
        Me.chkFacing.Size = New System.Drawing.Size(85, 17)
        Me.chkFacing.TabIndex = 61
        Me.chkFacing.Text = "Facing Front"
        Me.chkFacing.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(480, 367)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(79, 25)
        Me.btnCancel.TabIndex = 65
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'grpBackOption
        '
        Me.grpBackOption.Controls.Add(Me.optNoneBack)
        Me.grpBackOption.Controls.Add(Me.optSteelBack)
        Me.grpBackOption.Controls.Add(Me.optWoodBack)
        Me.grpBackOption.Controls.Add(Me.optLamBack)
        Me.grpBackOption.Location = New System.Drawing.Point(3, 183)
        Me.grpBackOption.Name = "grpBackOption"
        Me.grpBackOption.Size = New System.Drawing.Size(270, 45)
        Me.grpBackOption.TabIndex = 63
        Me.grpBackOption.TabStop = False
        Me.grpBackOption.Text = "Finished Back"
        '
        'optNoneBack
        '
        Me.optNoneBack.AutoSize = True
        Me.optNoneBack.Location = New System.Drawing.Point(199, 18)
        Me.optNoneBack.Name = "optNoneBack"
        Me.optNoneBack.Size = New System.Drawing.Size(51, 17)
        Me.optNoneBack.TabIndex = 74
        Me.optNoneBack.Text = "None"
        Me.optNoneBack.UseVisualStyleBackColor = True
        '
        'optSteelBack
        '
        Me.optSteelBack.AutoSize = True
        Me.optSteelBack.Checked = True
        Me.optSteelBack.Location = New System.Drawing.Point(10, 18)
        Me.optSteelBack.Name = "optSteelBack"
        Me.optSteelBack.Size = New System.Drawing.Size(49, 17)
        Me.optSteelBack.TabIndex = 2
        Me.optSteelBack.TabStop = True
        Me.optSteelBack.Text = "Steel"
        Me.optSteelBack.UseVisualStyleBackColor = True
        '
        'optWoodBack
        '
        Me.optWoodBack.AutoSize = True
        Me.optWoodBack.Location = New System.Drawing.Point(65, 18)
        Me.optWoodBack.Name = "optWoodBack"
        Me.optWoodBack.Size = New System.Drawing.Size(54, 17)
        Me.optWoodBack.TabIndex = 1
        Me.optWoodBack.Text = "Wood"
        Me.optWoodBack.UseVisualStyleBackColor = True
        '
        'optLamBack
        '
        Me.optLamBack.AutoSize = True
        Me.optLamBack.Location = New System.Drawing.Point(125, 18)
        Me.optLamBack.Name = "optLamBack"
        Me.optLamBack.Size = New System.Drawing.Size(68, 17)
        Me.optLamBack.TabIndex = 0
        Me.optLamBack.Text = "Laminate"
        Me.optLamBack.UseVisualStyleBackColor = True
        '
        'chkAddFinishedBack
        '
        Me.chkAddFinishedBack.AutoSize = True
        Me.chkAddFinishedBack.Location = New System.Drawing.Point(3, 160)
        Me.chkAddFinishedBack.Name = "chkAddFinishedBack"
        Me.chkAddFinishedBack.Size = New System.Drawing.Size(93, 17)
        Me.chkAddFinishedBack.TabIndex = 62
        Me.chkAddFinishedBack.Text = "Finished Back"
        Me.chkAddFinishedBack.UseVisualStyleBackColor = True
        '
        'grpSingleOpenAndFunctional
        '
        Me.grpSingleOpenAndFunctional.Controls.Add(Me.cboSingleOpenAndFunctional_1)
        Me.grpSingleOpenAndFunctional.Controls.Add(Me.Label113)
        Me.grpSingleOpenAndFunctional.Location = New System.Drawing.Point(0, 0)
        Me.grpSingleOpenAndFunctional.Name = "grpSingleOpenAndFunctional"
        Me.grpSingleOpenAndFunctional.Size = New System.Drawing.Size(270, 94)
        Me.grpSingleOpenAndFunctional.TabIndex = 66
        Me.grpSingleOpenAndFunctional.TabStop = False
        Me.grpSingleOpenAndFunctional.Text = "Shelf - Single, Open and Functional"
        '
        'cboSingleOpenAndFunctional_1
        '
        Me.cboSingleOpenAndFunctional_1.DropDownHeight = 250
        Me.cboSingleOpenAndFunctional_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSingleOpenAndFunctional_1.FormattingEnabled = True
        Me.cboSingleOpenAndFunctional_1.IntegralHeight = False
        Me.cboSingleOpenAndFunctional_1.Location = New System.Drawing.Point(200, 18)
        Me.cboSingleOpenAndFunctional_1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboSingleOpenAndFunctional_1.Name = "cboSingleOpenAndFunctional_1"
        Me.cboSingleOpenAndFunctional_1.Size = New System.Drawing.Size(50, 21)
        Me.cboSingleOpenAndFunctional_1.TabIndex = 59
        Me.cboSingleOpenAndFunctional_1.Text = "1"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.Location = New System.Drawing.Point(2, 22)
        Me.Label113.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(147, 13)
        Me.Label113.TabIndex = 60
        Me.Label113.Text = "Open/Funct. (QASS-xx-BNS):"
        '
        'grpDoubleOpenAndOpen
        '
        Me.grpDoubleOpenAndOpen.Controls.Add(Me.cboDoubleOpenAndOpen_1)
        Me.grpDoubleOpenAndOpen.Controls.Add(Me.Label1)
        Me.grpDoubleOpenAndOpen.Location = New System.Drawing.Point(0, 0)
        Me.grpDoubleOpenAndOpen.Name = "grpDoubleOpenAndOpen"
        Me.grpDoubleOpenAndOpen.Size = New System.Drawing.Size(270, 94)
        Me.grpDoubleOpenAndOpen.TabIndex = 67
        Me.grpDoubleOpenAndOpen.TabStop = False
        Me.grpDoubleOpenAndOpen.Text = "Accessory Shelf - Double, Open/Open"
        '
        'cboDoubleOpenAndOpen_1
        '
        Me.cboDoubleOpenAndOpen_1.DropDownHeight = 250
        Me.cboDoubleOpenAndOpen_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDoubleOpenAndOpen_1.FormattingEnabled = True
        Me.cboDoubleOpenAndOpen_1.IntegralHeight = False
        Me.cboDoubleOpenAndOpen_1.Location = New System.Drawing.Point(200, 18)
        Me.cboDoubleOpenAndOpen_1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboDoubleOpenAndOpen_1.Name = "cboDoubleOpenAndOpen_1"
        Me.cboDoubleOpenAndOpen_1.Size = New System.Drawing.Size(50, 21)
        Me.cboDoubleOpenAndOpen_1.TabIndex = 59
        Me.cboDoubleOpenAndOpen_1.Text = "1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(2, 22)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(142, 13)
        Me.Label1.TabIndex = 60
        Me.Label1.Text = "Open/Open(QASD-xx-ONS):"
        '
        'grpDounleOpenAndFunctional
        '
        Me.grpDounleOpenAndFunctional.Controls.Add(Me.cboDoubleOpenAndFunctional_FunctionalSide_2)
        Me.grpDounleOpenAndFunctional.Controls.Add(Me.Label7)
        Me.grpDounleOpenAndFunctional.Controls.Add(Me.cboDoubleOpenAndFunctional_OpenSide_1)
        Me.grpDounleOpenAndFunctional.Controls.Add(Me.Label3)
        Me.grpDounleOpenAndFunctional.Location = New System.Drawing.Point(0, 0)
        Me.grpDounleOpenAndFunctional.Name = "grpDounleOpenAndFunctional"
        Me.grpDounleOpenAndFunctional.Size = New System.Drawing.Size(270, 94)
        Me.grpDounleOpenAndFunctional.TabIndex = 68
        Me.grpDounleOpenAndFunctional.TabStop = False
        Me.grpDounleOpenAndFunctional.Text = "Shelf - Double, Open/Functional"
        '
        'cboDoubleOpenAndFunctional_FunctionalSide_2
        '
        Me.cboDoubleOpenAndFunctional_FunctionalSide_2.DropDownHeight = 250
        Me.cboDoubleOpenAndFunctional_FunctionalSide_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDoubleOpenAndFunctional_FunctionalSide_2.FormattingEnabled = True
        Me.cboDoubleOpenAndFunctional_FunctionalSide_2.IntegralHeight = False
        Me.cboDoubleOpenAndFunctional_FunctionalSide_2.Location = New System.Drawing.Point(200, 46)
        Me.cboDoubleOpenAndFunctional_FunctionalSide_2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboDoubleOpenAndFunctional_FunctionalSide_2.Name = "cboDoubleOpenAndFunctional_FunctionalSide_2"
        Me.cboDoubleOpenAndFunctional_FunctionalSide_2.Size = New System.Drawing.Size(50, 21)
        Me.cboDoubleOpenAndFunctional_FunctionalSide_2.TabIndex = 61
        Me.cboDoubleOpenAndFunctional_FunctionalSide_2.Text = "1"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(2, 50)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(140, 13)
        Me.Label7.TabIndex = 62
        Me.Label7.Text = "Funct. Side (QASS-xx-BNS):"
        '
        'cboDoubleOpenAndFunctional_OpenSide_1
        '
        Me.cboDoubleOpenAndFunctional_OpenSide_1.DropDownHeight = 250
        Me.cboDoubleOpenAndFunctional_OpenSide_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDoubleOpenAndFunctional_OpenSide_1.FormattingEnabled = True
        Me.cboDoubleOpenAndFunctional_OpenSide_1.IntegralHeight = False
        Me.cboDoubleOpenAndFunctional_OpenSide_1.Location = New System.Drawing.Point(200, 18)
        Me.cboDoubleOpenAndFunctional_OpenSide_1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboDoubleOpenAndFunctional_OpenSide_1.Name = "cboDoubleOpenAndFunctional_OpenSide_1"
        Me.cboDoubleOpenAndFunctional_OpenSide_1.Size = New System.Drawing.Size(50, 21)
        Me.cboDoubleOpenAndFunctional_OpenSide_1.TabIndex = 59
        Me.cboDoubleOpenAndFunctional_OpenSide_1.Text = "1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(2, 22)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(137, 13)
        Me.Label3.TabIndex = 60
        Me.Label3.Text = "Open Side (QASD-xx-XNS):"
        '
        'grpSingleSlidingDoor
        '
        Me.grpSingleSlidingDoor.Controls.Add(Me.cboSingleSlidingDoor_OpenSide_2)
        Me.grpSingleSlidingDoor.Controls.Add(Me.Label6)
        Me.grpSingleSlidingDoor.Controls.Add(Me.cboSingleSlidingDoor_DoorSide48_72_1)
        Me.grpSingleSlidingDoor.Controls.Add(Me.Label5)
        Me.grpSingleSlidingDoor.Controls.Add(Me.cboSingleSlidingDoor_DoorSide24_42_1)
        Me.grpSingleSlidingDoor.Controls.Add(Me.lblSingleSlidingDoor_DoorSide24_42)
        Me.grpSingleSlidingDoor.Location = New System.Drawing.Point(0, 0)
        Me.grpSingleSlidingDoor.Name = "grpSingleSlidingDoor"
        Me.grpSingleSlidingDoor.Size = New System.Drawing.Size(270, 94)
        Me.grpSingleSlidingDoor.TabIndex = 69
        Me.grpSingleSlidingDoor.TabStop = False
        Me.grpSingleSlidingDoor.Text = "Shelf - Single Sliding Door"
        '
        'cboSingleSlidingDoor_OpenSide_2
        '
        Me.cboSingleSlidingDoor_OpenSide_2.DropDownHeight = 250
        Me.cboSingleSlidingDoor_OpenSide_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSingleSlidingDoor_OpenSide_2.FormattingEnabled = True
        Me.cboSingleSlidingDoor_OpenSide_2.IntegralHeight = False
        Me.cboSingleSlidingDoor_OpenSide_2.Location = New System.Drawing.Point(200, 66)
        Me.cboSingleSlidingDoor_OpenSide_2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboSingleSlidingDoor_OpenSide_2.Name = "cboSingleSlidingDoor_OpenSide_2"
        Me.cboSingleSlidingDoor_OpenSide_2.Size = New System.Drawing.Size(50, 21)
        Me.cboSingleSlidingDoor_OpenSide_2.TabIndex = 63
        Me.cboSingleSlidingDoor_OpenSide_2.Text = "1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(2, 70)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(137, 13)
        Me.Label6.TabIndex = 64
        Me.Label6.Text = "Open Side (QASD-xx-XNS):"
        '
        'cboSingleSlidingDoor_DoorSide48_72_1
        '
        Me.cboSingleSlidingDoor_DoorSide48_72_1.DropDownHeight = 250
        Me.cboSingleSlidingDoor_DoorSide48_72_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSingleSlidingDoor_DoorSide48_72_1.FormattingEnabled = True
        Me.cboSingleSlidingDoor_DoorSide48_72_1.IntegralHeight = False
        Me.cboSingleSlidingDoor_DoorSide48_72_1.Location = New System.Drawing.Point(200, 42)
        Me.cboSingleSlidingDoor_DoorSide48_72_1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboSingleSlidingDoor_DoorSide48_72_1.Name = "cboSingleSlidingDoor_DoorSide48_72_1"
        Me.cboSingleSlidingDoor_DoorSide48_72_1.Size = New System.Drawing.Size(50, 21)
        Me.cboSingleSlidingDoor_DoorSide48_72_1.TabIndex = 61
        Me.cboSingleSlidingDoor_DoorSide48_72_1.Text = "1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(2, 46)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(177, 13)
        Me.Label5.TabIndex = 62
        Me.Label5.Text = "Door Side 48'' - 72'' (QASS-xx-BNS):"
        '
        'cboSingleSlidingDoor_DoorSide24_42_1
        '
        Me.cboSingleSlidingDoor_DoorSide24_42_1.DropDownHeight = 250
        Me.cboSingleSlidingDoor_DoorSide24_42_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSingleSlidingDoor_DoorSide24_42_1.FormattingEnabled = True
        Me.cboSingleSlidingDoor_DoorSide24_42_1.IntegralHeight = False
        Me.cboSingleSlidingDoor_DoorSide24_42_1.Location = New System.Drawing.Point(200, 18)
        Me.cboSingleSlidingDoor_DoorSide24_42_1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboSingleSlidingDoor_DoorSide24_42_1.Name = "cboSingleSlidingDoor_DoorSide24_42_1"
        Me.cboSingleSlidingDoor_DoorSide24_42_1.Size = New System.Drawing.Size(50, 21)
        Me.cboSingleSlidingDoor_DoorSide24_42_1.TabIndex = 59
        Me.cboSingleSlidingDoor_DoorSide24_42_1.Text = "1"
        '
        'lblSingleSlidingDoor_DoorSide24_42
        '
        Me.lblSingleSlidingDoor_DoorSide24_42.AutoSize = True
        Me.lblSingleSlidingDoor_DoorSide24_42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSingleSlidingDoor_DoorSide24_42.Location = New System.Drawing.Point(2, 22)
        Me.lblSingleSlidingDoor_DoorSide24_42.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSingleSlidingDoor_DoorSide24_42.Name = "lblSingleSlidingDoor_DoorSide24_42"
        Me.lblSingleSlidingDoor_DoorSide24_42.Size = New System.Drawing.Size(177, 13)
        Me.lblSingleSlidingDoor_DoorSide24_42.TabIndex = 60
        Me.lblSingleSlidingDoor_DoorSide24_42.Text = "Door Side 24'' - 42'' (QASD-xx-FNS):"
        '
        'grpDouble_SlidingDoor
        '
        Me.grpDouble_SlidingDoor.Controls.Add(Me.cboDouble_SlidingDoor_InsetSide_2)
        Me.grpDouble_SlidingDoor.Controls.Add(Me.Label9)
        Me.grpDouble_SlidingDoor.Controls.Add(Me.cboDoubleSlidingDoorProundSide_1)
        Me.grpDouble_SlidingDoor.Controls.Add(Me.Label11)
        Me.grpDouble_SlidingDoor.Location = New System.Drawing.Point(0, 0)
        Me.grpDouble_SlidingDoor.Name = "grpDouble_SlidingDoor"
        Me.grpDouble_SlidingDoor.Size = New System.Drawing.Size(270, 94)
        Me.grpDouble_SlidingDoor.TabIndex = 70
        Me.grpDouble_SlidingDoor.TabStop = False
        Me.grpDouble_SlidingDoor.Text = "Shelf -  Double, Sliding Door"
        '
        'cboDouble_SlidingDoor_InsetSide_2
        '
        Me.cboDouble_SlidingDoor_InsetSide_2.DropDownHeight = 250
        Me.cboDouble_SlidingDoor_InsetSide_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDouble_SlidingDoor_InsetSide_2.FormattingEnabled = True
        Me.cboDouble_SlidingDoor_InsetSide_2.IntegralHeight = False
        Me.cboDouble_SlidingDoor_InsetSide_2.Location = New System.Drawing.Point(200, 46)
        Me.cboDouble_SlidingDoor_InsetSide_2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboDouble_SlidingDoor_InsetSide_2.Name = "cboDouble_SlidingDoor_InsetSide_2"
        Me.cboDouble_SlidingDoor_InsetSide_2.Size = New System.Drawing.Size(50, 21)
        Me.cboDouble_SlidingDoor_InsetSide_2.TabIndex = 63
        Me.cboDouble_SlidingDoor_InsetSide_2.Text = "1"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(2, 50)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(133, 13)
        Me.Label9.TabIndex = 64
        Me.Label9.Text = "Inset Side (QASR-xx-FNS):"
        '
        'cboDoubleSlidingDoorProundSide_1
        '
        Me.cboDoubleSlidingDoorProundSide_1.DropDownHeight = 250
        Me.cboDoubleSlidingDoorProundSide_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDoubleSlidingDoorProundSide_1.FormattingEnabled = True
        Me.cboDoubleSlidingDoorProundSide_1.IntegralHeight = False
        Me.cboDoubleSlidingDoorProundSide_1.Location = New System.Drawing.Point(200, 18)
        Me.cboDoubleSlidingDoorProundSide_1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboDoubleSlidingDoorProundSide_1.Name = "cboDoubleSlidingDoorProundSide_1"
        Me.cboDoubleSlidingDoorProundSide_1.Size = New System.Drawing.Size(50, 21)
        Me.cboDoubleSlidingDoorProundSide_1.TabIndex = 59
        Me.cboDoubleSlidingDoorProundSide_1.Text = "1"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(2, 22)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(137, 13)
        Me.Label11.TabIndex = 60
        Me.Label11.Text = "Proud Side (QASP-xx-FNS):"
        '
        'grpTriple_Functional_ProudCenter
        '
        Me.grpTriple_Functional_ProudCenter.Controls.Add(Me.cboTriple_OpenHindgedDoorWings_2)
        Me.grpTriple_Functional_ProudCenter.Controls.Add(Me.Label14)
        Me.grpTriple_Functional_ProudCenter.Controls.Add(Me.cboTriple_Funct_Center_1)
        Me.grpTriple_Functional_ProudCenter.Controls.Add(Me.Label15)
        Me.grpTriple_Functional_ProudCenter.Location = New System.Drawing.Point(0, 0)
        Me.grpTriple_Functional_ProudCenter.Name = "grpTriple_Functional_ProudCenter"
        Me.grpTriple_Functional_ProudCenter.Size = New System.Drawing.Size(270, 94)
        Me.grpTriple_Functional_ProudCenter.TabIndex = 71
        Me.grpTriple_Functional_ProudCenter.TabStop = False
        Me.grpTriple_Functional_ProudCenter.Text = "Shelf -  Triple, Functional/Pround Center Slider"
        '
        'cboTriple_OpenHindgedDoorWings_2
        '
        Me.cboTriple_OpenHindgedDoorWings_2.DropDownHeight = 250
        Me.cboTriple_OpenHindgedDoorWings_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTriple_OpenHindgedDoorWings_2.FormattingEnabled = True
        Me.cboTriple_OpenHindgedDoorWings_2.IntegralHeight = False
        Me.cboTriple_OpenHindgedDoorWings_2.Location = New System.Drawing.Point(200, 46)
        Me.cboTriple_OpenHindgedDoorWings_2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboTriple_OpenHindgedDoorWings_2.Name = "cboTriple_OpenHindgedDoorWings_2"
        Me.cboTriple_OpenHindgedDoorWings_2.Size = New System.Drawing.Size(50, 21)
        Me.cboTriple_OpenHindgedDoorWings_2.TabIndex = 61
        Me.cboTriple_OpenHindgedDoorWings_2.Text = "1"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(4, 50)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(180, 13)
        Me.Label14.TabIndex = 62
        Me.Label14.Text = "Open or Door Wings (QAST-xx-FFS):"
        '
        'cboTriple_Funct_Center_1
        '
        Me.cboTriple_Funct_Center_1.DropDownHeight = 250
        Me.cboTriple_Funct_Center_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTriple_Funct_Center_1.FormattingEnabled = True
        Me.cboTriple_Funct_Center_1.IntegralHeight = False
        Me.cboTriple_Funct_Center_1.Location = New System.Drawing.Point(200, 18)
        Me.cboTriple_Funct_Center_1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboTriple_Funct_Center_1.Name = "cboTriple_Funct_Center_1"
        Me.cboTriple_Funct_Center_1.Size = New System.Drawing.Size(50, 21)
        Me.cboTriple_Funct_Center_1.TabIndex = 59
        Me.cboTriple_Funct_Center_1.Text = "1"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(2, 22)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(150, 13)
        Me.Label15.TabIndex = 60
        Me.Label15.Text = "Funct. Center (QASS-xx-BNS):"
        '
        'grpTriple_OpenCenter_HingedDoor
        '
        Me.grpTriple_OpenCenter_HingedDoor.Controls.Add(Me.cboTripleHingedDoorWings)
        Me.grpTriple_OpenCenter_HingedDoor.Controls.Add(Me.cboHindgedDoorWings)
        Me.grpTriple_OpenCenter_HingedDoor.Controls.Add(Me.cboTripleOpenCenter_1)
        Me.grpTriple_OpenCenter_HingedDoor.Controls.Add(Me.Label13)
        Me.grpTriple_OpenCenter_HingedDoor.Location = New System.Drawing.Point(0, 0)
        Me.grpTriple_OpenCenter_HingedDoor.Name = "grpTriple_OpenCenter_HingedDoor"
        Me.grpTriple_OpenCenter_HingedDoor.Size = New System.Drawing.Size(270, 94)
        Me.grpTriple_OpenCenter_HingedDoor.TabIndex = 72
        Me.grpTriple_OpenCenter_HingedDoor.TabStop = False
        Me.grpTriple_OpenCenter_HingedDoor.Text = "Shelf -  Triple, Open Center,Hinged Door"
        '
        'cboTripleHingedDoorWings
        '
        Me.cboTripleHingedDoorWings.DropDownHeight = 250
        Me.cboTripleHingedDoorWings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTripleHingedDoorWings.FormattingEnabled = True
        Me.cboTripleHingedDoorWings.IntegralHeight = False
        Me.cboTripleHingedDoorWings.Location = New System.Drawing.Point(200, 46)
        Me.cboTripleHingedDoorWings.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboTripleHingedDoorWings.Name = "cboTripleHingedDoorWings"
        Me.cboTripleHingedDoorWings.Size = New System.Drawing.Size(50, 21)
        Me.cboTripleHingedDoorWings.TabIndex = 61
        Me.cboTripleHingedDoorWings.Text = "1"
        '
        'cboHindgedDoorWings
        '
        Me.cboHindgedDoorWings.AutoSize = True
        Me.cboHindgedDoorWings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHindgedDoorWings.Location = New System.Drawing.Point(2, 50)
        Me.cboHindgedDoorWings.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.cboHindgedDoorWings.Name = "cboHindgedDoorWings"
        Me.cboHindgedDoorWings.Size = New System.Drawing.Size(141, 13)
        Me.cboHindgedDoorWings.TabIndex = 62
        Me.cboHindgedDoorWings.Text = "Door Wings (QAST-xx-FOS):"
        '
        'cboTripleOpenCenter_1
        '
        Me.cboTripleOpenCenter_1.DropDownHeight = 250
        Me.cboTripleOpenCenter_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTripleOpenCenter_1.FormattingEnabled = True
        Me.cboTripleOpenCenter_1.IntegralHeight = False
        Me.cboTripleOpenCenter_1.Location = New System.Drawing.Point(200, 18)
        Me.cboTripleOpenCenter_1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboTripleOpenCenter_1.Name = "cboTripleOpenCenter_1"
        Me.cboTripleOpenCenter_1.Size = New System.Drawing.Size(50, 21)
        Me.cboTripleOpenCenter_1.TabIndex = 59
        Me.cboTripleOpenCenter_1.Text = "1"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(2, 22)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(146, 13)
        Me.Label13.TabIndex = 60
        Me.Label13.Text = "Open Center (QAST-xx-XNS):"
        '
        'pnlAccessoryShelf
        '
        Me.pnlAccessoryShelf.Controls.Add(Me.grpSingleSlidingDoor)
        Me.pnlAccessoryShelf.Controls.Add(Me.grpTriple_OpenCenter_HingedDoor)
        Me.pnlAccessoryShelf.Controls.Add(Me.grpSingleOpenAndFunctional)
        Me.pnlAccessoryShelf.Controls.Add(Me.grpDouble_SlidingDoor)
        Me.pnlAccessoryShelf.Controls.Add(Me.grpDounleOpenAndFunctional)
        Me.pnlAccessoryShelf.Controls.Add(Me.grpDoubleOpenAndOpen)
        Me.pnlAccessoryShelf.Controls.Add(Me.grpTriple_Functional_ProudCenter)
        Me.pnlAccessoryShelf.Location = New System.Drawing.Point(3, 302)
        Me.pnlAccessoryShelf.Name = "pnlAccessoryShelf"
        Me.pnlAccessoryShelf.Size = New System.Drawing.Size(275, 95)
        Me.pnlAccessoryShelf.TabIndex = 73
        '
        'grpDoorPullOptions
        '
        Me.grpDoorPullOptions.Controls.Add(Me.optTouchLatch)
        Me.grpDoorPullOptions.Controls.Add(Me.optchDrawerPull)
        Me.grpDoorPullOptions.Location = New System.Drawing.Point(3, 156)
        Me.grpDoorPullOptions.Name = "grpDoorPullOptions"
        Me.grpDoorPullOptions.Size = New System.Drawing.Size(270, 45)
        Me.grpDoorPullOptions.TabIndex = 74
        Me.grpDoorPullOptions.TabStop = False
        Me.grpDoorPullOptions.Text = "Door Option"
        '
        'optTouchLatch
        '
        Me.optTouchLatch.AutoSize = True
        Me.optTouchLatch.Location = New System.Drawing.Point(141, 18)
        Me.optTouchLatch.Name = "optTouchLatch"
        Me.optTouchLatch.Size = New System.Drawing.Size(126, 17)
        Me.optTouchLatch.TabIndex = 1
        Me.optTouchLatch.Text = "Touch Latch (no pull)"
        Me.optTouchLatch.UseVisualStyleBackColor = True
        '
        'optchDrawerPull
        '
        Me.optchDrawerPull.AutoSize = True
        Me.optchDrawerPull.Checked = True
        Me.optchDrawerPull.Location = New System.Drawing.Point(10, 18)
        Me.optchDrawerPull.Name = "optchDrawerPull"
        Me.optchDrawerPull.Size = New System.Drawing.Size(125, 17)
        Me.optchDrawerPull.TabIndex = 0
        Me.optchDrawerPull.TabStop = True
        Me.optchDrawerPull.Text = "w/Match Drawer Pull"
        Me.optchDrawerPull.UseVisualStyleBackColor = True
        '
        'chkDisplayWindow
        '
        Me.chkDisplayWindow.AutoSize = True
        Me.chkDisplayWindow.Checked = True
        Me.chkDisplayWindow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDisplayWindow.Location = New System.Drawing.Point(633, 378)
        Me.chkDisplayWindow.Name = "chkDisplayWindow"
        Me.chkDisplayWindow.Size = New System.Drawing.Size(137, 17)
        Me.chkDisplayWindow.TabIndex = 75
        Me.chkDisplayWindow.Text = "Always show this dialog"
        Me.chkDisplayWindow.UseVisualStyleBackColor = True
        Me.chkDisplayWindow.Visible = False
        '
        'flwOpt
        '
        Me.flwOpt.Controls.Add(Me.grpFrontOption)
        Me.flwOpt.Controls.Add(Me.grpLegOption)
        Me.flwOpt.Controls.Add(Me.grpLockOption)
        Me.flwOpt.Controls.Add(Me.grpDoorPullOptions)
        Me.flwOpt.Controls.Add(Me.grpPullOption)
        Me.flwOpt.Controls.Add(Me.pnlAccessoryShelf)
        Me.flwOpt.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flwOpt.Location = New System.Drawing.Point(0, 0)
        Me.flwOpt.Name = "flwOpt"
        Me.flwOpt.Size = New System.Drawing.Size(280, 400)
        Me.flwOpt.TabIndex = 76
        '
        'flwOpt2
        '
        Me.flwOpt2.Controls.Add(Me.grpStorageTopOptions)
        Me.flwOpt2.Controls.Add(Me.chkFacing)
        Me.flwOpt2.Controls.Add(Me.chkAddFinishedBack)
        Me.flwOpt2.Controls.Add(Me.grpBackOption)
        Me.flwOpt2.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flwOpt2.Location = New System.Drawing.Point(286, 0)
        Me.flwOpt2.Name = "flwOpt2"
        Me.flwOpt2.Size = New System.Drawing.Size(280, 242)
        Me.flwOpt2.TabIndex = 77
        '
        'frmBaseUnitOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(568, 398)
        Me.Controls.Add(Me.flwOpt2)
        Me.Controls.Add(Me.flwOpt)
        Me.Controls.Add(Me.chkDisplayWindow)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBaseUnitOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Lower Storage Options"
        Me.TopMost = True
        Me.grpStorageTopOptions.ResumeLayout(False)
        Me.grpStorageTopOptions.PerformLayout()
        Me.grpFrontOption.ResumeLayout(False)
        Me.grpFrontOption.PerformLayout()
        Me.grpPullOption.ResumeLayout(False)
        Me.grpPullOption.PerformLayout()
        Me.grpLegOption.ResumeLayout(False)
        Me.grpLegOption.PerformLayout()
        Me.grpLockOption.ResumeLayout(False)
        Me.grpLockOption.PerformLayout()
        Me.grpBackOption.ResumeLayout(False)
        Me.grpBackOption.PerformLayout()
        Me.grpSingleOpenAndFunctional.ResumeLayout(False)
        Me.grpSingleOpenAndFunctional.PerformLayout()
        Me.grpDoubleOpenAndOpen.ResumeLayout(False)
        Me.grpDoubleOpenAndOpen.PerformLayout()
        Me.grpDounleOpenAndFunctional.ResumeLayout(False)
        Me.grpDounleOpenAndFunctional.PerformLayout()
        Me.grpSingleSlidingDoor.ResumeLayout(False)
        Me.grpSingleSlidingDoor.PerformLayout()
        Me.grpDouble_SlidingDoor.ResumeLayout(False)
        Me.grpDouble_SlidingDoor.PerformLayout()
        Me.grpTriple_Functional_ProudCenter.ResumeLayout(False)
        Me.grpTriple_Functional_ProudCenter.PerformLayout()
        Me.grpTriple_OpenCenter_HingedDoor.ResumeLayout(False)
        Me.grpTriple_OpenCenter_HingedDoor.PerformLayout()
        Me.pnlAccessoryShelf.ResumeLayout(False)
        Me.grpDoorPullOptions.ResumeLayout(False)
        Me.grpDoorPullOptions.PerformLayout()
        Me.flwOpt.ResumeLayout(False)
        Me.flwOpt2.ResumeLayout(False)
        Me.flwOpt2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
