Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuilder))
        Me.Label99.Location = New System.Drawing.Point(80, 101)
        Me.Label99.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(56, 13)
        Me.Label99.TabIndex = 49
        Me.Label99.Text = "Proud Left"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.BackColor = System.Drawing.Color.Transparent
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(78, 5)
        Me.Label104.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(61, 13)
        Me.Label104.TabIndex = 48
        Me.Label104.Text = "Two-High"
        '
        'DoubleSlidingDoor_1H
        '
        Me.DoubleSlidingDoor_1H.Controls.Add(Me.Label107)
        Me.DoubleSlidingDoor_1H.Controls.Add(Me.Label106)
        Me.DoubleSlidingDoor_1H.Controls.Add(Me.Label103)
        Me.DoubleSlidingDoor_1H.Controls.Add(Me.DoubleSlidingDoor_1L)
        Me.DoubleSlidingDoor_1H.Controls.Add(Me.DoubleSlidingDoor_1R)
        Me.DoubleSlidingDoor_1H.Location = New System.Drawing.Point(1, 1)
        Me.DoubleSlidingDoor_1H.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleSlidingDoor_1H.Name = "DoubleSlidingDoor_1H"
        Me.DoubleSlidingDoor_1H.Size = New System.Drawing.Size(216, 354)
        Me.DoubleSlidingDoor_1H.TabIndex = 54
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(77, 216)
        Me.Label107.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(63, 13)
        Me.Label107.TabIndex = 48
        Me.Label107.Text = "Proud Right"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.BackColor = System.Drawing.Color.Transparent
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(78, 5)
        Me.Label106.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(60, 13)
        Me.Label106.TabIndex = 26
        Me.Label106.Text = "One-High"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(80, 101)
        Me.Label103.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(56, 13)
        Me.Label103.TabIndex = 36
        Me.Label103.Text = "Proud Left"
        '
        'DoubleSlidingDoor_1L
        '
        Me.DoubleSlidingDoor_1L.BackColor = System.Drawing.Color.White
        Me.DoubleSlidingDoor_1L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleSlidingDoor_1L.Image = CType(resources.GetObject("DoubleSlidingDoor_1L.Image"), System.Drawing.Image)
        Me.DoubleSlidingDoor_1L.Location = New System.Drawing.Point(63, 30)
        Me.DoubleSlidingDoor_1L.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleSlidingDoor_1L.Name = "DoubleSlidingDoor_1L"
        Me.DoubleSlidingDoor_1L.Size = New System.Drawing.Size(90, 68)
        Me.DoubleSlidingDoor_1L.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleSlidingDoor_1L.TabIndex = 37
        Me.DoubleSlidingDoor_1L.TabStop = False
        Me.DoubleSlidingDoor_1L.Tag = "1"
        '
        'DoubleSlidingDoor_1R
        '
        Me.DoubleSlidingDoor_1R.BackColor = System.Drawing.Color.White
        Me.DoubleSlidingDoor_1R.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleSlidingDoor_1R.Image = CType(resources.GetObject("DoubleSlidingDoor_1R.Image"), System.Drawing.Image)
        Me.DoubleSlidingDoor_1R.Location = New System.Drawing.Point(63, 145)
        Me.DoubleSlidingDoor_1R.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleSlidingDoor_1R.Name = "DoubleSlidingDoor_1R"
        Me.DoubleSlidingDoor_1R.Size = New System.Drawing.Size(90, 68)
        Me.DoubleSlidingDoor_1R.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleSlidingDoor_1R.TabIndex = 49
        Me.DoubleSlidingDoor_1R.TabStop = False
        Me.DoubleSlidingDoor_1R.Tag = "1"
        '
        'DoubleSlidingDoor_1and1HalfH
        '
        Me.DoubleSlidingDoor_1and1HalfH.Controls.Add(Me.Label105)
        Me.DoubleSlidingDoor_1and1HalfH.Controls.Add(Me.Label100)
        Me.DoubleSlidingDoor_1and1HalfH.Controls.Add(Me.Label101)
        Me.DoubleSlidingDoor_1and1HalfH.Controls.Add(Me.DoubleSlidingDoor_2R)
        Me.DoubleSlidingDoor_1and1HalfH.Controls.Add(Me.DoubleSlidingDoor_2L)
        Me.DoubleSlidingDoor_1and1HalfH.Location = New System.Drawing.Point(1, 1)
        Me.DoubleSlidingDoor_1and1HalfH.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleSlidingDoor_1and1HalfH.Name = "DoubleSlidingDoor_1and1HalfH"
        Me.DoubleSlidingDoor_1and1HalfH.Size = New System.Drawing.Size(216, 354)
        Me.DoubleSlidingDoor_1and1HalfH.TabIndex = 53
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.BackColor = System.Drawing.Color.Transparent
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(39, 5)
        Me.Label105.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(139, 13)
        Me.Label105.TabIndex = 52
        Me.Label105.Text = "One and One-Half High"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(77, 216)
        Me.Label100.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(63, 13)
        Me.Label100.TabIndex = 55
        Me.Label100.Text = "Proud Right"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(80, 101)
        Me.Label101.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(56, 13)
        Me.Label101.TabIndex = 53
        Me.Label101.Text = "Proud Left"
        '
        'DoubleSlidingDoor_2R
        '
        Me.DoubleSlidingDoor_2R.BackColor = System.Drawing.Color.White
        Me.DoubleSlidingDoor_2R.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleSlidingDoor_2R.Image = CType(resources.GetObject("DoubleSlidingDoor_2R.Image"), System.Drawing.Image)
        Me.DoubleSlidingDoor_2R.Location = New System.Drawing.Point(63, 145)
        Me.DoubleSlidingDoor_2R.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleSlidingDoor_2R.Name = "DoubleSlidingDoor_2R"
        Me.DoubleSlidingDoor_2R.Size = New System.Drawing.Size(90, 68)
        Me.DoubleSlidingDoor_2R.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleSlidingDoor_2R.TabIndex = 56
        Me.DoubleSlidingDoor_2R.TabStop = False
        Me.DoubleSlidingDoor_2R.Tag = "2"
        '
        'DoubleSlidingDoor_2L
        '
        Me.DoubleSlidingDoor_2L.BackColor = System.Drawing.Color.White
        Me.DoubleSlidingDoor_2L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleSlidingDoor_2L.Image = CType(resources.GetObject("DoubleSlidingDoor_2L.Image"), System.Drawing.Image)
        Me.DoubleSlidingDoor_2L.Location = New System.Drawing.Point(63, 30)
        Me.DoubleSlidingDoor_2L.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleSlidingDoor_2L.Name = "DoubleSlidingDoor_2L"
        Me.DoubleSlidingDoor_2L.Size = New System.Drawing.Size(90, 68)
        Me.DoubleSlidingDoor_2L.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleSlidingDoor_2L.TabIndex = 54
        Me.DoubleSlidingDoor_2L.TabStop = False
        Me.DoubleSlidingDoor_2L.Tag = "2"
        '
        'BaseUnitType2
        '
        Me.BaseUnitType2.Controls.Add(Me.TabPage26)
        Me.BaseUnitType2.Enabled = False
        Me.BaseUnitType2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BaseUnitType2.Location = New System.Drawing.Point(5, 44)
        Me.BaseUnitType2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BaseUnitType2.Name = "BaseUnitType2"
        Me.BaseUnitType2.Padding = New System.Drawing.Point(43, 3)
        Me.BaseUnitType2.SelectedIndex = 0
        Me.BaseUnitType2.Size = New System.Drawing.Size(231, 392)
        Me.BaseUnitType2.TabIndex = 29
        Me.BaseUnitType2.Tag = "2"
        Me.ToolTip.SetToolTip(Me.BaseUnitType2, "Drawer Combinations")
        '
        'TabPage26
        '
        Me.TabPage26.BackColor = System.Drawing.Color.White
        Me.TabPage26.Controls.Add(Me.DrawerCombinations_Sngl_1H)
        Me.TabPage26.Controls.Add(Me.DrawerCombinations_Sngl_1and1HalfH)
        Me.TabPage26.Controls.Add(Me.DrawerCombinations_Sngl_2H)
        Me.TabPage26.Location = New System.Drawing.Point(4, 22)
        Me.TabPage26.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage26.Size = New System.Drawing.Size(223, 366)
        Me.TabPage26.TabIndex = 0
        Me.TabPage26.Text = "Drawer Combinations - Single"
        Me.ToolTip.SetToolTip(Me.TabPage26, "Open Storage with a Drawer - Single")
        '
        'DrawerCombinations_Sngl_1H
        '
        Me.DrawerCombinations_Sngl_1H.BackColor = System.Drawing.Color.White
        Me.DrawerCombinations_Sngl_1H.Controls.Add(Me.Label128)
        Me.DrawerCombinations_Sngl_1H.Controls.Add(Me.Label66)
        Me.DrawerCombinations_Sngl_1H.Controls.Add(Me.Single_Lateral1)
        Me.DrawerCombinations_Sngl_1H.Location = New System.Drawing.Point(1, 1)
        Me.DrawerCombinations_Sngl_1H.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DrawerCombinations_Sngl_1H.Name = "DrawerCombinations_Sngl_1H"
        Me.DrawerCombinations_Sngl_1H.Size = New System.Drawing.Size(216, 354)
        Me.DrawerCombinations_Sngl_1H.TabIndex = 53
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.BackColor = System.Drawing.Color.Transparent
        Me.Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.Location = New System.Drawing.Point(78, 5)
        Me.Label128.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(60, 13)
        Me.Label128.TabIndex = 34
        Me.Label128.Text = "One-High"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(89, 101)
        Me.Label66.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(39, 13)
        Me.Label66.TabIndex = 20
        Me.Label66.Text = "Lateral"
        '
        'Single_Lateral1
        '
        Me.Single_Lateral1.BackColor = System.Drawing.Color.White
        Me.Single_Lateral1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Single_Lateral1.Image = CType(resources.GetObject("Single_Lateral1.Image"), System.Drawing.Image)
        Me.Single_Lateral1.Location = New System.Drawing.Point(78, 30)
        Me.Single_Lateral1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Single_Lateral1.Name = "Single_Lateral1"
        Me.Single_Lateral1.Size = New System.Drawing.Size(60, 68)
        Me.Single_Lateral1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Single_Lateral1.TabIndex = 17
        Me.Single_Lateral1.TabStop = False
        Me.Single_Lateral1.Tag = "1"
        '
        'DrawerCombinations_Sngl_1and1HalfH
        '
        Me.DrawerCombinations_Sngl_1and1HalfH.Controls.Add(Me.Label129)
        Me.DrawerCombinations_Sngl_1and1HalfH.Controls.Add(Me.Single_BoxLateral2)
        Me.DrawerCombinations_Sngl_1and1HalfH.Controls.Add(Me.Label65)
        Me.DrawerCombinations_Sngl_1and1HalfH.Location = New System.Drawing.Point(1, 1)
        Me.DrawerCombinations_Sngl_1and1HalfH.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DrawerCombinations_Sngl_1and1HalfH.Name = "DrawerCombinations_Sngl_1and1HalfH"
        Me.DrawerCombinations_Sngl_1and1HalfH.Size = New System.Drawing.Size(216, 354)
        Me.DrawerCombinations_Sngl_1and1HalfH.TabIndex = 52
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.BackColor = System.Drawing.Color.Transparent
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.Location = New System.Drawing.Point(39, 5)
        Me.Label129.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(139, 13)
        Me.Label129.TabIndex = 35
        Me.Label129.Text = "One and One-Half High"
        '
        'Single_BoxLateral2
        '
        Me.Single_BoxLateral2.BackColor = System.Drawing.Color.White
        Me.Single_BoxLateral2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Single_BoxLateral2.Image = CType(resources.GetObject("Single_BoxLateral2.Image"), System.Drawing.Image)
        Me.Single_BoxLateral2.Location = New System.Drawing.Point(78, 30)
        Me.Single_BoxLateral2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Single_BoxLateral2.Name = "Single_BoxLateral2"
        Me.Single_BoxLateral2.Size = New System.Drawing.Size(60, 68)
        Me.Single_BoxLateral2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Single_BoxLateral2.TabIndex = 22
        Me.Single_BoxLateral2.TabStop = False
        Me.Single_BoxLateral2.Tag = "2"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(77, 101)
        Me.Label65.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(62, 13)
        Me.Label65.TabIndex = 23
        Me.Label65.Text = "Box/Lateral"
        '
        'DrawerCombinations_Sngl_2H
        '
        Me.DrawerCombinations_Sngl_2H.Controls.Add(Me.Label130)
        Me.DrawerCombinations_Sngl_2H.Controls.Add(Me.Single_LateralLateral3)
        Me.DrawerCombinations_Sngl_2H.Controls.Add(Me.Label64)
        Me.DrawerCombinations_Sngl_2H.Location = New System.Drawing.Point(1, 1)
        Me.DrawerCombinations_Sngl_2H.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DrawerCombinations_Sngl_2H.Name = "DrawerCombinations_Sngl_2H"
        Me.DrawerCombinations_Sngl_2H.Size = New System.Drawing.Size(216, 354)
        Me.DrawerCombinations_Sngl_2H.TabIndex = 54
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.BackColor = System.Drawing.Color.Transparent
        Me.Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.Location = New System.Drawing.Point(78, 5)
        Me.Label130.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(61, 13)
        Me.Label130.TabIndex = 35
        Me.Label130.Text = "Two-High"
        '
        'Single_LateralLateral3
        '
        Me.Single_LateralLateral3.BackColor = System.Drawing.Color.White
        Me.Single_LateralLateral3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Single_LateralLateral3.Image = CType(resources.GetObject("Single_LateralLateral3.Image"), System.Drawing.Image)
        Me.Single_LateralLateral3.Location = New System.Drawing.Point(78, 30)
        Me.Single_LateralLateral3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Single_LateralLateral3.Name = "Single_LateralLateral3"
        Me.Single_LateralLateral3.Size = New System.Drawing.Size(60, 68)
        Me.Single_LateralLateral3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Single_LateralLateral3.TabIndex = 23
        Me.Single_LateralLateral3.TabStop = False
        Me.Single_LateralLateral3.Tag = "3"
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(86, 101)
        Me.Label64.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(44, 33)
        Me.Label64.TabIndex = 24
        Me.Label64.Text = "Lateral/Lateral"
        '
        'BaseUnitType10
        '
        Me.BaseUnitType10.Controls.Add(Me.TabPage11)
        Me.BaseUnitType10.Enabled = False
        Me.BaseUnitType10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BaseUnitType10.Location = New System.Drawing.Point(5, 44)
        Me.BaseUnitType10.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BaseUnitType10.Name = "BaseUnitType10"
        Me.BaseUnitType10.Padding = New System.Drawing.Point(15, 3)
        Me.BaseUnitType10.SelectedIndex = 0
        Me.BaseUnitType10.Size = New System.Drawing.Size(231, 392)
        Me.BaseUnitType10.TabIndex = 16
        Me.BaseUnitType10.Tag = "10"
        '
        'TabPage11
        '
        Me.TabPage11.BackColor = System.Drawing.Color.White
        Me.TabPage11.Controls.Add(Me.HingedDoor_OpenStorageUnit_Sngl_1and1HalfH)
        Me.TabPage11.Controls.Add(Me.HingedDoor_OpenStorageUnit_Sngl_2H)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(223, 366)
        Me.TabPage11.TabIndex = 1
        Me.TabPage11.Text = "Hinged Door - Open Storage Unit - Single"
        '
        'HingedDoor_OpenStorageUnit_Sngl_1and1HalfH
        '
        Me.HingedDoor_OpenStorageUnit_Sngl_1and1HalfH.Controls.Add(Me.SingleHingedDoor_OpenHingedDoor2_12)
        Me.HingedDoor_OpenStorageUnit_Sngl_1and1HalfH.Controls.Add(Me.Label30)
        Me.HingedDoor_OpenStorageUnit_Sngl_1and1HalfH.Controls.Add(Me.Label39)
        Me.HingedDoor_OpenStorageUnit_Sngl_1and1HalfH.Location = New System.Drawing.Point(1, 1)
        Me.HingedDoor_OpenStorageUnit_Sngl_1and1HalfH.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.HingedDoor_OpenStorageUnit_Sngl_1and1HalfH.Name = "HingedDoor_OpenStorageUnit_Sngl_1and1HalfH"
        Me.HingedDoor_OpenStorageUnit_Sngl_1and1HalfH.Size = New System.Drawing.Size(216, 354)
        Me.HingedDoor_OpenStorageUnit_Sngl_1and1HalfH.TabIndex = 47
        '
        'SingleHingedDoor_OpenHingedDoor2_12
        '
        Me.SingleHingedDoor_OpenHingedDoor2_12.BackColor = System.Drawing.Color.White
        Me.SingleHingedDoor_OpenHingedDoor2_12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SingleHingedDoor_OpenHingedDoor2_12.Image = CType(resources.GetObject("SingleHingedDoor_OpenHingedDoor2_12.Image"), System.Drawing.Image)
        Me.SingleHingedDoor_OpenHingedDoor2_12.Location = New System.Drawing.Point(78, 30)
        Me.SingleHingedDoor_OpenHingedDoor2_12.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SingleHingedDoor_OpenHingedDoor2_12.Name = "SingleHingedDoor_OpenHingedDoor2_12"
        Me.SingleHingedDoor_OpenHingedDoor2_12.Size = New System.Drawing.Size(60, 68)
        Me.SingleHingedDoor_OpenHingedDoor2_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SingleHingedDoor_OpenHingedDoor2_12.TabIndex = 27
        Me.SingleHingedDoor_OpenHingedDoor2_12.TabStop = False
        Me.SingleHingedDoor_OpenHingedDoor2_12.Tag = "2"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(58, 101)
        Me.Label30.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(118, 13)
        Me.Label30.TabIndex = 24
        Me.Label30.Text = "Open/12"" Hinged Door"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(39, 5)
        Me.Label39.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(139, 13)
        Me.Label39.TabIndex = 22
        Me.Label39.Text = "One and One-Half High"
        '
        'HingedDoor_OpenStorageUnit_Sngl_2H
        '
        Me.HingedDoor_OpenStorageUnit_Sngl_2H.Controls.Add(Me.SingleHingedDoor_OpenHingedDoor3_12)
        Me.HingedDoor_OpenStorageUnit_Sngl_2H.Controls.Add(Me.SingleHingedDoor_OpenHingedDoor3_18)
        Me.HingedDoor_OpenStorageUnit_Sngl_2H.Controls.Add(Me.Label29)
        Me.HingedDoor_OpenStorageUnit_Sngl_2H.Controls.Add(Me.Label32)
        Me.HingedDoor_OpenStorageUnit_Sngl_2H.Controls.Add(Me.Label31)
        Me.HingedDoor_OpenStorageUnit_Sngl_2H.Location = New System.Drawing.Point(1, 1)
        Me.HingedDoor_OpenStorageUnit_Sngl_2H.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.HingedDoor_OpenStorageUnit_Sngl_2H.Name = "HingedDoor_OpenStorageUnit_Sngl_2H"
        Me.HingedDoor_OpenStorageUnit_Sngl_2H.Size = New System.Drawing.Size(216, 354)
        Me.HingedDoor_OpenStorageUnit_Sngl_2H.TabIndex = 55
        '
        'SingleHingedDoor_OpenHingedDoor3_12
        '
        Me.SingleHingedDoor_OpenHingedDoor3_12.BackColor = System.Drawing.Color.White
        Me.SingleHingedDoor_OpenHingedDoor3_12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SingleHingedDoor_OpenHingedDoor3_12.Image = CType(resources.GetObject("SingleHingedDoor_OpenHingedDoor3_12.Image"), System.Drawing.Image)
        Me.SingleHingedDoor_OpenHingedDoor3_12.Location = New System.Drawing.Point(78, 145)
        Me.SingleHingedDoor_OpenHingedDoor3_12.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SingleHingedDoor_OpenHingedDoor3_12.Name = "SingleHingedDoor_OpenHingedDoor3_12"
        Me.SingleHingedDoor_OpenHingedDoor3_12.Size = New System.Drawing.Size(60, 68)
        Me.SingleHingedDoor_OpenHingedDoor3_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SingleHingedDoor_OpenHingedDoor3_12.TabIndex = 34
        Me.SingleHingedDoor_OpenHingedDoor3_12.TabStop = False
        Me.SingleHingedDoor_OpenHingedDoor3_12.Tag = "3"
        '
        'SingleHingedDoor_OpenHingedDoor3_18
        '
        Me.SingleHingedDoor_OpenHingedDoor3_18.BackColor = System.Drawing.Color.White
        Me.SingleHingedDoor_OpenHingedDoor3_18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SingleHingedDoor_OpenHingedDoor3_18.Image = CType(resources.GetObject("SingleHingedDoor_OpenHingedDoor3_18.Image"), System.Drawing.Image)
        Me.SingleHingedDoor_OpenHingedDoor3_18.Location = New System.Drawing.Point(78, 30)
        Me.SingleHingedDoor_OpenHingedDoor3_18.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SingleHingedDoor_OpenHingedDoor3_18.Name = "SingleHingedDoor_OpenHingedDoor3_18"
        Me.SingleHingedDoor_OpenHingedDoor3_18.Size = New System.Drawing.Size(60, 68)
        Me.SingleHingedDoor_OpenHingedDoor3_18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SingleHingedDoor_OpenHingedDoor3_18.TabIndex = 33
        Me.SingleHingedDoor_OpenHingedDoor3_18.TabStop = False
        Me.SingleHingedDoor_OpenHingedDoor3_18.Tag = "3"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(73, 5)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(61, 13)
        Me.Label29.TabIndex = 30
        Me.Label29.Text = "Two-High"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(49, 216)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(118, 13)
        Me.Label32.TabIndex = 32
        Me.Label32.Text = "Open/12"" Hinged Door"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(49, 101)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(118, 13)
        Me.Label31.TabIndex = 31
        Me.Label31.Text = "Open/18"" Hinged Door"
        '
        'BaseUnitType5
        '
        Me.BaseUnitType5.Controls.Add(Me.TabPage3)
        Me.BaseUnitType5.Enabled = False
        Me.BaseUnitType5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BaseUnitType5.Location = New System.Drawing.Point(5, 44)
        Me.BaseUnitType5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BaseUnitType5.Name = "BaseUnitType5"
        Me.BaseUnitType5.Padding = New System.Drawing.Point(63, 3)
        Me.BaseUnitType5.SelectedIndex = 0
        Me.BaseUnitType5.Size = New System.Drawing.Size(231, 392)
        Me.BaseUnitType5.TabIndex = 30
        Me.BaseUnitType5.Tag = "5"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.Hinged_Door_Sngl_1and1HalfH)
        Me.TabPage3.Controls.Add(Me.Hinged_Door_Sngl_1H)
        Me.TabPage3.Controls.Add(Me.Hinged_Door_Sngl_2H)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage3.Size = New System.Drawing.Size(223, 366)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Hinged Door - Single"
        '
        'Hinged_Door_Sngl_1and1HalfH
        '
        Me.Hinged_Door_Sngl_1and1HalfH.Controls.Add(Me.Label19)
        Me.Hinged_Door_Sngl_1and1HalfH.Controls.Add(Me.SingleHingedDoor_2)
        Me.Hinged_Door_Sngl_1and1HalfH.Controls.Add(Me.Label16)
        Me.Hinged_Door_Sngl_1and1HalfH.Location = New System.Drawing.Point(1, 1)
        Me.Hinged_Door_Sngl_1and1HalfH.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Hinged_Door_Sngl_1and1HalfH.Name = "Hinged_Door_Sngl_1and1HalfH"
        Me.Hinged_Door_Sngl_1and1HalfH.Size = New System.Drawing.Size(216, 354)
        Me.Hinged_Door_Sngl_1and1HalfH.TabIndex = 53
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(39, 5)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(139, 13)
        Me.Label19.TabIndex = 32
        Me.Label19.Text = "One and One-Half High"
        '
        'SingleHingedDoor_2
        '
        Me.SingleHingedDoor_2.BackColor = System.Drawing.Color.White
        Me.SingleHingedDoor_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SingleHingedDoor_2.Image = CType(resources.GetObject("SingleHingedDoor_2.Image"), System.Drawing.Image)
        Me.SingleHingedDoor_2.Location = New System.Drawing.Point(78, 30)
        Me.SingleHingedDoor_2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SingleHingedDoor_2.Name = "SingleHingedDoor_2"
        Me.SingleHingedDoor_2.Size = New System.Drawing.Size(60, 68)
        Me.SingleHingedDoor_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SingleHingedDoor_2.TabIndex = 30
        Me.SingleHingedDoor_2.TabStop = False
        Me.SingleHingedDoor_2.Tag = "2"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(65, 101)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(87, 13)
        Me.Label16.TabIndex = 31
        Me.Label16.Text = "18"" Hinged Door"
        '
        'Hinged_Door_Sngl_1H
        '
        Me.Hinged_Door_Sngl_1H.Controls.Add(Me.Label18)
        Me.Hinged_Door_Sngl_1H.Controls.Add(Me.Label17)
        Me.Hinged_Door_Sngl_1H.Controls.Add(Me.SingleHingedDoor_1_D12)
        Me.Hinged_Door_Sngl_1H.Location = New System.Drawing.Point(1, 1)
        Me.Hinged_Door_Sngl_1H.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Hinged_Door_Sngl_1H.Name = "Hinged_Door_Sngl_1H"
        Me.Hinged_Door_Sngl_1H.Size = New System.Drawing.Size(216, 354)
        Me.Hinged_Door_Sngl_1H.TabIndex = 52
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(78, 5)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(60, 13)
        Me.Label18.TabIndex = 28
        Me.Label18.Text = "One-High"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(65, 101)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(87, 13)
        Me.Label17.TabIndex = 23
        Me.Label17.Text = "12"" Hinged Door"
        '
        'SingleHingedDoor_1_D12
        '
        Me.SingleHingedDoor_1_D12.BackColor = System.Drawing.Color.White
        Me.SingleHingedDoor_1_D12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SingleHingedDoor_1_D12.Image = CType(resources.GetObject("SingleHingedDoor_1_D12.Image"), System.Drawing.Image)
        Me.SingleHingedDoor_1_D12.Location = New System.Drawing.Point(78, 30)
        Me.SingleHingedDoor_1_D12.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SingleHingedDoor_1_D12.Name = "SingleHingedDoor_1_D12"
        Me.SingleHingedDoor_1_D12.Size = New System.Drawing.Size(60, 68)
        Me.SingleHingedDoor_1_D12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SingleHingedDoor_1_D12.TabIndex = 22
        Me.SingleHingedDoor_1_D12.TabStop = False
        Me.SingleHingedDoor_1_D12.Tag = "1"
        '
        'Hinged_Door_Sngl_2H
        '
        Me.Hinged_Door_Sngl_2H.Controls.Add(Me.Label20)
        Me.Hinged_Door_Sngl_2H.Controls.Add(Me.SingleHingedDoor_3__D18)
        Me.Hinged_Door_Sngl_2H.Controls.Add(Me.Label15)
        Me.Hinged_Door_Sngl_2H.Location = New System.Drawing.Point(1, 1)
        Me.Hinged_Door_Sngl_2H.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Hinged_Door_Sngl_2H.Name = "Hinged_Door_Sngl_2H"
        Me.Hinged_Door_Sngl_2H.Size = New System.Drawing.Size(216, 354)
        Me.Hinged_Door_Sngl_2H.TabIndex = 54
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(78, 5)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(61, 13)
        Me.Label20.TabIndex = 33
        Me.Label20.Text = "Two-High"
        '
        'SingleHingedDoor_3__D18
        '
        Me.SingleHingedDoor_3__D18.BackColor = System.Drawing.Color.White
        Me.SingleHingedDoor_3__D18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SingleHingedDoor_3__D18.Image = CType(resources.GetObject("SingleHingedDoor_3__D18.Image"), System.Drawing.Image)
        Me.SingleHingedDoor_3__D18.Location = New System.Drawing.Point(78, 30)
        Me.SingleHingedDoor_3__D18.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SingleHingedDoor_3__D18.Name = "SingleHingedDoor_3__D18"
        Me.SingleHingedDoor_3__D18.Size = New System.Drawing.Size(60, 68)
        Me.SingleHingedDoor_3__D18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SingleHingedDoor_3__D18.TabIndex = 31
        Me.SingleHingedDoor_3__D18.TabStop = False
        Me.SingleHingedDoor_3__D18.Tag = "3"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(65, 101)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(87, 13)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "24"" Hinged Door"
        '
        'BaseUnitType4
        '
        Me.BaseUnitType4.Controls.Add(Me.TabPage27)
        Me.BaseUnitType4.Enabled = False
        Me.BaseUnitType4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BaseUnitType4.Location = New System.Drawing.Point(5, 44)
        Me.BaseUnitType4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BaseUnitType4.Name = "BaseUnitType4"
        Me.BaseUnitType4.Padding = New System.Drawing.Point(61, 3)
        Me.BaseUnitType4.SelectedIndex = 0
        Me.BaseUnitType4.Size = New System.Drawing.Size(231, 392)
        Me.BaseUnitType4.TabIndex = 31
        Me.BaseUnitType4.Tag = "4"
        '
        'TabPage27
        '
        Me.TabPage27.BackColor = System.Drawing.Color.White
        Me.TabPage27.Controls.Add(Me.HingedDoor_Dbl_1H)
        Me.TabPage27.Controls.Add(Me.HingedDoor_Dbl_1and1HalfH)
        Me.TabPage27.Controls.Add(Me.HingedDoor_Dbl_2H)
        Me.TabPage27.Location = New System.Drawing.Point(4, 22)
        Me.TabPage27.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.Size = New System.Drawing.Size(223, 366)
        Me.TabPage27.TabIndex = 1
        Me.TabPage27.Text = "Hinged Door - Double"
        '
        'HingedDoor_Dbl_1H
        '
        Me.HingedDoor_Dbl_1H.Controls.Add(Me.Label75)
        Me.HingedDoor_Dbl_1H.Controls.Add(Me.DoubleHingedDoor_1L12)
        Me.HingedDoor_Dbl_1H.Controls.Add(Me.Label77)
        Me.HingedDoor_Dbl_1H.Controls.Add(Me.Label76)
        Me.HingedDoor_Dbl_1H.Controls.Add(Me.DoubleHingedDoor_1R12)
        Me.HingedDoor_Dbl_1H.Location = New System.Drawing.Point(1, 1)
        Me.HingedDoor_Dbl_1H.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.HingedDoor_Dbl_1H.Name = "HingedDoor_Dbl_1H"
        Me.HingedDoor_Dbl_1H.Size = New System.Drawing.Size(216, 354)
        Me.HingedDoor_Dbl_1H.TabIndex = 53
        '
        'Label75
        '
        Me.Label75.Location = New System.Drawing.Point(62, 314)
        Me.Label75.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(92, 31)
        Me.Label75.TabIndex = 32
        Me.Label75.Text = "12"" Hinged Door Open-Left"
        '
        'DoubleHingedDoor_1L12
        '
        Me.DoubleHingedDoor_1L12.BackColor = System.Drawing.Color.White
        Me.DoubleHingedDoor_1L12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleHingedDoor_1L12.Image = CType(resources.GetObject("DoubleHingedDoor_1L12.Image"), System.Drawing.Image)
        Me.DoubleHingedDoor_1L12.Location = New System.Drawing.Point(63, 245)
        Me.DoubleHingedDoor_1L12.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleHingedDoor_1L12.Name = "DoubleHingedDoor_1L12"
        Me.DoubleHingedDoor_1L12.Size = New System.Drawing.Size(90, 68)
        Me.DoubleHingedDoor_1L12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleHingedDoor_1L12.TabIndex = 31
        Me.DoubleHingedDoor_1L12.TabStop = False
        Me.DoubleHingedDoor_1L12.Tag = "1"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(78, 5)
        Me.Label77.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(60, 13)
        Me.Label77.TabIndex = 28
        Me.Label77.Text = "One-High"
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(62, 101)
        Me.Label76.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(92, 31)
        Me.Label76.TabIndex = 30
        Me.Label76.Text = "12"" Hinged Door Open-Right"
        '
        'DoubleHingedDoor_1R12
        '
        Me.DoubleHingedDoor_1R12.BackColor = System.Drawing.Color.White
        Me.DoubleHingedDoor_1R12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleHingedDoor_1R12.Image = CType(resources.GetObject("DoubleHingedDoor_1R12.Image"), System.Drawing.Image)
        Me.DoubleHingedDoor_1R12.Location = New System.Drawing.Point(63, 30)
        Me.DoubleHingedDoor_1R12.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleHingedDoor_1R12.Name = "DoubleHingedDoor_1R12"
        Me.DoubleHingedDoor_1R12.Size = New System.Drawing.Size(90, 68)
        Me.DoubleHingedDoor_1R12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleHingedDoor_1R12.TabIndex = 29
        Me.DoubleHingedDoor_1R12.TabStop = False
        Me.DoubleHingedDoor_1R12.Tag = "1"
        '
        'HingedDoor_Dbl_1and1HalfH
        '
        Me.HingedDoor_Dbl_1and1HalfH.Controls.Add(Me.Label21)
        Me.HingedDoor_Dbl_1and1HalfH.Controls.Add(Me.Label73)
        Me.HingedDoor_Dbl_1and1HalfH.Controls.Add(Me.DoubleHingedDoor_2R18)
        Me.HingedDoor_Dbl_1and1HalfH.Controls.Add(Me.Label74)
        Me.HingedDoor_Dbl_1and1HalfH.Controls.Add(Me.DoubleHingedDoor_2L18)
        Me.HingedDoor_Dbl_1and1HalfH.Location = New System.Drawing.Point(1, 1)
        Me.HingedDoor_Dbl_1and1HalfH.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.HingedDoor_Dbl_1and1HalfH.Name = "HingedDoor_Dbl_1and1HalfH"
        Me.HingedDoor_Dbl_1and1HalfH.Size = New System.Drawing.Size(216, 354)
        Me.HingedDoor_Dbl_1and1HalfH.TabIndex = 52
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(39, 5)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(139, 13)
        Me.Label21.TabIndex = 46
        Me.Label21.Text = "One and One-Half High"
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(63, 314)
        Me.Label73.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(92, 31)
        Me.Label73.TabIndex = 45
        Me.Label73.Text = "18"" Hinged Door Open-Left"
        '
        'DoubleHingedDoor_2R18
        '
        Me.DoubleHingedDoor_2R18.BackColor = System.Drawing.Color.White
        Me.DoubleHingedDoor_2R18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleHingedDoor_2R18.Image = CType(resources.GetObject("DoubleHingedDoor_2R18.Image"), System.Drawing.Image)
        Me.DoubleHingedDoor_2R18.Location = New System.Drawing.Point(63, 30)
        Me.DoubleHingedDoor_2R18.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleHingedDoor_2R18.Name = "DoubleHingedDoor_2R18"
        Me.DoubleHingedDoor_2R18.Size = New System.Drawing.Size(90, 68)
        Me.DoubleHingedDoor_2R18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleHingedDoor_2R18.TabIndex = 42
        Me.DoubleHingedDoor_2R18.TabStop = False
        Me.DoubleHingedDoor_2R18.Tag = "2"
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(63, 101)
        Me.Label74.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(92, 31)
        Me.Label74.TabIndex = 43
        Me.Label74.Text = "18"" Hinged Door Open-Right"
        '
        'DoubleHingedDoor_2L18
        '
        Me.DoubleHingedDoor_2L18.BackColor = System.Drawing.Color.White
        Me.DoubleHingedDoor_2L18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleHingedDoor_2L18.Image = CType(resources.GetObject("DoubleHingedDoor_2L18.Image"), System.Drawing.Image)
        Me.DoubleHingedDoor_2L18.Location = New System.Drawing.Point(63, 245)
        Me.DoubleHingedDoor_2L18.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleHingedDoor_2L18.Name = "DoubleHingedDoor_2L18"
        Me.DoubleHingedDoor_2L18.Size = New System.Drawing.Size(90, 68)
        Me.DoubleHingedDoor_2L18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleHingedDoor_2L18.TabIndex = 44
        Me.DoubleHingedDoor_2L18.TabStop = False
        Me.DoubleHingedDoor_2L18.Tag = "2"
        '
        'HingedDoor_Dbl_2H
        '
        Me.HingedDoor_Dbl_2H.Controls.Add(Me.Label22)
        Me.HingedDoor_Dbl_2H.Controls.Add(Me.Label71)
        Me.HingedDoor_Dbl_2H.Controls.Add(Me.DoubleHingedDoor_3R24)
        Me.HingedDoor_Dbl_2H.Controls.Add(Me.Label72)
        Me.HingedDoor_Dbl_2H.Controls.Add(Me.DoubleHingedDoor_3L24)
        Me.HingedDoor_Dbl_2H.Location = New System.Drawing.Point(1, 1)
        Me.HingedDoor_Dbl_2H.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.HingedDoor_Dbl_2H.Name = "HingedDoor_Dbl_2H"
        Me.HingedDoor_Dbl_2H.Size = New System.Drawing.Size(216, 354)
        Me.HingedDoor_Dbl_2H.TabIndex = 52
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(78, 5)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(61, 13)
        Me.Label22.TabIndex = 47
        Me.Label22.Text = "Two-High"
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(63, 314)
        Me.Label71.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(92, 31)
        Me.Label71.TabIndex = 46
        Me.Label71.Text = "24"" Hinged Door Open-Left"
        '
        'DoubleHingedDoor_3R24
        '
        Me.DoubleHingedDoor_3R24.BackColor = System.Drawing.Color.White
        Me.DoubleHingedDoor_3R24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleHingedDoor_3R24.Image = CType(resources.GetObject("DoubleHingedDoor_3R24.Image"), System.Drawing.Image)
        Me.DoubleHingedDoor_3R24.Location = New System.Drawing.Point(63, 30)
        Me.DoubleHingedDoor_3R24.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleHingedDoor_3R24.Name = "DoubleHingedDoor_3R24"
        Me.DoubleHingedDoor_3R24.Size = New System.Drawing.Size(90, 68)
        Me.DoubleHingedDoor_3R24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleHingedDoor_3R24.TabIndex = 43
        Me.DoubleHingedDoor_3R24.TabStop = False
        Me.DoubleHingedDoor_3R24.Tag = "3"
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(63, 101)
        Me.Label72.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(92, 31)
        Me.Label72.TabIndex = 44
        Me.Label72.Text = "24"" Hinged Door Open-Right"
        '
        'DoubleHingedDoor_3L24
        '
        Me.DoubleHingedDoor_3L24.BackColor = System.Drawing.Color.White
        Me.DoubleHingedDoor_3L24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleHingedDoor_3L24.Image = CType(resources.GetObject("DoubleHingedDoor_3L24.Image"), System.Drawing.Image)
        Me.DoubleHingedDoor_3L24.Location = New System.Drawing.Point(63, 245)
    End Sub

End Class
