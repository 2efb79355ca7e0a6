Imports System.Windows.Forms
Imports PBComm

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuilder))
        '
        'Label78
        '
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(139, 13)
        Me.Label78.TabIndex = 24
        Me.Label78.Text = "One and One-Half High"
        '
        'HingedDoor_DrawerCombination_Dbl_2H
        '
        Me.HingedDoor_DrawerCombination_Dbl_2H.Controls.Add(Me.DoubleHingedDoor_DrawerCombination_BDO_R3_D18)
        Me.HingedDoor_DrawerCombination_Dbl_2H.Controls.Add(Me.Label82)
        Me.HingedDoor_DrawerCombination_Dbl_2H.Controls.Add(Me.Label70)
        Me.HingedDoor_DrawerCombination_Dbl_2H.Controls.Add(Me.DoubleHingedDoor_DrawerCombination_BDO_L3_D18)
        Me.HingedDoor_DrawerCombination_Dbl_2H.Controls.Add(Me.Label69)
        Me.HingedDoor_DrawerCombination_Dbl_2H.Location = New System.Drawing.Point(1, 1)
        Me.HingedDoor_DrawerCombination_Dbl_2H.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.HingedDoor_DrawerCombination_Dbl_2H.Name = "HingedDoor_DrawerCombination_Dbl_2H"
        Me.HingedDoor_DrawerCombination_Dbl_2H.Size = New System.Drawing.Size(216, 354)
        Me.HingedDoor_DrawerCombination_Dbl_2H.TabIndex = 52
        '
        'DoubleHingedDoor_DrawerCombination_BDO_R3_D18
        '
        Me.DoubleHingedDoor_DrawerCombination_BDO_R3_D18.BackColor = System.Drawing.Color.White
        Me.DoubleHingedDoor_DrawerCombination_BDO_R3_D18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleHingedDoor_DrawerCombination_BDO_R3_D18.Image = CType(resources.GetObject("DoubleHingedDoor_DrawerCombination_BDO_R3_D18.Image"), System.Drawing.Image)
        Me.DoubleHingedDoor_DrawerCombination_BDO_R3_D18.Location = New System.Drawing.Point(114, 30)
        Me.DoubleHingedDoor_DrawerCombination_BDO_R3_D18.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleHingedDoor_DrawerCombination_BDO_R3_D18.Name = "DoubleHingedDoor_DrawerCombination_BDO_R3_D18"
        Me.DoubleHingedDoor_DrawerCombination_BDO_R3_D18.Size = New System.Drawing.Size(90, 68)
        Me.DoubleHingedDoor_DrawerCombination_BDO_R3_D18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleHingedDoor_DrawerCombination_BDO_R3_D18.TabIndex = 42
        Me.DoubleHingedDoor_DrawerCombination_BDO_R3_D18.TabStop = False
        Me.DoubleHingedDoor_DrawerCombination_BDO_R3_D18.Tag = "3"
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(114, 101)
        Me.Label82.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(94, 50)
        Me.Label82.TabIndex = 41
        Me.Label82.Text = "Box Drawer/    18"" Hinged Door Open-Right"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(78, 5)
        Me.Label70.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(61, 13)
        Me.Label70.TabIndex = 38
        Me.Label70.Text = "Two-High"
        '
        'DoubleHingedDoor_DrawerCombination_BDO_L3_D18
        '
        Me.DoubleHingedDoor_DrawerCombination_BDO_L3_D18.BackColor = System.Drawing.Color.White
        Me.DoubleHingedDoor_DrawerCombination_BDO_L3_D18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleHingedDoor_DrawerCombination_BDO_L3_D18.Image = CType(resources.GetObject("DoubleHingedDoor_DrawerCombination_BDO_L3_D18.Image"), System.Drawing.Image)
        Me.DoubleHingedDoor_DrawerCombination_BDO_L3_D18.Location = New System.Drawing.Point(12, 30)
        Me.DoubleHingedDoor_DrawerCombination_BDO_L3_D18.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleHingedDoor_DrawerCombination_BDO_L3_D18.Name = "DoubleHingedDoor_DrawerCombination_BDO_L3_D18"
        Me.DoubleHingedDoor_DrawerCombination_BDO_L3_D18.Size = New System.Drawing.Size(90, 68)
        Me.DoubleHingedDoor_DrawerCombination_BDO_L3_D18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleHingedDoor_DrawerCombination_BDO_L3_D18.TabIndex = 40
        Me.DoubleHingedDoor_DrawerCombination_BDO_L3_D18.TabStop = False
        Me.DoubleHingedDoor_DrawerCombination_BDO_L3_D18.Tag = "3"
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(12, 101)
        Me.Label69.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(94, 50)
        Me.Label69.TabIndex = 39
        Me.Label69.Text = "Box Drawer/    18"" Hinged Door Open-Left"
        '
        'BaseUnitType13
        '
        Me.BaseUnitType13.Controls.Add(Me.TabPage21)
        Me.BaseUnitType13.Enabled = False
        Me.BaseUnitType13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BaseUnitType13.Location = New System.Drawing.Point(5, 44)
        Me.BaseUnitType13.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BaseUnitType13.Name = "BaseUnitType13"
        Me.BaseUnitType13.Padding = New System.Drawing.Point(24, 3)
        Me.BaseUnitType13.SelectedIndex = 0
        Me.BaseUnitType13.Size = New System.Drawing.Size(231, 392)
        Me.BaseUnitType13.TabIndex = 21
        Me.BaseUnitType13.Tag = "13"
        '
        'TabPage21
        '
        Me.TabPage21.Controls.Add(Me.OpenStorageWidthDrawer_Dbl_2H)
        Me.TabPage21.Controls.Add(Me.OpenStorageWidthDrawer_Dlb_1and1halfH)
        Me.TabPage21.Location = New System.Drawing.Point(4, 22)
        Me.TabPage21.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.Size = New System.Drawing.Size(223, 366)
        Me.TabPage21.TabIndex = 1
        Me.TabPage21.Text = "Open Storage with a Drawer - Double"
        Me.TabPage21.UseVisualStyleBackColor = True
        '
        'OpenStorageWidthDrawer_Dbl_2H
        '
        Me.OpenStorageWidthDrawer_Dbl_2H.BackColor = System.Drawing.Color.White
        Me.OpenStorageWidthDrawer_Dbl_2H.Controls.Add(Me.Label114)
        Me.OpenStorageWidthDrawer_Dbl_2H.Controls.Add(Me.Label115)
        Me.OpenStorageWidthDrawer_Dbl_2H.Controls.Add(Me.Label14)
        Me.OpenStorageWidthDrawer_Dbl_2H.Controls.Add(Me.Label116)
        Me.OpenStorageWidthDrawer_Dbl_2H.Controls.Add(Me.DoubleOpenStorageWithDrawer_OLO_3R)
        Me.OpenStorageWidthDrawer_Dbl_2H.Controls.Add(Me.Label117)
        Me.OpenStorageWidthDrawer_Dbl_2H.Controls.Add(Me.Label119)
        Me.OpenStorageWidthDrawer_Dbl_2H.Controls.Add(Me.DoubleOpenStorageWithDrawer_OBL_3R)
        Me.OpenStorageWidthDrawer_Dbl_2H.Controls.Add(Me.DoubleOpenStorageWithDrawer_OBL_3L)
        Me.OpenStorageWidthDrawer_Dbl_2H.Controls.Add(Me.Label118)
        Me.OpenStorageWidthDrawer_Dbl_2H.Controls.Add(Me.DoubleOpenStorageWithDrawer_BO_3L)
        Me.OpenStorageWidthDrawer_Dbl_2H.Controls.Add(Me.DoubleOpenStorageWithDrawer_BO_3R)
        Me.OpenStorageWidthDrawer_Dbl_2H.Controls.Add(Me.DoubleOpenStorageWithDrawer_OLO_3L)
        Me.OpenStorageWidthDrawer_Dbl_2H.Location = New System.Drawing.Point(1, 1)
        Me.OpenStorageWidthDrawer_Dbl_2H.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.OpenStorageWidthDrawer_Dbl_2H.Name = "OpenStorageWidthDrawer_Dbl_2H"
        Me.OpenStorageWidthDrawer_Dbl_2H.Size = New System.Drawing.Size(216, 354)
        Me.OpenStorageWidthDrawer_Dbl_2H.TabIndex = 46
        '
        'Label114
        '
        Me.Label114.Location = New System.Drawing.Point(114, 320)
        Me.Label114.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(93, 33)
        Me.Label114.TabIndex = 49
        Me.Label114.Text = "Open/Box/Lateral Open - Right"
        '
        'Label115
        '
        Me.Label115.Location = New System.Drawing.Point(10, 320)
        Me.Label115.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(95, 33)
        Me.Label115.TabIndex = 48
        Me.Label115.Text = "Open/Box/Lateral Open - Left"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(78, 5)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(61, 13)
        Me.Label14.TabIndex = 37
        Me.Label14.Text = "Two-High"
        '
        'Label116
        '
        Me.Label116.Location = New System.Drawing.Point(115, 208)
        Me.Label116.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(85, 33)
        Me.Label116.TabIndex = 47
        Me.Label116.Text = "Open/Lateral Open - Right"
        '
        'DoubleOpenStorageWithDrawer_OLO_3R
        '
        Me.DoubleOpenStorageWithDrawer_OLO_3R.BackColor = System.Drawing.Color.White
        Me.DoubleOpenStorageWithDrawer_OLO_3R.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleOpenStorageWithDrawer_OLO_3R.Image = CType(resources.GetObject("DoubleOpenStorageWithDrawer_OLO_3R.Image"), System.Drawing.Image)
        Me.DoubleOpenStorageWithDrawer_OLO_3R.Location = New System.Drawing.Point(114, 140)
        Me.DoubleOpenStorageWithDrawer_OLO_3R.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleOpenStorageWithDrawer_OLO_3R.Name = "DoubleOpenStorageWithDrawer_OLO_3R"
        Me.DoubleOpenStorageWithDrawer_OLO_3R.Size = New System.Drawing.Size(90, 68)
        Me.DoubleOpenStorageWithDrawer_OLO_3R.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleOpenStorageWithDrawer_OLO_3R.TabIndex = 46
        Me.DoubleOpenStorageWithDrawer_OLO_3R.TabStop = False
        Me.DoubleOpenStorageWithDrawer_OLO_3R.Tag = "3"
        Me.ToolTip.SetToolTip(Me.DoubleOpenStorageWithDrawer_OLO_3R, "Open Storage with a Drawer — Double. Open/Lateral, Open - Right")
        '
        'Label117
        '
        Me.Label117.Location = New System.Drawing.Point(16, 208)
        Me.Label117.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(85, 33)
        Me.Label117.TabIndex = 45
        Me.Label117.Text = "Open/Lateral Open - Left"
        '
        'Label119
        '
        Me.Label119.BackColor = System.Drawing.Color.White
        Me.Label119.Location = New System.Drawing.Point(12, 101)
        Me.Label119.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(84, 33)
        Me.Label119.TabIndex = 43
        Me.Label119.Text = "Box/Open Open – Left"
        '
        'DoubleOpenStorageWithDrawer_OBL_3R
        '
        Me.DoubleOpenStorageWithDrawer_OBL_3R.BackColor = System.Drawing.Color.White
        Me.DoubleOpenStorageWithDrawer_OBL_3R.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleOpenStorageWithDrawer_OBL_3R.Image = CType(resources.GetObject("DoubleOpenStorageWithDrawer_OBL_3R.Image"), System.Drawing.Image)
        Me.DoubleOpenStorageWithDrawer_OBL_3R.Location = New System.Drawing.Point(114, 250)
        Me.DoubleOpenStorageWithDrawer_OBL_3R.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleOpenStorageWithDrawer_OBL_3R.Name = "DoubleOpenStorageWithDrawer_OBL_3R"
        Me.DoubleOpenStorageWithDrawer_OBL_3R.Size = New System.Drawing.Size(90, 68)
        Me.DoubleOpenStorageWithDrawer_OBL_3R.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleOpenStorageWithDrawer_OBL_3R.TabIndex = 42
        Me.DoubleOpenStorageWithDrawer_OBL_3R.TabStop = False
        Me.DoubleOpenStorageWithDrawer_OBL_3R.Tag = "3"
        Me.ToolTip.SetToolTip(Me.DoubleOpenStorageWithDrawer_OBL_3R, "Open Storage with a Drawer — Double. Open/Box/Lateral, Open - Right")
        '
        'DoubleOpenStorageWithDrawer_OBL_3L
        '
        Me.DoubleOpenStorageWithDrawer_OBL_3L.BackColor = System.Drawing.Color.White
        Me.DoubleOpenStorageWithDrawer_OBL_3L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleOpenStorageWithDrawer_OBL_3L.Image = CType(resources.GetObject("DoubleOpenStorageWithDrawer_OBL_3L.Image"), System.Drawing.Image)
        Me.DoubleOpenStorageWithDrawer_OBL_3L.Location = New System.Drawing.Point(12, 250)
        Me.DoubleOpenStorageWithDrawer_OBL_3L.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleOpenStorageWithDrawer_OBL_3L.Name = "DoubleOpenStorageWithDrawer_OBL_3L"
        Me.DoubleOpenStorageWithDrawer_OBL_3L.Size = New System.Drawing.Size(90, 68)
        Me.DoubleOpenStorageWithDrawer_OBL_3L.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleOpenStorageWithDrawer_OBL_3L.TabIndex = 41
        Me.DoubleOpenStorageWithDrawer_OBL_3L.TabStop = False
        Me.DoubleOpenStorageWithDrawer_OBL_3L.Tag = "3"
        Me.ToolTip.SetToolTip(Me.DoubleOpenStorageWithDrawer_OBL_3L, "Open Storage with a Drawer — Double. Open/Box/Lateral, Open - Left")
        '
        'Label118
        '
        Me.Label118.Location = New System.Drawing.Point(114, 101)
        Me.Label118.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(84, 33)
        Me.Label118.TabIndex = 44
        Me.Label118.Text = "Box/Open Open - Right"
        '
        'DoubleOpenStorageWithDrawer_BO_3L
        '
        Me.DoubleOpenStorageWithDrawer_BO_3L.BackColor = System.Drawing.Color.White
        Me.DoubleOpenStorageWithDrawer_BO_3L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleOpenStorageWithDrawer_BO_3L.Image = CType(resources.GetObject("DoubleOpenStorageWithDrawer_BO_3L.Image"), System.Drawing.Image)
        Me.DoubleOpenStorageWithDrawer_BO_3L.Location = New System.Drawing.Point(12, 30)
        Me.DoubleOpenStorageWithDrawer_BO_3L.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleOpenStorageWithDrawer_BO_3L.Name = "DoubleOpenStorageWithDrawer_BO_3L"
        Me.DoubleOpenStorageWithDrawer_BO_3L.Size = New System.Drawing.Size(90, 68)
        Me.DoubleOpenStorageWithDrawer_BO_3L.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleOpenStorageWithDrawer_BO_3L.TabIndex = 38
        Me.DoubleOpenStorageWithDrawer_BO_3L.TabStop = False
        Me.DoubleOpenStorageWithDrawer_BO_3L.Tag = "3"
        Me.ToolTip.SetToolTip(Me.DoubleOpenStorageWithDrawer_BO_3L, "Open Storage with a Drawer — Double. Box/Open, Open - Left")
        '
        'DoubleOpenStorageWithDrawer_BO_3R
        '
        Me.DoubleOpenStorageWithDrawer_BO_3R.BackColor = System.Drawing.Color.White
        Me.DoubleOpenStorageWithDrawer_BO_3R.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleOpenStorageWithDrawer_BO_3R.Image = CType(resources.GetObject("DoubleOpenStorageWithDrawer_BO_3R.Image"), System.Drawing.Image)
        Me.DoubleOpenStorageWithDrawer_BO_3R.Location = New System.Drawing.Point(114, 30)
        Me.DoubleOpenStorageWithDrawer_BO_3R.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleOpenStorageWithDrawer_BO_3R.Name = "DoubleOpenStorageWithDrawer_BO_3R"
        Me.DoubleOpenStorageWithDrawer_BO_3R.Size = New System.Drawing.Size(90, 68)
        Me.DoubleOpenStorageWithDrawer_BO_3R.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleOpenStorageWithDrawer_BO_3R.TabIndex = 39
        Me.DoubleOpenStorageWithDrawer_BO_3R.TabStop = False
        Me.DoubleOpenStorageWithDrawer_BO_3R.Tag = "3"
        Me.ToolTip.SetToolTip(Me.DoubleOpenStorageWithDrawer_BO_3R, "Open Storage with a Drawer — Double. Box/Open, Open - Right")
        '
        'DoubleOpenStorageWithDrawer_OLO_3L
        '
        Me.DoubleOpenStorageWithDrawer_OLO_3L.BackColor = System.Drawing.Color.White
        Me.DoubleOpenStorageWithDrawer_OLO_3L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleOpenStorageWithDrawer_OLO_3L.Image = CType(resources.GetObject("DoubleOpenStorageWithDrawer_OLO_3L.Image"), System.Drawing.Image)
        Me.DoubleOpenStorageWithDrawer_OLO_3L.Location = New System.Drawing.Point(12, 140)
        Me.DoubleOpenStorageWithDrawer_OLO_3L.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleOpenStorageWithDrawer_OLO_3L.Name = "DoubleOpenStorageWithDrawer_OLO_3L"
        Me.DoubleOpenStorageWithDrawer_OLO_3L.Size = New System.Drawing.Size(90, 68)
        Me.DoubleOpenStorageWithDrawer_OLO_3L.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleOpenStorageWithDrawer_OLO_3L.TabIndex = 40
        Me.DoubleOpenStorageWithDrawer_OLO_3L.TabStop = False
        Me.DoubleOpenStorageWithDrawer_OLO_3L.Tag = "3"
        Me.ToolTip.SetToolTip(Me.DoubleOpenStorageWithDrawer_OLO_3L, "Open Storage with a Drawer — Double. Open/Lateral, Open - Left")
        '
        'OpenStorageWidthDrawer_Dlb_1and1halfH
        '
        Me.OpenStorageWidthDrawer_Dlb_1and1halfH.BackColor = System.Drawing.Color.White
        Me.OpenStorageWidthDrawer_Dlb_1and1halfH.Controls.Add(Me.Label63)
        Me.OpenStorageWidthDrawer_Dlb_1and1halfH.Controls.Add(Me.Label58)
        Me.OpenStorageWidthDrawer_Dlb_1and1halfH.Controls.Add(Me.DoubleOpenStorageWithDrawer_BO_2R)
        Me.OpenStorageWidthDrawer_Dlb_1and1halfH.Controls.Add(Me.DoubleOpenStorageWithDrawer_OLO_2R)
        Me.OpenStorageWidthDrawer_Dlb_1and1halfH.Controls.Add(Me.Label61)
        Me.OpenStorageWidthDrawer_Dlb_1and1halfH.Controls.Add(Me.Label59)
        Me.OpenStorageWidthDrawer_Dlb_1and1halfH.Controls.Add(Me.Label60)
        Me.OpenStorageWidthDrawer_Dlb_1and1halfH.Controls.Add(Me.DoubleOpenStorageWithDrawer_BO_2L)
        Me.OpenStorageWidthDrawer_Dlb_1and1halfH.Controls.Add(Me.DoubleOpenStorageWithDrawer_OLO_2L)
        Me.OpenStorageWidthDrawer_Dlb_1and1halfH.Location = New System.Drawing.Point(1, 1)
        Me.OpenStorageWidthDrawer_Dlb_1and1halfH.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.OpenStorageWidthDrawer_Dlb_1and1halfH.Name = "OpenStorageWidthDrawer_Dlb_1and1halfH"
        Me.OpenStorageWidthDrawer_Dlb_1and1halfH.Size = New System.Drawing.Size(216, 354)
        Me.OpenStorageWidthDrawer_Dlb_1and1halfH.TabIndex = 46
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(39, 5)
        Me.Label63.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(139, 13)
        Me.Label63.TabIndex = 36
        Me.Label63.Text = "One and One-Half High"
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(114, 208)
        Me.Label58.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(85, 33)
        Me.Label58.TabIndex = 18
        Me.Label58.Text = "Open/Lateral Open - Right"
        '
        'DoubleOpenStorageWithDrawer_BO_2R
        '
        Me.DoubleOpenStorageWithDrawer_BO_2R.BackColor = System.Drawing.Color.White
        Me.DoubleOpenStorageWithDrawer_BO_2R.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleOpenStorageWithDrawer_BO_2R.Image = CType(resources.GetObject("DoubleOpenStorageWithDrawer_BO_2R.Image"), System.Drawing.Image)
        Me.DoubleOpenStorageWithDrawer_BO_2R.Location = New System.Drawing.Point(114, 30)
        Me.DoubleOpenStorageWithDrawer_BO_2R.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleOpenStorageWithDrawer_BO_2R.Name = "DoubleOpenStorageWithDrawer_BO_2R"
        Me.DoubleOpenStorageWithDrawer_BO_2R.Size = New System.Drawing.Size(90, 65)
        Me.DoubleOpenStorageWithDrawer_BO_2R.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleOpenStorageWithDrawer_BO_2R.TabIndex = 6
        Me.DoubleOpenStorageWithDrawer_BO_2R.TabStop = False
        Me.DoubleOpenStorageWithDrawer_BO_2R.Tag = "2"
        Me.ToolTip.SetToolTip(Me.DoubleOpenStorageWithDrawer_BO_2R, "Open Storage with a Drawer — Double. Box/Open, Open - Right")
        '
        'DoubleOpenStorageWithDrawer_OLO_2R
        '
        Me.DoubleOpenStorageWithDrawer_OLO_2R.BackColor = System.Drawing.Color.White
        Me.DoubleOpenStorageWithDrawer_OLO_2R.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleOpenStorageWithDrawer_OLO_2R.Image = CType(resources.GetObject("DoubleOpenStorageWithDrawer_OLO_2R.Image"), System.Drawing.Image)
        Me.DoubleOpenStorageWithDrawer_OLO_2R.Location = New System.Drawing.Point(114, 140)
        Me.DoubleOpenStorageWithDrawer_OLO_2R.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleOpenStorageWithDrawer_OLO_2R.Name = "DoubleOpenStorageWithDrawer_OLO_2R"
        Me.DoubleOpenStorageWithDrawer_OLO_2R.Size = New System.Drawing.Size(90, 65)
        Me.DoubleOpenStorageWithDrawer_OLO_2R.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleOpenStorageWithDrawer_OLO_2R.TabIndex = 17
        Me.DoubleOpenStorageWithDrawer_OLO_2R.TabStop = False
        Me.DoubleOpenStorageWithDrawer_OLO_2R.Tag = "2"
        Me.ToolTip.SetToolTip(Me.DoubleOpenStorageWithDrawer_OLO_2R, "Open Storage with a Drawer — Double. Open/Lateral, Open - Right")
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(12, 101)
        Me.Label61.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(84, 33)
        Me.Label61.TabIndex = 14
        Me.Label61.Text = "Box/Open Open – Left"
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(12, 208)
        Me.Label59.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(85, 33)
        Me.Label59.TabIndex = 16
        Me.Label59.Text = "Open/Lateral Open - Left"
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(114, 101)
        Me.Label60.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(84, 33)
        Me.Label60.TabIndex = 15
        Me.Label60.Text = "Box/Open Open - Right"
        '
        'DoubleOpenStorageWithDrawer_BO_2L
        '
        Me.DoubleOpenStorageWithDrawer_BO_2L.BackColor = System.Drawing.Color.White
        Me.DoubleOpenStorageWithDrawer_BO_2L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleOpenStorageWithDrawer_BO_2L.Image = CType(resources.GetObject("DoubleOpenStorageWithDrawer_BO_2L.Image"), System.Drawing.Image)
        Me.DoubleOpenStorageWithDrawer_BO_2L.Location = New System.Drawing.Point(12, 30)
        Me.DoubleOpenStorageWithDrawer_BO_2L.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleOpenStorageWithDrawer_BO_2L.Name = "DoubleOpenStorageWithDrawer_BO_2L"
        Me.DoubleOpenStorageWithDrawer_BO_2L.Size = New System.Drawing.Size(90, 65)
        Me.DoubleOpenStorageWithDrawer_BO_2L.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleOpenStorageWithDrawer_BO_2L.TabIndex = 5
        Me.DoubleOpenStorageWithDrawer_BO_2L.TabStop = False
        Me.DoubleOpenStorageWithDrawer_BO_2L.Tag = "2"
        Me.ToolTip.SetToolTip(Me.DoubleOpenStorageWithDrawer_BO_2L, "Open Storage with a Drawer — Double. Box/Open, Open - Left")
        '
        'DoubleOpenStorageWithDrawer_OLO_2L
        '
        Me.DoubleOpenStorageWithDrawer_OLO_2L.BackColor = System.Drawing.Color.White
        Me.DoubleOpenStorageWithDrawer_OLO_2L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleOpenStorageWithDrawer_OLO_2L.Image = CType(resources.GetObject("DoubleOpenStorageWithDrawer_OLO_2L.Image"), System.Drawing.Image)
        Me.DoubleOpenStorageWithDrawer_OLO_2L.Location = New System.Drawing.Point(12, 140)
        Me.DoubleOpenStorageWithDrawer_OLO_2L.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleOpenStorageWithDrawer_OLO_2L.Name = "DoubleOpenStorageWithDrawer_OLO_2L"
        Me.DoubleOpenStorageWithDrawer_OLO_2L.Size = New System.Drawing.Size(90, 65)
        Me.DoubleOpenStorageWithDrawer_OLO_2L.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleOpenStorageWithDrawer_OLO_2L.TabIndex = 7
        Me.DoubleOpenStorageWithDrawer_OLO_2L.TabStop = False
        Me.DoubleOpenStorageWithDrawer_OLO_2L.Tag = "2"
        Me.ToolTip.SetToolTip(Me.DoubleOpenStorageWithDrawer_OLO_2L, "Open Storage with a Drawer — Double. Open/Lateral, Open - Left")
        '
        'BaseUnitType6
        '
        Me.BaseUnitType6.Controls.Add(Me.TabPage31)
        Me.BaseUnitType6.Enabled = False
        Me.BaseUnitType6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BaseUnitType6.Location = New System.Drawing.Point(5, 44)
        Me.BaseUnitType6.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BaseUnitType6.Name = "BaseUnitType6"
        Me.BaseUnitType6.Padding = New System.Drawing.Point(65, 3)
        Me.BaseUnitType6.SelectedIndex = 0
        Me.BaseUnitType6.Size = New System.Drawing.Size(231, 392)
        Me.BaseUnitType6.TabIndex = 45
        Me.BaseUnitType6.Tag = "6"
        '
        'TabPage31
        '
        Me.TabPage31.BackColor = System.Drawing.Color.White
        Me.TabPage31.Controls.Add(Me.HingedDoor_Trl_1H)
        Me.TabPage31.Controls.Add(Me.HingedDoor_Trl_1and1HalfH)
        Me.TabPage31.Location = New System.Drawing.Point(4, 22)
        Me.TabPage31.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage31.Name = "TabPage31"
        Me.TabPage31.Size = New System.Drawing.Size(223, 366)
        Me.TabPage31.TabIndex = 3
        Me.TabPage31.Text = "Hinged Door - Triple"
        '
        'HingedDoor_Trl_1H
        '
        Me.HingedDoor_Trl_1H.Controls.Add(Me.Label133)
        Me.HingedDoor_Trl_1H.Controls.Add(Me.Label43)
        Me.HingedDoor_Trl_1H.Controls.Add(Me.Label44)
        Me.HingedDoor_Trl_1H.Controls.Add(Me.Label42)
        Me.HingedDoor_Trl_1H.Controls.Add(Me.TripleHingedDoor_ODO1)
        Me.HingedDoor_Trl_1H.Controls.Add(Me.TripleHingedDoor_DDD1)
        Me.HingedDoor_Trl_1H.Controls.Add(Me.TripleHingedDoor_DOD1)
        Me.HingedDoor_Trl_1H.Location = New System.Drawing.Point(1, 1)
        Me.HingedDoor_Trl_1H.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.HingedDoor_Trl_1H.Name = "HingedDoor_Trl_1H"
        Me.HingedDoor_Trl_1H.Size = New System.Drawing.Size(216, 360)
        Me.HingedDoor_Trl_1H.TabIndex = 52
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.BackColor = System.Drawing.Color.Transparent
        Me.Label133.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.Location = New System.Drawing.Point(78, 5)
        Me.Label133.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(60, 13)
        Me.Label133.TabIndex = 46
        Me.Label133.Text = "One-High"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(64, 216)
        Me.Label43.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(89, 13)
        Me.Label43.TabIndex = 45
        Me.Label43.Text = "Door/Open/Door"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(62, 101)
        Me.Label44.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(92, 13)
        Me.Label44.TabIndex = 43
        Me.Label44.Text = "Open/Door/Open"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(65, 332)
        Me.Label42.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(86, 13)
        Me.Label42.TabIndex = 47
        Me.Label42.Text = "Door/Door/Door"
        '
        'TripleHingedDoor_ODO1
        '
        Me.TripleHingedDoor_ODO1.BackColor = System.Drawing.Color.White
        Me.TripleHingedDoor_ODO1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TripleHingedDoor_ODO1.Image = CType(resources.GetObject("TripleHingedDoor_ODO1.Image"), System.Drawing.Image)
        Me.TripleHingedDoor_ODO1.Location = New System.Drawing.Point(45, 30)
        Me.TripleHingedDoor_ODO1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TripleHingedDoor_ODO1.Name = "TripleHingedDoor_ODO1"
        Me.TripleHingedDoor_ODO1.Size = New System.Drawing.Size(126, 68)
        Me.TripleHingedDoor_ODO1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TripleHingedDoor_ODO1.TabIndex = 42
        Me.TripleHingedDoor_ODO1.TabStop = False
        Me.TripleHingedDoor_ODO1.Tag = "1"
        '
        'TripleHingedDoor_DDD1
        '
        Me.TripleHingedDoor_DDD1.BackColor = System.Drawing.Color.White
        Me.TripleHingedDoor_DDD1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TripleHingedDoor_DDD1.Image = CType(resources.GetObject("TripleHingedDoor_DDD1.Image"), System.Drawing.Image)
        Me.TripleHingedDoor_DDD1.Location = New System.Drawing.Point(45, 260)
        Me.TripleHingedDoor_DDD1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TripleHingedDoor_DDD1.Name = "TripleHingedDoor_DDD1"
        Me.TripleHingedDoor_DDD1.Size = New System.Drawing.Size(126, 68)
        Me.TripleHingedDoor_DDD1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TripleHingedDoor_DDD1.TabIndex = 46
        Me.TripleHingedDoor_DDD1.TabStop = False
        Me.TripleHingedDoor_DDD1.Tag = "1"
        '
        'TripleHingedDoor_DOD1
        '
        Me.TripleHingedDoor_DOD1.BackColor = System.Drawing.Color.White
        Me.TripleHingedDoor_DOD1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TripleHingedDoor_DOD1.Image = CType(resources.GetObject("TripleHingedDoor_DOD1.Image"), System.Drawing.Image)
        Me.TripleHingedDoor_DOD1.Location = New System.Drawing.Point(45, 145)
        Me.TripleHingedDoor_DOD1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TripleHingedDoor_DOD1.Name = "TripleHingedDoor_DOD1"
        Me.TripleHingedDoor_DOD1.Size = New System.Drawing.Size(126, 68)
        Me.TripleHingedDoor_DOD1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TripleHingedDoor_DOD1.TabIndex = 44
        Me.TripleHingedDoor_DOD1.TabStop = False
        Me.TripleHingedDoor_DOD1.Tag = "1"
        '
        'HingedDoor_Trl_1and1HalfH
        '
        Me.HingedDoor_Trl_1and1HalfH.Controls.Add(Me.Label139)
        Me.HingedDoor_Trl_1and1HalfH.Controls.Add(Me.Label27)
        Me.HingedDoor_Trl_1and1HalfH.Controls.Add(Me.Label28)
        Me.HingedDoor_Trl_1and1HalfH.Controls.Add(Me.Label24)
        Me.HingedDoor_Trl_1and1HalfH.Controls.Add(Me.TripleHingedDoor_ODO2)
        Me.HingedDoor_Trl_1and1HalfH.Controls.Add(Me.TripleHingedDoor_DDD2)
        Me.HingedDoor_Trl_1and1HalfH.Controls.Add(Me.TripleHingedDoor_DOD2)
        Me.HingedDoor_Trl_1and1HalfH.Location = New System.Drawing.Point(1, 1)
        Me.HingedDoor_Trl_1and1HalfH.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.HingedDoor_Trl_1and1HalfH.Name = "HingedDoor_Trl_1and1HalfH"
        Me.HingedDoor_Trl_1and1HalfH.Size = New System.Drawing.Size(216, 354)
        Me.HingedDoor_Trl_1and1HalfH.TabIndex = 53
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.BackColor = System.Drawing.Color.Transparent
        Me.Label139.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.Location = New System.Drawing.Point(48, 5)
        Me.Label139.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(139, 13)
        Me.Label139.TabIndex = 56
        Me.Label139.Text = "One and One-Half High"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(64, 216)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(89, 13)
        Me.Label27.TabIndex = 51
        Me.Label27.Text = "Door/Open/Door"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(62, 101)
        Me.Label28.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(92, 13)
        Me.Label28.TabIndex = 50
        Me.Label28.Text = "Open/Door/Open"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(65, 332)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(86, 13)
        Me.Label24.TabIndex = 53
        Me.Label24.Text = "Door/Door/Door"
        '
        'TripleHingedDoor_ODO2
        '
        Me.TripleHingedDoor_ODO2.BackColor = System.Drawing.Color.White
        Me.TripleHingedDoor_ODO2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TripleHingedDoor_ODO2.Image = CType(resources.GetObject("TripleHingedDoor_ODO2.Image"), System.Drawing.Image)
        Me.TripleHingedDoor_ODO2.Location = New System.Drawing.Point(45, 30)
        Me.TripleHingedDoor_ODO2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TripleHingedDoor_ODO2.Name = "TripleHingedDoor_ODO2"
        Me.TripleHingedDoor_ODO2.Size = New System.Drawing.Size(126, 68)
        Me.TripleHingedDoor_ODO2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TripleHingedDoor_ODO2.TabIndex = 49
        Me.TripleHingedDoor_ODO2.TabStop = False
        Me.TripleHingedDoor_ODO2.Tag = "2"
        '
        'TripleHingedDoor_DDD2
        '
        Me.TripleHingedDoor_DDD2.BackColor = System.Drawing.Color.White
        Me.TripleHingedDoor_DDD2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TripleHingedDoor_DDD2.Image = CType(resources.GetObject("TripleHingedDoor_DDD2.Image"), System.Drawing.Image)
        Me.TripleHingedDoor_DDD2.Location = New System.Drawing.Point(45, 260)
        Me.TripleHingedDoor_DDD2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TripleHingedDoor_DDD2.Name = "TripleHingedDoor_DDD2"
        Me.TripleHingedDoor_DDD2.Size = New System.Drawing.Size(126, 68)
        Me.TripleHingedDoor_DDD2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TripleHingedDoor_DDD2.TabIndex = 54
        Me.TripleHingedDoor_DDD2.TabStop = False
        Me.TripleHingedDoor_DDD2.Tag = "2"
        '
        'TripleHingedDoor_DOD2
        '
        Me.TripleHingedDoor_DOD2.BackColor = System.Drawing.Color.White
        Me.TripleHingedDoor_DOD2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TripleHingedDoor_DOD2.Image = CType(resources.GetObject("TripleHingedDoor_DOD2.Image"), System.Drawing.Image)
        Me.TripleHingedDoor_DOD2.Location = New System.Drawing.Point(45, 145)
        Me.TripleHingedDoor_DOD2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TripleHingedDoor_DOD2.Name = "TripleHingedDoor_DOD2"
        Me.TripleHingedDoor_DOD2.Size = New System.Drawing.Size(126, 68)
        Me.TripleHingedDoor_DOD2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TripleHingedDoor_DOD2.TabIndex = 52
        Me.TripleHingedDoor_DOD2.TabStop = False
        Me.TripleHingedDoor_DOD2.Tag = "2"
        '
        'BaseUnitType17
        '
        Me.BaseUnitType17.Controls.Add(Me.TabPage1)
        Me.BaseUnitType17.Enabled = False
        Me.BaseUnitType17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BaseUnitType17.Location = New System.Drawing.Point(5, 44)
        Me.BaseUnitType17.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BaseUnitType17.Name = "BaseUnitType17"
        Me.BaseUnitType17.Padding = New System.Drawing.Point(66, 3)
        Me.BaseUnitType17.SelectedIndex = 0
        Me.BaseUnitType17.Size = New System.Drawing.Size(231, 392)
        Me.BaseUnitType17.TabIndex = 64
        Me.BaseUnitType17.Tag = "0"
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.DoubleSlidingDoor_1HT)
        Me.TabPage1.Controls.Add(Me.DoubleSlidingDoor_1and1HalfHT)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage1.Size = New System.Drawing.Size(223, 366)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Sliding Door - Triple"
        '
        'DoubleSlidingDoor_1HT
        '
        Me.DoubleSlidingDoor_1HT.Controls.Add(Me.Label149)
        Me.DoubleSlidingDoor_1HT.Controls.Add(Me.Label102)
        Me.DoubleSlidingDoor_1HT.Controls.Add(Me.DoubleSlidingDoor_C)
        Me.DoubleSlidingDoor_1HT.Location = New System.Drawing.Point(1, 1)
        Me.DoubleSlidingDoor_1HT.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleSlidingDoor_1HT.Name = "DoubleSlidingDoor_1HT"
        Me.DoubleSlidingDoor_1HT.Size = New System.Drawing.Size(216, 354)
        Me.DoubleSlidingDoor_1HT.TabIndex = 54
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.BackColor = System.Drawing.Color.Transparent
        Me.Label149.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.Location = New System.Drawing.Point(78, 5)
        Me.Label149.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(60, 13)
        Me.Label149.TabIndex = 26
        Me.Label149.Text = "One-High"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(59, 101)
        Me.Label102.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(99, 13)
        Me.Label102.TabIndex = 38
        Me.Label102.Text = "Sliding Door - Triple"
        '
        'DoubleSlidingDoor_C
        '
        Me.DoubleSlidingDoor_C.BackColor = System.Drawing.Color.White
        Me.DoubleSlidingDoor_C.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleSlidingDoor_C.Image = CType(resources.GetObject("DoubleSlidingDoor_C.Image"), System.Drawing.Image)
        Me.DoubleSlidingDoor_C.Location = New System.Drawing.Point(45, 30)
        Me.DoubleSlidingDoor_C.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleSlidingDoor_C.Name = "DoubleSlidingDoor_C"
        Me.DoubleSlidingDoor_C.Size = New System.Drawing.Size(126, 68)
        Me.DoubleSlidingDoor_C.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleSlidingDoor_C.TabIndex = 39
        Me.DoubleSlidingDoor_C.TabStop = False
        Me.DoubleSlidingDoor_C.Tag = "1"
        '
        'DoubleSlidingDoor_1and1HalfHT
        '
        Me.DoubleSlidingDoor_1and1HalfHT.Controls.Add(Me.Label108)
        Me.DoubleSlidingDoor_1and1HalfHT.Controls.Add(Me.Label144)
        Me.DoubleSlidingDoor_1and1HalfHT.Controls.Add(Me.DoubleSlidingDoor_2C)
        Me.DoubleSlidingDoor_1and1HalfHT.Location = New System.Drawing.Point(1, 1)
        Me.DoubleSlidingDoor_1and1HalfHT.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleSlidingDoor_1and1HalfHT.Name = "DoubleSlidingDoor_1and1HalfHT"
        Me.DoubleSlidingDoor_1and1HalfHT.Size = New System.Drawing.Size(216, 354)
        Me.DoubleSlidingDoor_1and1HalfHT.TabIndex = 53
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(42, 101)
        Me.Label108.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(133, 13)
        Me.Label108.TabIndex = 57
        Me.Label108.Text = "Double Sliding Door, Triple"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.BackColor = System.Drawing.Color.Transparent
        Me.Label144.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.Location = New System.Drawing.Point(39, 5)
        Me.Label144.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(139, 13)
        Me.Label144.TabIndex = 52
        Me.Label144.Text = "One and One-Half High"
        '
        'DoubleSlidingDoor_2C
        '
        Me.DoubleSlidingDoor_2C.BackColor = System.Drawing.Color.White
        Me.DoubleSlidingDoor_2C.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleSlidingDoor_2C.Image = CType(resources.GetObject("DoubleSlidingDoor_2C.Image"), System.Drawing.Image)
        Me.DoubleSlidingDoor_2C.Location = New System.Drawing.Point(45, 30)
        Me.DoubleSlidingDoor_2C.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleSlidingDoor_2C.Name = "DoubleSlidingDoor_2C"
        Me.DoubleSlidingDoor_2C.Size = New System.Drawing.Size(126, 68)
        Me.DoubleSlidingDoor_2C.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleSlidingDoor_2C.TabIndex = 58
        Me.DoubleSlidingDoor_2C.TabStop = False
        Me.DoubleSlidingDoor_2C.Tag = "2"
        '
        'BaseUnitType0
        '
        Me.BaseUnitType0.Controls.Add(Me.TabPage8)
        Me.BaseUnitType0.Enabled = False
        Me.BaseUnitType0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BaseUnitType0.Location = New System.Drawing.Point(5, 44)
        Me.BaseUnitType0.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BaseUnitType0.Name = "BaseUnitType0"
        Me.BaseUnitType0.Padding = New System.Drawing.Point(62, 3)
        Me.BaseUnitType0.SelectedIndex = 0
        Me.BaseUnitType0.Size = New System.Drawing.Size(231, 392)
        Me.BaseUnitType0.TabIndex = 21
        Me.BaseUnitType0.Tag = "0"
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.Color.White
        Me.TabPage8.Controls.Add(Me.DoubleSlidingDoor_2H)
        Me.TabPage8.Controls.Add(Me.DoubleSlidingDoor_1H)
        Me.TabPage8.Controls.Add(Me.DoubleSlidingDoor_1and1HalfH)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage8.Size = New System.Drawing.Size(223, 366)
        Me.TabPage8.TabIndex = 0
        Me.TabPage8.Text = "Sliding Door - Double"
        '
        'DoubleSlidingDoor_2H
        '
        Me.DoubleSlidingDoor_2H.Controls.Add(Me.Label98)
        Me.DoubleSlidingDoor_2H.Controls.Add(Me.DoubleSlidingDoor_3L)
        Me.DoubleSlidingDoor_2H.Controls.Add(Me.DoubleSlidingDoor_3R)
        Me.DoubleSlidingDoor_2H.Controls.Add(Me.Label99)
        Me.DoubleSlidingDoor_2H.Controls.Add(Me.Label104)
        Me.DoubleSlidingDoor_2H.Location = New System.Drawing.Point(1, 1)
        Me.DoubleSlidingDoor_2H.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleSlidingDoor_2H.Name = "DoubleSlidingDoor_2H"
        Me.DoubleSlidingDoor_2H.Size = New System.Drawing.Size(216, 354)
        Me.DoubleSlidingDoor_2H.TabIndex = 52
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(77, 216)
        Me.Label98.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(63, 13)
        Me.Label98.TabIndex = 51
        Me.Label98.Text = "Proud Right"
        '
        'DoubleSlidingDoor_3L
        '
        Me.DoubleSlidingDoor_3L.BackColor = System.Drawing.Color.White
        Me.DoubleSlidingDoor_3L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleSlidingDoor_3L.Image = CType(resources.GetObject("DoubleSlidingDoor_3L.Image"), System.Drawing.Image)
        Me.DoubleSlidingDoor_3L.Location = New System.Drawing.Point(63, 30)
        Me.DoubleSlidingDoor_3L.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleSlidingDoor_3L.Name = "DoubleSlidingDoor_3L"
        Me.DoubleSlidingDoor_3L.Size = New System.Drawing.Size(90, 68)
        Me.DoubleSlidingDoor_3L.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleSlidingDoor_3L.TabIndex = 50
        Me.DoubleSlidingDoor_3L.TabStop = False
        Me.DoubleSlidingDoor_3L.Tag = "3"
        '
        'DoubleSlidingDoor_3R
        '
        Me.DoubleSlidingDoor_3R.BackColor = System.Drawing.Color.White
        Me.DoubleSlidingDoor_3R.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleSlidingDoor_3R.Image = CType(resources.GetObject("DoubleSlidingDoor_3R.Image"), System.Drawing.Image)
        Me.DoubleSlidingDoor_3R.Location = New System.Drawing.Point(63, 145)
        Me.DoubleSlidingDoor_3R.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleSlidingDoor_3R.Name = "DoubleSlidingDoor_3R"
        Me.DoubleSlidingDoor_3R.Size = New System.Drawing.Size(90, 68)
        Me.DoubleSlidingDoor_3R.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleSlidingDoor_3R.TabIndex = 52
        Me.DoubleSlidingDoor_3R.TabStop = False
        Me.DoubleSlidingDoor_3R.Tag = "3"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
    End Sub

End Class
