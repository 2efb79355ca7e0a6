Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuilder))
        '
        'DoubleHingedDoor_3L24
        '
        Me.DoubleHingedDoor_3L24.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleHingedDoor_3L24.Name = "DoubleHingedDoor_3L24"
        Me.DoubleHingedDoor_3L24.Size = New System.Drawing.Size(90, 68)
        Me.DoubleHingedDoor_3L24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleHingedDoor_3L24.TabIndex = 45
        Me.DoubleHingedDoor_3L24.TabStop = False
        Me.DoubleHingedDoor_3L24.Tag = "3"
        '
        'BaseUnitType1
        '
        Me.BaseUnitType1.Controls.Add(Me.TabPage19)
        Me.BaseUnitType1.Enabled = False
        Me.BaseUnitType1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BaseUnitType1.Location = New System.Drawing.Point(5, 44)
        Me.BaseUnitType1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BaseUnitType1.Name = "BaseUnitType1"
        Me.BaseUnitType1.Padding = New System.Drawing.Point(40, 3)
        Me.BaseUnitType1.SelectedIndex = 0
        Me.BaseUnitType1.Size = New System.Drawing.Size(231, 392)
        Me.BaseUnitType1.TabIndex = 28
        Me.BaseUnitType1.Tag = "1"
        Me.ToolTip.SetToolTip(Me.BaseUnitType1, "Drawer Combinations")
        '
        'TabPage19
        '
        Me.TabPage19.BackColor = System.Drawing.Color.White
        Me.TabPage19.Controls.Add(Me.DrawerCombinations_dbl_1and1HalfH)
        Me.TabPage19.Controls.Add(Me.DrawerCombinations_dbl_1H)
        Me.TabPage19.Controls.Add(Me.DrawerCombinations_dbl_2H)
        Me.TabPage19.Location = New System.Drawing.Point(4, 22)
        Me.TabPage19.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.Size = New System.Drawing.Size(223, 366)
        Me.TabPage19.TabIndex = 1
        Me.TabPage19.Text = "Drawer Combinations - Double"
        '
        'DrawerCombinations_dbl_1and1HalfH
        '
        Me.DrawerCombinations_dbl_1and1HalfH.Controls.Add(Me.DoubleDrawerCombination_BLO_2R)
        Me.DrawerCombinations_dbl_1and1HalfH.Controls.Add(Me.DoubleDrawerCombination_BLO_2L)
        Me.DrawerCombinations_dbl_1and1HalfH.Controls.Add(Me.Label6)
        Me.DrawerCombinations_dbl_1and1HalfH.Controls.Add(Me.Label12)
        Me.DrawerCombinations_dbl_1and1HalfH.Controls.Add(Me.Label13)
        Me.DrawerCombinations_dbl_1and1HalfH.Location = New System.Drawing.Point(1, 1)
        Me.DrawerCombinations_dbl_1and1HalfH.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DrawerCombinations_dbl_1and1HalfH.Name = "DrawerCombinations_dbl_1and1HalfH"
        Me.DrawerCombinations_dbl_1and1HalfH.Size = New System.Drawing.Size(216, 354)
        Me.DrawerCombinations_dbl_1and1HalfH.TabIndex = 53
        '
        'DoubleDrawerCombination_BLO_2R
        '
        Me.DoubleDrawerCombination_BLO_2R.BackColor = System.Drawing.Color.White
        Me.DoubleDrawerCombination_BLO_2R.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleDrawerCombination_BLO_2R.Image = CType(resources.GetObject("DoubleDrawerCombination_BLO_2R.Image"), System.Drawing.Image)
        Me.DoubleDrawerCombination_BLO_2R.Location = New System.Drawing.Point(63, 245)
        Me.DoubleDrawerCombination_BLO_2R.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleDrawerCombination_BLO_2R.Name = "DoubleDrawerCombination_BLO_2R"
        Me.DoubleDrawerCombination_BLO_2R.Size = New System.Drawing.Size(90, 68)
        Me.DoubleDrawerCombination_BLO_2R.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleDrawerCombination_BLO_2R.TabIndex = 27
        Me.DoubleDrawerCombination_BLO_2R.TabStop = False
        Me.DoubleDrawerCombination_BLO_2R.Tag = "2"
        Me.ToolTip.SetToolTip(Me.DoubleDrawerCombination_BLO_2R, "Open Storage with a Drawer — Double. Open/Lateral, Open - Right")
        '
        'DoubleDrawerCombination_BLO_2L
        '
        Me.DoubleDrawerCombination_BLO_2L.BackColor = System.Drawing.Color.White
        Me.DoubleDrawerCombination_BLO_2L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleDrawerCombination_BLO_2L.Image = CType(resources.GetObject("DoubleDrawerCombination_BLO_2L.Image"), System.Drawing.Image)
        Me.DoubleDrawerCombination_BLO_2L.Location = New System.Drawing.Point(63, 30)
        Me.DoubleDrawerCombination_BLO_2L.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleDrawerCombination_BLO_2L.Name = "DoubleDrawerCombination_BLO_2L"
        Me.DoubleDrawerCombination_BLO_2L.Size = New System.Drawing.Size(90, 68)
        Me.DoubleDrawerCombination_BLO_2L.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleDrawerCombination_BLO_2L.TabIndex = 23
        Me.DoubleDrawerCombination_BLO_2L.TabStop = False
        Me.DoubleDrawerCombination_BLO_2L.Tag = "2"
        Me.ToolTip.SetToolTip(Me.DoubleDrawerCombination_BLO_2L, "Open Storage with a Drawer — Double. Open/Lateral, Open - Left")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(39, 5)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(139, 13)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "One and One-Half High"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(63, 316)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(84, 29)
        Me.Label12.TabIndex = 28
        Me.Label12.Text = "Box/Lateral Open-Right"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(63, 101)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(84, 29)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Box/Lateral Open-Left"
        '
        'DrawerCombinations_dbl_1H
        '
        Me.DrawerCombinations_dbl_1H.Controls.Add(Me.Label3)
        Me.DrawerCombinations_dbl_1H.Controls.Add(Me.DoubleDrawerCombination_OLO_1R)
        Me.DrawerCombinations_dbl_1H.Controls.Add(Me.Label52)
        Me.DrawerCombinations_dbl_1H.Controls.Add(Me.DoubleDrawerCombination_OLO_1L)
        Me.DrawerCombinations_dbl_1H.Controls.Add(Me.Label53)
        Me.DrawerCombinations_dbl_1H.Location = New System.Drawing.Point(1, 1)
        Me.DrawerCombinations_dbl_1H.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DrawerCombinations_dbl_1H.Name = "DrawerCombinations_dbl_1H"
        Me.DrawerCombinations_dbl_1H.Size = New System.Drawing.Size(216, 354)
        Me.DrawerCombinations_dbl_1H.TabIndex = 54
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(73, 5)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 13)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "One-Height"
        '
        'DoubleDrawerCombination_OLO_1R
        '
        Me.DoubleDrawerCombination_OLO_1R.BackColor = System.Drawing.Color.White
        Me.DoubleDrawerCombination_OLO_1R.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleDrawerCombination_OLO_1R.Image = CType(resources.GetObject("DoubleDrawerCombination_OLO_1R.Image"), System.Drawing.Image)
        Me.DoubleDrawerCombination_OLO_1R.Location = New System.Drawing.Point(63, 245)
        Me.DoubleDrawerCombination_OLO_1R.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleDrawerCombination_OLO_1R.Name = "DoubleDrawerCombination_OLO_1R"
        Me.DoubleDrawerCombination_OLO_1R.Size = New System.Drawing.Size(90, 68)
        Me.DoubleDrawerCombination_OLO_1R.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleDrawerCombination_OLO_1R.TabIndex = 22
        Me.DoubleDrawerCombination_OLO_1R.TabStop = False
        Me.DoubleDrawerCombination_OLO_1R.Tag = "1"
        Me.ToolTip.SetToolTip(Me.DoubleDrawerCombination_OLO_1R, "Open Storage with a Drawer — Double. Box/Open, Open - Right")
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(63, 316)
        Me.Label52.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(84, 29)
        Me.Label52.TabIndex = 25
        Me.Label52.Text = "Open/Lateral Open - Right"
        '
        'DoubleDrawerCombination_OLO_1L
        '
        Me.DoubleDrawerCombination_OLO_1L.BackColor = System.Drawing.Color.White
        Me.DoubleDrawerCombination_OLO_1L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleDrawerCombination_OLO_1L.Image = CType(resources.GetObject("DoubleDrawerCombination_OLO_1L.Image"), System.Drawing.Image)
        Me.DoubleDrawerCombination_OLO_1L.Location = New System.Drawing.Point(63, 30)
        Me.DoubleDrawerCombination_OLO_1L.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleDrawerCombination_OLO_1L.Name = "DoubleDrawerCombination_OLO_1L"
        Me.DoubleDrawerCombination_OLO_1L.Size = New System.Drawing.Size(90, 68)
        Me.DoubleDrawerCombination_OLO_1L.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleDrawerCombination_OLO_1L.TabIndex = 21
        Me.DoubleDrawerCombination_OLO_1L.TabStop = False
        Me.DoubleDrawerCombination_OLO_1L.Tag = "1"
        Me.ToolTip.SetToolTip(Me.DoubleDrawerCombination_OLO_1L, "Open Storage with a Drawer — Double. Box/Open, Open - Left")
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(63, 101)
        Me.Label53.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(84, 29)
        Me.Label53.TabIndex = 24
        Me.Label53.Text = "Open/Lateral Open - Left"
        '
        'DrawerCombinations_dbl_2H
        '
        Me.DrawerCombinations_dbl_2H.Controls.Add(Me.Label8)
        Me.DrawerCombinations_dbl_2H.Controls.Add(Me.DoubleDrawerCombination_LLO_3R)
        Me.DrawerCombinations_dbl_2H.Controls.Add(Me.DoubleDrawerCombination_LLO_3L)
        Me.DrawerCombinations_dbl_2H.Controls.Add(Me.Label10)
        Me.DrawerCombinations_dbl_2H.Controls.Add(Me.Label11)
        Me.DrawerCombinations_dbl_2H.Location = New System.Drawing.Point(1, 1)
        Me.DrawerCombinations_dbl_2H.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DrawerCombinations_dbl_2H.Name = "DrawerCombinations_dbl_2H"
        Me.DrawerCombinations_dbl_2H.Size = New System.Drawing.Size(216, 354)
        Me.DrawerCombinations_dbl_2H.TabIndex = 52
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(78, 5)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(61, 13)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "Two-High"
        '
        'DoubleDrawerCombination_LLO_3R
        '
        Me.DoubleDrawerCombination_LLO_3R.BackColor = System.Drawing.Color.White
        Me.DoubleDrawerCombination_LLO_3R.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleDrawerCombination_LLO_3R.Image = CType(resources.GetObject("DoubleDrawerCombination_LLO_3R.Image"), System.Drawing.Image)
        Me.DoubleDrawerCombination_LLO_3R.Location = New System.Drawing.Point(63, 245)
        Me.DoubleDrawerCombination_LLO_3R.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleDrawerCombination_LLO_3R.Name = "DoubleDrawerCombination_LLO_3R"
        Me.DoubleDrawerCombination_LLO_3R.Size = New System.Drawing.Size(90, 68)
        Me.DoubleDrawerCombination_LLO_3R.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleDrawerCombination_LLO_3R.TabIndex = 32
        Me.DoubleDrawerCombination_LLO_3R.TabStop = False
        Me.DoubleDrawerCombination_LLO_3R.Tag = "3"
        Me.ToolTip.SetToolTip(Me.DoubleDrawerCombination_LLO_3R, "Open Storage with a Drawer — Double. Open/Lateral, Open - Right")
        '
        'DoubleDrawerCombination_LLO_3L
        '
        Me.DoubleDrawerCombination_LLO_3L.BackColor = System.Drawing.Color.White
        Me.DoubleDrawerCombination_LLO_3L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleDrawerCombination_LLO_3L.Image = CType(resources.GetObject("DoubleDrawerCombination_LLO_3L.Image"), System.Drawing.Image)
        Me.DoubleDrawerCombination_LLO_3L.Location = New System.Drawing.Point(63, 30)
        Me.DoubleDrawerCombination_LLO_3L.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleDrawerCombination_LLO_3L.Name = "DoubleDrawerCombination_LLO_3L"
        Me.DoubleDrawerCombination_LLO_3L.Size = New System.Drawing.Size(90, 68)
        Me.DoubleDrawerCombination_LLO_3L.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleDrawerCombination_LLO_3L.TabIndex = 31
        Me.DoubleDrawerCombination_LLO_3L.TabStop = False
        Me.DoubleDrawerCombination_LLO_3L.Tag = "3"
        Me.ToolTip.SetToolTip(Me.DoubleDrawerCombination_LLO_3L, "Open Storage with a Drawer — Double. Open/Lateral, Open - Left")
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(63, 316)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(84, 29)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "Lateral/Lateral Open - Right"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(63, 101)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 29)
        Me.Label11.TabIndex = 29
        Me.Label11.Text = "Lateral/Lateral Open - Left"
        '
        'BaseUnitType11
        '
        Me.BaseUnitType11.Controls.Add(Me.TabPage4)
        Me.BaseUnitType11.Enabled = False
        Me.BaseUnitType11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BaseUnitType11.Location = New System.Drawing.Point(5, 44)
        Me.BaseUnitType11.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BaseUnitType11.Name = "BaseUnitType11"
        Me.BaseUnitType11.Padding = New System.Drawing.Point(13, 3)
        Me.BaseUnitType11.SelectedIndex = 0
        Me.BaseUnitType11.Size = New System.Drawing.Size(231, 392)
        Me.BaseUnitType11.TabIndex = 32
        Me.BaseUnitType11.Tag = "11"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.HingedDoor_OpenStorageUnit_dbl_1and1HalfH)
        Me.TabPage4.Controls.Add(Me.HingedDoor_OpenStorageUnit_dbl_2H)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(223, 366)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Hinged Door - Open Storage Unit - Double"
        '
        'HingedDoor_OpenStorageUnit_dbl_1and1HalfH
        '
        Me.HingedDoor_OpenStorageUnit_dbl_1and1HalfH.Controls.Add(Me.Label23)
        Me.HingedDoor_OpenStorageUnit_dbl_1and1HalfH.Controls.Add(Me.DoubleHingedDoorOpenStorage_ODO_2R_12)
        Me.HingedDoor_OpenStorageUnit_dbl_1and1HalfH.Controls.Add(Me.DoubleHingedDoorOpenStorage_ODO_2L_12)
        Me.HingedDoor_OpenStorageUnit_dbl_1and1HalfH.Controls.Add(Me.Label38)
        Me.HingedDoor_OpenStorageUnit_dbl_1and1HalfH.Controls.Add(Me.Label67)
        Me.HingedDoor_OpenStorageUnit_dbl_1and1HalfH.Location = New System.Drawing.Point(1, 1)
        Me.HingedDoor_OpenStorageUnit_dbl_1and1HalfH.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.HingedDoor_OpenStorageUnit_dbl_1and1HalfH.Name = "HingedDoor_OpenStorageUnit_dbl_1and1HalfH"
        Me.HingedDoor_OpenStorageUnit_dbl_1and1HalfH.Size = New System.Drawing.Size(216, 354)
        Me.HingedDoor_OpenStorageUnit_dbl_1and1HalfH.TabIndex = 54
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(39, 5)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(139, 13)
        Me.Label23.TabIndex = 38
        Me.Label23.Text = "One and One-Half High"
        '
        'DoubleHingedDoorOpenStorage_ODO_2R_12
        '
        Me.DoubleHingedDoorOpenStorage_ODO_2R_12.BackColor = System.Drawing.Color.White
        Me.DoubleHingedDoorOpenStorage_ODO_2R_12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleHingedDoorOpenStorage_ODO_2R_12.Image = CType(resources.GetObject("DoubleHingedDoorOpenStorage_ODO_2R_12.Image"), System.Drawing.Image)
        Me.DoubleHingedDoorOpenStorage_ODO_2R_12.Location = New System.Drawing.Point(114, 30)
        Me.DoubleHingedDoorOpenStorage_ODO_2R_12.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleHingedDoorOpenStorage_ODO_2R_12.Name = "DoubleHingedDoorOpenStorage_ODO_2R_12"
        Me.DoubleHingedDoorOpenStorage_ODO_2R_12.Size = New System.Drawing.Size(90, 68)
        Me.DoubleHingedDoorOpenStorage_ODO_2R_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleHingedDoorOpenStorage_ODO_2R_12.TabIndex = 31
        Me.DoubleHingedDoorOpenStorage_ODO_2R_12.TabStop = False
        Me.DoubleHingedDoorOpenStorage_ODO_2R_12.Tag = "2"
        '
        'DoubleHingedDoorOpenStorage_ODO_2L_12
        '
        Me.DoubleHingedDoorOpenStorage_ODO_2L_12.BackColor = System.Drawing.Color.White
        Me.DoubleHingedDoorOpenStorage_ODO_2L_12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleHingedDoorOpenStorage_ODO_2L_12.Image = CType(resources.GetObject("DoubleHingedDoorOpenStorage_ODO_2L_12.Image"), System.Drawing.Image)
        Me.DoubleHingedDoorOpenStorage_ODO_2L_12.Location = New System.Drawing.Point(11, 30)
        Me.DoubleHingedDoorOpenStorage_ODO_2L_12.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleHingedDoorOpenStorage_ODO_2L_12.Name = "DoubleHingedDoorOpenStorage_ODO_2L_12"
        Me.DoubleHingedDoorOpenStorage_ODO_2L_12.Size = New System.Drawing.Size(90, 68)
        Me.DoubleHingedDoorOpenStorage_ODO_2L_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleHingedDoorOpenStorage_ODO_2L_12.TabIndex = 37
        Me.DoubleHingedDoorOpenStorage_ODO_2L_12.TabStop = False
        Me.DoubleHingedDoorOpenStorage_ODO_2L_12.Tag = "2"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(114, 101)
        Me.Label38.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(91, 48)
        Me.Label38.TabIndex = 30
        Me.Label38.Text = "Open              12"" Hinged Door Open-Right"
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(12, 101)
        Me.Label67.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(91, 48)
        Me.Label67.TabIndex = 36
        Me.Label67.Text = "Open              12"" Hinged Door Open-Left"
        '
        'HingedDoor_OpenStorageUnit_dbl_2H
        '
        Me.HingedDoor_OpenStorageUnit_dbl_2H.Controls.Add(Me.Label36)
        Me.HingedDoor_OpenStorageUnit_dbl_2H.Controls.Add(Me.DoubleHingedDoorOpenStorage_ODO_L_12)
        Me.HingedDoor_OpenStorageUnit_dbl_2H.Controls.Add(Me.DoubleHingedDoorOpenStorage_ODO_R_18)
        Me.HingedDoor_OpenStorageUnit_dbl_2H.Controls.Add(Me.Label34)
        Me.HingedDoor_OpenStorageUnit_dbl_2H.Controls.Add(Me.Label55)
        Me.HingedDoor_OpenStorageUnit_dbl_2H.Controls.Add(Me.Label33)
        Me.HingedDoor_OpenStorageUnit_dbl_2H.Controls.Add(Me.DoubleHingedDoorOpenStorage_ODO_R_12)
        Me.HingedDoor_OpenStorageUnit_dbl_2H.Controls.Add(Me.DoubleHingedDoorOpenStorage_ODO_L_18)
        Me.HingedDoor_OpenStorageUnit_dbl_2H.Controls.Add(Me.Label54)
        Me.HingedDoor_OpenStorageUnit_dbl_2H.Location = New System.Drawing.Point(1, 1)
        Me.HingedDoor_OpenStorageUnit_dbl_2H.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.HingedDoor_OpenStorageUnit_dbl_2H.Name = "HingedDoor_OpenStorageUnit_dbl_2H"
        Me.HingedDoor_OpenStorageUnit_dbl_2H.Size = New System.Drawing.Size(216, 354)
        Me.HingedDoor_OpenStorageUnit_dbl_2H.TabIndex = 53
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(78, 5)
        Me.Label36.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(61, 13)
        Me.Label36.TabIndex = 44
        Me.Label36.Text = "Two-High"
        '
        'DoubleHingedDoorOpenStorage_ODO_L_12
        '
        Me.DoubleHingedDoorOpenStorage_ODO_L_12.BackColor = System.Drawing.Color.White
        Me.DoubleHingedDoorOpenStorage_ODO_L_12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleHingedDoorOpenStorage_ODO_L_12.Image = CType(resources.GetObject("DoubleHingedDoorOpenStorage_ODO_L_12.Image"), System.Drawing.Image)
        Me.DoubleHingedDoorOpenStorage_ODO_L_12.Location = New System.Drawing.Point(11, 30)
        Me.DoubleHingedDoorOpenStorage_ODO_L_12.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleHingedDoorOpenStorage_ODO_L_12.Name = "DoubleHingedDoorOpenStorage_ODO_L_12"
        Me.DoubleHingedDoorOpenStorage_ODO_L_12.Size = New System.Drawing.Size(90, 68)
        Me.DoubleHingedDoorOpenStorage_ODO_L_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleHingedDoorOpenStorage_ODO_L_12.TabIndex = 38
        Me.DoubleHingedDoorOpenStorage_ODO_L_12.TabStop = False
        Me.DoubleHingedDoorOpenStorage_ODO_L_12.Tag = "3"
        '
        'DoubleHingedDoorOpenStorage_ODO_R_18
        '
        Me.DoubleHingedDoorOpenStorage_ODO_R_18.BackColor = System.Drawing.Color.White
        Me.DoubleHingedDoorOpenStorage_ODO_R_18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleHingedDoorOpenStorage_ODO_R_18.Image = CType(resources.GetObject("DoubleHingedDoorOpenStorage_ODO_R_18.Image"), System.Drawing.Image)
        Me.DoubleHingedDoorOpenStorage_ODO_R_18.Location = New System.Drawing.Point(114, 189)
        Me.DoubleHingedDoorOpenStorage_ODO_R_18.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleHingedDoorOpenStorage_ODO_R_18.Name = "DoubleHingedDoorOpenStorage_ODO_R_18"
        Me.DoubleHingedDoorOpenStorage_ODO_R_18.Size = New System.Drawing.Size(90, 68)
        Me.DoubleHingedDoorOpenStorage_ODO_R_18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleHingedDoorOpenStorage_ODO_R_18.TabIndex = 43
        Me.DoubleHingedDoorOpenStorage_ODO_R_18.TabStop = False
        Me.DoubleHingedDoorOpenStorage_ODO_R_18.Tag = "3"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(11, 101)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(91, 48)
        Me.Label34.TabIndex = 36
        Me.Label34.Text = "Open               12"" Hinged Door Open-Left"
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(114, 266)
        Me.Label55.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(91, 48)
        Me.Label55.TabIndex = 42
        Me.Label55.Text = "Open                18"" Hinged Door Open-Right"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(11, 266)
        Me.Label33.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(91, 48)
        Me.Label33.TabIndex = 37
        Me.Label33.Text = "Open              18"" Hinged Door Open-Left"
        '
        'DoubleHingedDoorOpenStorage_ODO_R_12
        '
        Me.DoubleHingedDoorOpenStorage_ODO_R_12.BackColor = System.Drawing.Color.White
        Me.DoubleHingedDoorOpenStorage_ODO_R_12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleHingedDoorOpenStorage_ODO_R_12.Image = CType(resources.GetObject("DoubleHingedDoorOpenStorage_ODO_R_12.Image"), System.Drawing.Image)
        Me.DoubleHingedDoorOpenStorage_ODO_R_12.Location = New System.Drawing.Point(114, 30)
        Me.DoubleHingedDoorOpenStorage_ODO_R_12.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleHingedDoorOpenStorage_ODO_R_12.Name = "DoubleHingedDoorOpenStorage_ODO_R_12"
        Me.DoubleHingedDoorOpenStorage_ODO_R_12.Size = New System.Drawing.Size(90, 68)
        Me.DoubleHingedDoorOpenStorage_ODO_R_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleHingedDoorOpenStorage_ODO_R_12.TabIndex = 41
        Me.DoubleHingedDoorOpenStorage_ODO_R_12.TabStop = False
        Me.DoubleHingedDoorOpenStorage_ODO_R_12.Tag = "3"
        '
        'DoubleHingedDoorOpenStorage_ODO_L_18
        '
        Me.DoubleHingedDoorOpenStorage_ODO_L_18.BackColor = System.Drawing.Color.White
        Me.DoubleHingedDoorOpenStorage_ODO_L_18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleHingedDoorOpenStorage_ODO_L_18.Image = CType(resources.GetObject("DoubleHingedDoorOpenStorage_ODO_L_18.Image"), System.Drawing.Image)
        Me.DoubleHingedDoorOpenStorage_ODO_L_18.Location = New System.Drawing.Point(11, 189)
        Me.DoubleHingedDoorOpenStorage_ODO_L_18.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleHingedDoorOpenStorage_ODO_L_18.Name = "DoubleHingedDoorOpenStorage_ODO_L_18"
        Me.DoubleHingedDoorOpenStorage_ODO_L_18.Size = New System.Drawing.Size(90, 68)
        Me.DoubleHingedDoorOpenStorage_ODO_L_18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleHingedDoorOpenStorage_ODO_L_18.TabIndex = 39
        Me.DoubleHingedDoorOpenStorage_ODO_L_18.TabStop = False
        Me.DoubleHingedDoorOpenStorage_ODO_L_18.Tag = "3"
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(114, 101)
        Me.Label54.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(91, 48)
        Me.Label54.TabIndex = 40
        Me.Label54.Text = "Open               12"" Hinged Door Open-Right"
        '
        'BaseUnitType15
        '
        Me.BaseUnitType15.Controls.Add(Me.TabPage16)
        Me.BaseUnitType15.Enabled = False
        Me.BaseUnitType15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BaseUnitType15.Location = New System.Drawing.Point(5, 44)
        Me.BaseUnitType15.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BaseUnitType15.Name = "BaseUnitType15"
        Me.BaseUnitType15.Padding = New System.Drawing.Point(65, 3)
        Me.BaseUnitType15.SelectedIndex = 0
        Me.BaseUnitType15.Size = New System.Drawing.Size(231, 392)
        Me.BaseUnitType15.TabIndex = 18
        Me.BaseUnitType15.Tag = "15"
        '
        'TabPage16
        '
        Me.TabPage16.BackColor = System.Drawing.Color.White
        Me.TabPage16.Controls.Add(Me.SingleSlidingDoor_1and1HalfH)
        Me.TabPage16.Controls.Add(Me.SingleSlidingDoor_1H)
        Me.TabPage16.Controls.Add(Me.SingleSlidingDoor_2H)
        Me.TabPage16.Location = New System.Drawing.Point(4, 22)
        Me.TabPage16.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage16.Size = New System.Drawing.Size(223, 366)
        Me.TabPage16.TabIndex = 0
        Me.TabPage16.Text = "Sliding Door - Single"
        '
        'SingleSlidingDoor_1and1HalfH
        '
        Me.SingleSlidingDoor_1and1HalfH.Controls.Add(Me.Label94)
        Me.SingleSlidingDoor_1and1HalfH.Controls.Add(Me.Label95)
        Me.SingleSlidingDoor_1and1HalfH.Controls.Add(Me.SingleSlidingDoor_R2)
        Me.SingleSlidingDoor_1and1HalfH.Controls.Add(Me.Label41)
        Me.SingleSlidingDoor_1and1HalfH.Controls.Add(Me.SingleSlidingDoor_L2)
        Me.SingleSlidingDoor_1and1HalfH.Location = New System.Drawing.Point(1, 1)
        Me.SingleSlidingDoor_1and1HalfH.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SingleSlidingDoor_1and1HalfH.Name = "SingleSlidingDoor_1and1HalfH"
        Me.SingleSlidingDoor_1and1HalfH.Size = New System.Drawing.Size(216, 354)
        Me.SingleSlidingDoor_1and1HalfH.TabIndex = 52
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(44, 216)
        Me.Label94.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(129, 13)
        Me.Label94.TabIndex = 53
        Me.Label94.Text = "Sliding Door - Proud Right"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(47, 101)
        Me.Label95.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(122, 13)
        Me.Label95.TabIndex = 52
        Me.Label95.Text = "Sliding Door - Proud Left"
        '
        'SingleSlidingDoor_R2
        '
        Me.SingleSlidingDoor_R2.BackColor = System.Drawing.Color.White
        Me.SingleSlidingDoor_R2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SingleSlidingDoor_R2.Image = CType(resources.GetObject("SingleSlidingDoor_R2.Image"), System.Drawing.Image)
        Me.SingleSlidingDoor_R2.Location = New System.Drawing.Point(78, 145)
        Me.SingleSlidingDoor_R2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SingleSlidingDoor_R2.Name = "SingleSlidingDoor_R2"
        Me.SingleSlidingDoor_R2.Size = New System.Drawing.Size(60, 68)
        Me.SingleSlidingDoor_R2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SingleSlidingDoor_R2.TabIndex = 48
        Me.SingleSlidingDoor_R2.TabStop = False
        Me.SingleSlidingDoor_R2.Tag = "2"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(39, 5)
        Me.Label41.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(139, 13)
        Me.Label41.TabIndex = 44
        Me.Label41.Text = "One and One-Half High"
        '
        'SingleSlidingDoor_L2
        '
        Me.SingleSlidingDoor_L2.BackColor = System.Drawing.Color.White
        Me.SingleSlidingDoor_L2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SingleSlidingDoor_L2.Image = CType(resources.GetObject("SingleSlidingDoor_L2.Image"), System.Drawing.Image)
        Me.SingleSlidingDoor_L2.Location = New System.Drawing.Point(78, 30)
        Me.SingleSlidingDoor_L2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SingleSlidingDoor_L2.Name = "SingleSlidingDoor_L2"
        Me.SingleSlidingDoor_L2.Size = New System.Drawing.Size(60, 68)
        Me.SingleSlidingDoor_L2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SingleSlidingDoor_L2.TabIndex = 46
        Me.SingleSlidingDoor_L2.TabStop = False
        Me.SingleSlidingDoor_L2.Tag = "2"
        '
        'SingleSlidingDoor_1H
        '
        Me.SingleSlidingDoor_1H.Controls.Add(Me.Label92)
        Me.SingleSlidingDoor_1H.Controls.Add(Me.Label93)
        Me.SingleSlidingDoor_1H.Controls.Add(Me.Label90)
        Me.SingleSlidingDoor_1H.Controls.Add(Me.SingleSlidingDoor_R1)
        Me.SingleSlidingDoor_1H.Controls.Add(Me.SingleSlidingDoor_L1)
        Me.SingleSlidingDoor_1H.Location = New System.Drawing.Point(1, 1)
        Me.SingleSlidingDoor_1H.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SingleSlidingDoor_1H.Name = "SingleSlidingDoor_1H"
        Me.SingleSlidingDoor_1H.Size = New System.Drawing.Size(216, 354)
        Me.SingleSlidingDoor_1H.TabIndex = 53
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(42, 216)
        Me.Label92.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(129, 13)
        Me.Label92.TabIndex = 53
        Me.Label92.Text = "Sliding Door - Proud Right"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(45, 101)
        Me.Label93.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(122, 13)
        Me.Label93.TabIndex = 52
        Me.Label93.Text = "Sliding Door - Proud Left"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(78, 5)
        Me.Label90.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(60, 13)
        Me.Label90.TabIndex = 26
        Me.Label90.Text = "One-High"
        '
        'SingleSlidingDoor_R1
        '
        Me.SingleSlidingDoor_R1.BackColor = System.Drawing.Color.White
        Me.SingleSlidingDoor_R1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SingleSlidingDoor_R1.Image = CType(resources.GetObject("SingleSlidingDoor_R1.Image"), System.Drawing.Image)
        Me.SingleSlidingDoor_R1.Location = New System.Drawing.Point(80, 145)
        Me.SingleSlidingDoor_R1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SingleSlidingDoor_R1.Name = "SingleSlidingDoor_R1"
        Me.SingleSlidingDoor_R1.Size = New System.Drawing.Size(60, 68)
        Me.SingleSlidingDoor_R1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SingleSlidingDoor_R1.TabIndex = 39
        Me.SingleSlidingDoor_R1.TabStop = False
        Me.SingleSlidingDoor_R1.Tag = "1"
        '
        'SingleSlidingDoor_L1
        '
        Me.SingleSlidingDoor_L1.BackColor = System.Drawing.Color.White
        Me.SingleSlidingDoor_L1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SingleSlidingDoor_L1.Image = CType(resources.GetObject("SingleSlidingDoor_L1.Image"), System.Drawing.Image)
        Me.SingleSlidingDoor_L1.Location = New System.Drawing.Point(76, 30)
        Me.SingleSlidingDoor_L1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SingleSlidingDoor_L1.Name = "SingleSlidingDoor_L1"
        Me.SingleSlidingDoor_L1.Size = New System.Drawing.Size(60, 68)
        Me.SingleSlidingDoor_L1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SingleSlidingDoor_L1.TabIndex = 37
        Me.SingleSlidingDoor_L1.TabStop = False
        Me.SingleSlidingDoor_L1.Tag = "1"
        '
        'SingleSlidingDoor_2H
        '
        Me.SingleSlidingDoor_2H.Controls.Add(Me.Label96)
        Me.SingleSlidingDoor_2H.Controls.Add(Me.SingleSlidingDoor_R3)
        Me.SingleSlidingDoor_2H.Controls.Add(Me.Label91)
        Me.SingleSlidingDoor_2H.Controls.Add(Me.SingleSlidingDoor_L3)
        Me.SingleSlidingDoor_2H.Controls.Add(Me.Label97)
        Me.SingleSlidingDoor_2H.Location = New System.Drawing.Point(1, 1)
        Me.SingleSlidingDoor_2H.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SingleSlidingDoor_2H.Name = "SingleSlidingDoor_2H"
        Me.SingleSlidingDoor_2H.Size = New System.Drawing.Size(216, 354)
        Me.SingleSlidingDoor_2H.TabIndex = 46
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(44, 216)
        Me.Label96.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(129, 13)
        Me.Label96.TabIndex = 51
        Me.Label96.Text = "Sliding Door - Proud Right"
        '
        'SingleSlidingDoor_R3
        '
        Me.SingleSlidingDoor_R3.BackColor = System.Drawing.Color.White
        Me.SingleSlidingDoor_R3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SingleSlidingDoor_R3.Image = CType(resources.GetObject("SingleSlidingDoor_R3.Image"), System.Drawing.Image)
        Me.SingleSlidingDoor_R3.Location = New System.Drawing.Point(78, 145)
        Me.SingleSlidingDoor_R3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SingleSlidingDoor_R3.Name = "SingleSlidingDoor_R3"
        Me.SingleSlidingDoor_R3.Size = New System.Drawing.Size(60, 68)
        Me.SingleSlidingDoor_R3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SingleSlidingDoor_R3.TabIndex = 52
        Me.SingleSlidingDoor_R3.TabStop = False
        Me.SingleSlidingDoor_R3.Tag = "3"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(78, 5)
        Me.Label91.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(61, 13)
        Me.Label91.TabIndex = 48
        Me.Label91.Text = "Two-High"
        '
        'SingleSlidingDoor_L3
        '
        Me.SingleSlidingDoor_L3.BackColor = System.Drawing.Color.White
        Me.SingleSlidingDoor_L3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SingleSlidingDoor_L3.Image = CType(resources.GetObject("SingleSlidingDoor_L3.Image"), System.Drawing.Image)
        Me.SingleSlidingDoor_L3.Location = New System.Drawing.Point(78, 30)
        Me.SingleSlidingDoor_L3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SingleSlidingDoor_L3.Name = "SingleSlidingDoor_L3"
        Me.SingleSlidingDoor_L3.Size = New System.Drawing.Size(60, 68)
        Me.SingleSlidingDoor_L3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SingleSlidingDoor_L3.TabIndex = 50
        Me.SingleSlidingDoor_L3.TabStop = False
        Me.SingleSlidingDoor_L3.Tag = "3"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(47, 101)
        Me.Label97.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(122, 13)
        Me.Label97.TabIndex = 49
        Me.Label97.Text = "Sliding Door - Proud Left"
        '
        'BaseUnitType3
        '
        Me.BaseUnitType3.Controls.Add(Me.TabPage7)
        Me.BaseUnitType3.Enabled = False
        Me.BaseUnitType3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BaseUnitType3.Location = New System.Drawing.Point(5, 44)
        Me.BaseUnitType3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BaseUnitType3.Name = "BaseUnitType3"
        Me.BaseUnitType3.Padding = New System.Drawing.Point(45, 3)
        Me.BaseUnitType3.SelectedIndex = 0
        Me.BaseUnitType3.Size = New System.Drawing.Size(231, 392)
        Me.BaseUnitType3.TabIndex = 15
        Me.BaseUnitType3.Tag = "3"
        Me.ToolTip.SetToolTip(Me.BaseUnitType3, "Drawer Combinations")
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.DrawerCombinations_Triple_1H)
        Me.TabPage7.Controls.Add(Me.DrawerCombinations_Triple_1and1HalfH)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(223, 366)
        Me.TabPage7.TabIndex = 2
        Me.TabPage7.Text = "Drawer Combinations - Triple"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'DrawerCombinations_Triple_1H
        '
        Me.DrawerCombinations_Triple_1H.BackColor = System.Drawing.Color.White
        Me.DrawerCombinations_Triple_1H.Controls.Add(Me.Label112)
        Me.DrawerCombinations_Triple_1H.Controls.Add(Me.BT_OpenStorage_Lateral_OpenStorage)
        Me.DrawerCombinations_Triple_1H.Controls.Add(Me.Label26)
        Me.DrawerCombinations_Triple_1H.Location = New System.Drawing.Point(1, 1)
        Me.DrawerCombinations_Triple_1H.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DrawerCombinations_Triple_1H.Name = "DrawerCombinations_Triple_1H"
        Me.DrawerCombinations_Triple_1H.Size = New System.Drawing.Size(216, 354)
        Me.DrawerCombinations_Triple_1H.TabIndex = 47
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(73, 5)
        Me.Label112.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(71, 13)
        Me.Label112.TabIndex = 33
        Me.Label112.Text = "One-Height"
        '
        'BT_OpenStorage_Lateral_OpenStorage
        '
        Me.BT_OpenStorage_Lateral_OpenStorage.BackColor = System.Drawing.Color.White
        Me.BT_OpenStorage_Lateral_OpenStorage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BT_OpenStorage_Lateral_OpenStorage.Image = CType(resources.GetObject("BT_OpenStorage_Lateral_OpenStorage.Image"), System.Drawing.Image)
        Me.BT_OpenStorage_Lateral_OpenStorage.Location = New System.Drawing.Point(45, 30)
        Me.BT_OpenStorage_Lateral_OpenStorage.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BT_OpenStorage_Lateral_OpenStorage.Name = "BT_OpenStorage_Lateral_OpenStorage"
        Me.BT_OpenStorage_Lateral_OpenStorage.Size = New System.Drawing.Size(126, 68)
        Me.BT_OpenStorage_Lateral_OpenStorage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BT_OpenStorage_Lateral_OpenStorage.TabIndex = 27
        Me.BT_OpenStorage_Lateral_OpenStorage.TabStop = False
        Me.BT_OpenStorage_Lateral_OpenStorage.Tag = "1"
        Me.ToolTip.SetToolTip(Me.BT_OpenStorage_Lateral_OpenStorage, "Open Storage with a Drawer — Triple. Open/Lateral/Open")
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(58, 101)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(101, 13)
        Me.Label26.TabIndex = 29
        Me.Label26.Text = "Open/Lateral/Open"
        '
        'DrawerCombinations_Triple_1and1HalfH
        '
        Me.DrawerCombinations_Triple_1and1HalfH.BackColor = System.Drawing.Color.White
        Me.DrawerCombinations_Triple_1and1HalfH.Controls.Add(Me.BT_OpenStorage_BoxLateral_OpenStorage)
        Me.DrawerCombinations_Triple_1and1HalfH.Controls.Add(Me.Label9)
        Me.DrawerCombinations_Triple_1and1HalfH.Controls.Add(Me.Label25)
        Me.DrawerCombinations_Triple_1and1HalfH.Location = New System.Drawing.Point(1, 1)
        Me.DrawerCombinations_Triple_1and1HalfH.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DrawerCombinations_Triple_1and1HalfH.Name = "DrawerCombinations_Triple_1and1HalfH"
        Me.DrawerCombinations_Triple_1and1HalfH.Size = New System.Drawing.Size(216, 354)
        Me.DrawerCombinations_Triple_1and1HalfH.TabIndex = 46
        '
        'BT_OpenStorage_BoxLateral_OpenStorage
        '
        Me.BT_OpenStorage_BoxLateral_OpenStorage.BackColor = System.Drawing.Color.White
        Me.BT_OpenStorage_BoxLateral_OpenStorage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BT_OpenStorage_BoxLateral_OpenStorage.Image = CType(resources.GetObject("BT_OpenStorage_BoxLateral_OpenStorage.Image"), System.Drawing.Image)
        Me.BT_OpenStorage_BoxLateral_OpenStorage.Location = New System.Drawing.Point(45, 30)
        Me.BT_OpenStorage_BoxLateral_OpenStorage.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BT_OpenStorage_BoxLateral_OpenStorage.Name = "BT_OpenStorage_BoxLateral_OpenStorage"
        Me.BT_OpenStorage_BoxLateral_OpenStorage.Size = New System.Drawing.Size(126, 68)
        Me.BT_OpenStorage_BoxLateral_OpenStorage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BT_OpenStorage_BoxLateral_OpenStorage.TabIndex = 28
        Me.BT_OpenStorage_BoxLateral_OpenStorage.TabStop = False
        Me.BT_OpenStorage_BoxLateral_OpenStorage.Tag = "2"
        Me.ToolTip.SetToolTip(Me.BT_OpenStorage_BoxLateral_OpenStorage, "Open Storage with a Drawer — Triple. Open/Box and Lateral/Open")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
    End Sub

End Class
