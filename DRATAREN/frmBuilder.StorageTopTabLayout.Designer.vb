Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuilder))
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(39, 5)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(139, 13)
        Me.Label9.TabIndex = 34
        Me.Label9.Text = "One and One-Half High"
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(37, 101)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(143, 13)
        Me.Label25.TabIndex = 30
        Me.Label25.Text = "Open/Box and Lateral/Open"
        Me.BaseUnitType7.Controls.Add(Me.TabPage14)
        Me.BaseUnitType7.Enabled = False
        Me.BaseUnitType7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BaseUnitType7.Location = New System.Drawing.Point(5, 44)
        Me.BaseUnitType7.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BaseUnitType7.Name = "BaseUnitType7"
        Me.BaseUnitType7.Padding = New System.Drawing.Point(11, 3)
        Me.BaseUnitType7.SelectedIndex = 0
        Me.BaseUnitType7.Size = New System.Drawing.Size(231, 392)
        Me.BaseUnitType7.TabIndex = 17
        Me.BaseUnitType7.Tag = "7"
        Me.TabPage14.Controls.Add(Me.Label40)
        Me.TabPage14.Controls.Add(Me.HingedDoor_DrawerCombination_Sngl_2H)
        Me.TabPage14.Controls.Add(Me.HingedDoor_DrawerCombination_Sngl_1and1HalfH)
        Me.TabPage14.Location = New System.Drawing.Point(4, 22)
        Me.TabPage14.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(223, 366)
        Me.TabPage14.TabIndex = 1
        Me.TabPage14.Text = "Hinged Door - Drawer Combination - Single"
        Me.TabPage14.UseVisualStyleBackColor = True
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(37, 20)
        Me.Label40.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(0, 13)
        Me.Label40.TabIndex = 22
        Me.HingedDoor_DrawerCombination_Sngl_2H.BackColor = System.Drawing.Color.White
        Me.HingedDoor_DrawerCombination_Sngl_2H.Controls.Add(Me.Label45)
        Me.HingedDoor_DrawerCombination_Sngl_2H.Controls.Add(Me.SingleHingedDoorDrawerCombination_BD_18)
        Me.HingedDoor_DrawerCombination_Sngl_2H.Controls.Add(Me.Label68)
        Me.HingedDoor_DrawerCombination_Sngl_2H.Location = New System.Drawing.Point(1, 1)
        Me.HingedDoor_DrawerCombination_Sngl_2H.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.HingedDoor_DrawerCombination_Sngl_2H.Name = "HingedDoor_DrawerCombination_Sngl_2H"
        Me.HingedDoor_DrawerCombination_Sngl_2H.Size = New System.Drawing.Size(216, 354)
        Me.HingedDoor_DrawerCombination_Sngl_2H.TabIndex = 52
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(68, 5)
        Me.Label45.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(61, 13)
        Me.Label45.TabIndex = 38
        Me.Label45.Text = "Two-High"
        Me.SingleHingedDoorDrawerCombination_BD_18.BackColor = System.Drawing.Color.LightGray
        Me.SingleHingedDoorDrawerCombination_BD_18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SingleHingedDoorDrawerCombination_BD_18.Image = CType(resources.GetObject("SingleHingedDoorDrawerCombination_BD_18.Image"), System.Drawing.Image)
        Me.SingleHingedDoorDrawerCombination_BD_18.Location = New System.Drawing.Point(72, 30)
        Me.SingleHingedDoorDrawerCombination_BD_18.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SingleHingedDoorDrawerCombination_BD_18.Name = "SingleHingedDoorDrawerCombination_BD_18"
        Me.SingleHingedDoorDrawerCombination_BD_18.Size = New System.Drawing.Size(60, 68)
        Me.SingleHingedDoorDrawerCombination_BD_18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SingleHingedDoorDrawerCombination_BD_18.TabIndex = 35
        Me.SingleHingedDoorDrawerCombination_BD_18.TabStop = False
        Me.SingleHingedDoorDrawerCombination_BD_18.Tag = "3"
        Me.Label68.Location = New System.Drawing.Point(56, 101)
        Me.Label68.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(104, 31)
        Me.Label68.TabIndex = 34
        Me.Label68.Text = "6"" File Drawer /    18"" Hinged Door"
        Me.HingedDoor_DrawerCombination_Sngl_1and1HalfH.BackColor = System.Drawing.Color.White
        Me.HingedDoor_DrawerCombination_Sngl_1and1HalfH.Controls.Add(Me.Label37)
        Me.HingedDoor_DrawerCombination_Sngl_1and1HalfH.Controls.Add(Me.SingleHingedDoorDrawerCombination_BD_12)
        Me.HingedDoor_DrawerCombination_Sngl_1and1HalfH.Controls.Add(Me.Label35)
        Me.HingedDoor_DrawerCombination_Sngl_1and1HalfH.Location = New System.Drawing.Point(1, 1)
        Me.HingedDoor_DrawerCombination_Sngl_1and1HalfH.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.HingedDoor_DrawerCombination_Sngl_1and1HalfH.Name = "HingedDoor_DrawerCombination_Sngl_1and1HalfH"
        Me.HingedDoor_DrawerCombination_Sngl_1and1HalfH.Size = New System.Drawing.Size(216, 354)
        Me.HingedDoor_DrawerCombination_Sngl_1and1HalfH.TabIndex = 53
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(39, 5)
        Me.Label37.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(139, 13)
        Me.Label37.TabIndex = 37
        Me.Label37.Text = "One and One-Half High"
        Me.SingleHingedDoorDrawerCombination_BD_12.BackColor = System.Drawing.Color.White
        Me.SingleHingedDoorDrawerCombination_BD_12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SingleHingedDoorDrawerCombination_BD_12.Image = CType(resources.GetObject("SingleHingedDoorDrawerCombination_BD_12.Image"), System.Drawing.Image)
        Me.SingleHingedDoorDrawerCombination_BD_12.Location = New System.Drawing.Point(78, 30)
        Me.SingleHingedDoorDrawerCombination_BD_12.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SingleHingedDoorDrawerCombination_BD_12.Name = "SingleHingedDoorDrawerCombination_BD_12"
        Me.SingleHingedDoorDrawerCombination_BD_12.Size = New System.Drawing.Size(60, 68)
        Me.SingleHingedDoorDrawerCombination_BD_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SingleHingedDoorDrawerCombination_BD_12.TabIndex = 27
        Me.SingleHingedDoorDrawerCombination_BD_12.TabStop = False
        Me.SingleHingedDoorDrawerCombination_BD_12.Tag = "2"
        Me.Label35.Location = New System.Drawing.Point(78, 101)
        Me.Label35.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(83, 31)
        Me.Label35.TabIndex = 24
        Me.Label35.Text = "6"" Drawer/   12"" Hinged Door"
        Me.BaseUnitType14.Controls.Add(Me.TabPage2)
        Me.BaseUnitType14.Enabled = False
        Me.BaseUnitType14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BaseUnitType14.Location = New System.Drawing.Point(5, 44)
        Me.BaseUnitType14.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BaseUnitType14.Name = "BaseUnitType14"
        Me.BaseUnitType14.Padding = New System.Drawing.Point(26, 3)
        Me.BaseUnitType14.SelectedIndex = 0
        Me.BaseUnitType14.Size = New System.Drawing.Size(231, 392)
        Me.BaseUnitType14.TabIndex = 13
        Me.BaseUnitType14.Tag = "14"
        Me.TabPage2.Controls.Add(Me.Label47)
        Me.TabPage2.Controls.Add(Me.OpenStorageWidthDrawer_Single_2H)
        Me.TabPage2.Controls.Add(Me.OpenStorageWidthDrawer_Single_1and1halfH)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage2.Size = New System.Drawing.Size(223, 366)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "Open Storage with a Drawer - Single"
        Me.ToolTip.SetToolTip(Me.TabPage2, "Open Storage with a Drawer - Single")
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(18, 20)
        Me.Label47.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(0, 13)
        Me.Label47.TabIndex = 36
        Me.OpenStorageWidthDrawer_Single_2H.BackColor = System.Drawing.Color.White
        Me.OpenStorageWidthDrawer_Single_2H.Controls.Add(Me.Label49)
        Me.OpenStorageWidthDrawer_Single_2H.Controls.Add(Me.Single_OpenLateral3)
        Me.OpenStorageWidthDrawer_Single_2H.Controls.Add(Me.Label120)
        Me.OpenStorageWidthDrawer_Single_2H.Controls.Add(Me.Single_BoxOpen3)
        Me.OpenStorageWidthDrawer_Single_2H.Controls.Add(Me.Single_OpenBoxLateral3)
        Me.OpenStorageWidthDrawer_Single_2H.Controls.Add(Me.Label122)
        Me.OpenStorageWidthDrawer_Single_2H.Controls.Add(Me.Label121)
        Me.OpenStorageWidthDrawer_Single_2H.Location = New System.Drawing.Point(1, 1)
        Me.OpenStorageWidthDrawer_Single_2H.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.OpenStorageWidthDrawer_Single_2H.Name = "OpenStorageWidthDrawer_Single_2H"
        Me.OpenStorageWidthDrawer_Single_2H.Size = New System.Drawing.Size(216, 354)
        Me.OpenStorageWidthDrawer_Single_2H.TabIndex = 48
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(74, 5)
        Me.Label49.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(61, 13)
        Me.Label49.TabIndex = 23
        Me.Label49.Text = "Two-High"
        Me.Single_OpenLateral3.BackColor = System.Drawing.Color.White
        Me.Single_OpenLateral3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Single_OpenLateral3.Image = CType(resources.GetObject("Single_OpenLateral3.Image"), System.Drawing.Image)
        Me.Single_OpenLateral3.Location = New System.Drawing.Point(80, 145)
        Me.Single_OpenLateral3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Single_OpenLateral3.Name = "Single_OpenLateral3"
        Me.Single_OpenLateral3.Size = New System.Drawing.Size(60, 68)
        Me.Single_OpenLateral3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Single_OpenLateral3.TabIndex = 18
        Me.Single_OpenLateral3.TabStop = False
        Me.Single_OpenLateral3.Tag = "3"
        Me.ToolTip.SetToolTip(Me.Single_OpenLateral3, "Open Storage with Draw - Single, Open/Leteral File")
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(57, 332)
        Me.Label120.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(112, 13)
        Me.Label120.TabIndex = 22
        Me.Label120.Text = "Open/Box/Lateral File"
        Me.Single_BoxOpen3.BackColor = System.Drawing.Color.White
        Me.Single_BoxOpen3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Single_BoxOpen3.Image = CType(resources.GetObject("Single_BoxOpen3.Image"), System.Drawing.Image)
        Me.Single_BoxOpen3.Location = New System.Drawing.Point(80, 30)
        Me.Single_BoxOpen3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Single_BoxOpen3.Name = "Single_BoxOpen3"
        Me.Single_BoxOpen3.Size = New System.Drawing.Size(60, 68)
        Me.Single_BoxOpen3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Single_BoxOpen3.TabIndex = 17
        Me.Single_BoxOpen3.TabStop = False
        Me.Single_BoxOpen3.Tag = "3"
        Me.ToolTip.SetToolTip(Me.Single_BoxOpen3, "Open Storage with Draw - Single, Box/Open")
        Me.Single_OpenBoxLateral3.BackColor = System.Drawing.Color.White
        Me.Single_OpenBoxLateral3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Single_OpenBoxLateral3.Image = CType(resources.GetObject("Single_OpenBoxLateral3.Image"), System.Drawing.Image)
        Me.Single_OpenBoxLateral3.Location = New System.Drawing.Point(80, 260)
        Me.Single_OpenBoxLateral3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Single_OpenBoxLateral3.Name = "Single_OpenBoxLateral3"
        Me.Single_OpenBoxLateral3.Size = New System.Drawing.Size(60, 68)
        Me.Single_OpenBoxLateral3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Single_OpenBoxLateral3.TabIndex = 19
        Me.Single_OpenBoxLateral3.TabStop = False
        Me.Single_OpenBoxLateral3.Tag = "3"
        Me.ToolTip.SetToolTip(Me.Single_OpenBoxLateral3, "Open Storage with Draw - Single, Open/Box/Leteral File")
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(82, 101)
        Me.Label122.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(56, 13)
        Me.Label122.TabIndex = 20
        Me.Label122.Text = "Box/Open"
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(70, 216)
        Me.Label121.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(89, 13)
        Me.Label121.TabIndex = 21
        Me.Label121.Text = "Open/Lateral File"
        Me.OpenStorageWidthDrawer_Single_1and1halfH.BackColor = System.Drawing.Color.White
        Me.OpenStorageWidthDrawer_Single_1and1halfH.Controls.Add(Me.Label7)
        Me.OpenStorageWidthDrawer_Single_1and1halfH.Controls.Add(Me.Single_OpenLateral2)
        Me.OpenStorageWidthDrawer_Single_1and1halfH.Controls.Add(Me.Label5)
        Me.OpenStorageWidthDrawer_Single_1and1halfH.Controls.Add(Me.Label4)
        Me.OpenStorageWidthDrawer_Single_1and1halfH.Controls.Add(Me.Single_BoxOpen2)
        Me.OpenStorageWidthDrawer_Single_1and1halfH.Location = New System.Drawing.Point(1, 1)
        Me.OpenStorageWidthDrawer_Single_1and1halfH.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.OpenStorageWidthDrawer_Single_1and1halfH.Name = "OpenStorageWidthDrawer_Single_1and1halfH"
        Me.OpenStorageWidthDrawer_Single_1and1halfH.Size = New System.Drawing.Size(216, 354)
        Me.OpenStorageWidthDrawer_Single_1and1halfH.TabIndex = 48
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(39, 5)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(139, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "One and One-Half High"
        Me.Single_OpenLateral2.BackColor = System.Drawing.Color.White
        Me.Single_OpenLateral2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Single_OpenLateral2.Image = CType(resources.GetObject("Single_OpenLateral2.Image"), System.Drawing.Image)
        Me.Single_OpenLateral2.Location = New System.Drawing.Point(78, 145)
        Me.Single_OpenLateral2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Single_OpenLateral2.Name = "Single_OpenLateral2"
        Me.Single_OpenLateral2.Size = New System.Drawing.Size(60, 68)
        Me.Single_OpenLateral2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Single_OpenLateral2.TabIndex = 3
        Me.Single_OpenLateral2.TabStop = False
        Me.Single_OpenLateral2.Tag = "2"
        Me.ToolTip.SetToolTip(Me.Single_OpenLateral2, "Open Storage with Draw - Single, Open/Leteral File")
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(62, 216)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Open/ Lateral File"
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(80, 101)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Box/Open"
        Me.Single_BoxOpen2.BackColor = System.Drawing.Color.White
        Me.Single_BoxOpen2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Single_BoxOpen2.Image = CType(resources.GetObject("Single_BoxOpen2.Image"), System.Drawing.Image)
        Me.Single_BoxOpen2.Location = New System.Drawing.Point(78, 30)
        Me.Single_BoxOpen2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Single_BoxOpen2.Name = "Single_BoxOpen2"
        Me.Single_BoxOpen2.Size = New System.Drawing.Size(60, 68)
        Me.Single_BoxOpen2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Single_BoxOpen2.TabIndex = 2
        Me.Single_BoxOpen2.TabStop = False
        Me.Single_BoxOpen2.Tag = "2"
        Me.ToolTip.SetToolTip(Me.Single_BoxOpen2, "Open Storage with Draw - Single, Box/Open")
        Me.BaseUnitType9.Controls.Add(Me.TabPage6)
        Me.BaseUnitType9.Enabled = False
        Me.BaseUnitType9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BaseUnitType9.Location = New System.Drawing.Point(5, 44)
        Me.BaseUnitType9.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BaseUnitType9.Name = "BaseUnitType9"
        Me.BaseUnitType9.Padding = New System.Drawing.Point(13, 3)
        Me.BaseUnitType9.SelectedIndex = 0
        Me.BaseUnitType9.Size = New System.Drawing.Size(231, 392)
        Me.BaseUnitType9.TabIndex = 22
        Me.BaseUnitType9.Tag = "9"
        Me.TabPage6.BackColor = System.Drawing.Color.White
        Me.TabPage6.Controls.Add(Me.Label88)
        Me.TabPage6.Controls.Add(Me.HingedDoor_DrawerCombination_Trl_1and1HalfH)
        Me.TabPage6.Controls.Add(Me.HingedDoor_DrawerCombination_Trl_1H)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(223, 366)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "Hinged Door - Drawer Combination - Triple"
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(37, 20)
        Me.Label88.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(0, 13)
        Me.Label88.TabIndex = 22
        Me.HingedDoor_DrawerCombination_Trl_1and1HalfH.Controls.Add(Me.Label62)
        Me.HingedDoor_DrawerCombination_Trl_1and1HalfH.Controls.Add(Me.TripleHingedDoor_DrawerCombination_DBDD2_D18)
        Me.HingedDoor_DrawerCombination_Trl_1and1HalfH.Controls.Add(Me.Label83)
        Me.HingedDoor_DrawerCombination_Trl_1and1HalfH.Controls.Add(Me.TripleHingedDoor_DrawerCombination_DBLD2_D18)
        Me.HingedDoor_DrawerCombination_Trl_1and1HalfH.Controls.Add(Me.Label84)
        Me.HingedDoor_DrawerCombination_Trl_1and1HalfH.Controls.Add(Me.Label85)
        Me.HingedDoor_DrawerCombination_Trl_1and1HalfH.Controls.Add(Me.TripleHingedDoor_DrawerCombination_OBDO2_D18)
        Me.HingedDoor_DrawerCombination_Trl_1and1HalfH.Location = New System.Drawing.Point(1, 1)
        Me.HingedDoor_DrawerCombination_Trl_1and1HalfH.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.HingedDoor_DrawerCombination_Trl_1and1HalfH.Name = "HingedDoor_DrawerCombination_Trl_1and1HalfH"
        Me.HingedDoor_DrawerCombination_Trl_1and1HalfH.Size = New System.Drawing.Size(216, 354)
        Me.HingedDoor_DrawerCombination_Trl_1and1HalfH.TabIndex = 52
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(39, 5)
        Me.Label62.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(139, 13)
        Me.Label62.TabIndex = 45
        Me.Label62.Text = "One and One-Half High"
        Me.TripleHingedDoor_DrawerCombination_DBDD2_D18.BackColor = System.Drawing.Color.White
        Me.TripleHingedDoor_DrawerCombination_DBDD2_D18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TripleHingedDoor_DrawerCombination_DBDD2_D18.Image = CType(resources.GetObject("TripleHingedDoor_DrawerCombination_DBDD2_D18.Image"), System.Drawing.Image)
        Me.TripleHingedDoor_DrawerCombination_DBDD2_D18.Location = New System.Drawing.Point(45, 145)
        Me.TripleHingedDoor_DrawerCombination_DBDD2_D18.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TripleHingedDoor_DrawerCombination_DBDD2_D18.Name = "TripleHingedDoor_DrawerCombination_DBDD2_D18"
        Me.TripleHingedDoor_DrawerCombination_DBDD2_D18.Size = New System.Drawing.Size(126, 65)
        Me.TripleHingedDoor_DrawerCombination_DBDD2_D18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TripleHingedDoor_DrawerCombination_DBDD2_D18.TabIndex = 42
        Me.TripleHingedDoor_DrawerCombination_DBDD2_D18.TabStop = False
        Me.TripleHingedDoor_DrawerCombination_DBDD2_D18.Tag = "2"
        Me.Label83.Location = New System.Drawing.Point(45, 325)
        Me.Label83.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(127, 30)
        Me.Label83.TabIndex = 43
        Me.Label83.Text = "Hinged Door/Box and Lateral File/ Hinged Door"
        Me.TripleHingedDoor_DrawerCombination_DBLD2_D18.BackColor = System.Drawing.Color.White
        Me.TripleHingedDoor_DrawerCombination_DBLD2_D18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TripleHingedDoor_DrawerCombination_DBLD2_D18.Image = CType(resources.GetObject("TripleHingedDoor_DrawerCombination_DBLD2_D18.Image"), System.Drawing.Image)
        Me.TripleHingedDoor_DrawerCombination_DBLD2_D18.Location = New System.Drawing.Point(45, 260)
        Me.TripleHingedDoor_DrawerCombination_DBLD2_D18.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TripleHingedDoor_DrawerCombination_DBLD2_D18.Name = "TripleHingedDoor_DrawerCombination_DBLD2_D18"
        Me.TripleHingedDoor_DrawerCombination_DBLD2_D18.Size = New System.Drawing.Size(126, 65)
        Me.TripleHingedDoor_DrawerCombination_DBLD2_D18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TripleHingedDoor_DrawerCombination_DBLD2_D18.TabIndex = 44
        Me.TripleHingedDoor_DrawerCombination_DBLD2_D18.TabStop = False
        Me.TripleHingedDoor_DrawerCombination_DBLD2_D18.Tag = "2"
        Me.Label84.Location = New System.Drawing.Point(45, 210)
        Me.Label84.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(137, 35)
        Me.Label84.TabIndex = 41
        Me.Label84.Text = "Hinged Door/Box with Hinged Door/ Hinged Door"
        Me.Label85.Location = New System.Drawing.Point(45, 95)
        Me.Label85.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(127, 35)
        Me.Label85.TabIndex = 39
        Me.Label85.Text = "Open/Box with Hinged Door/Open"
        Me.TripleHingedDoor_DrawerCombination_OBDO2_D18.BackColor = System.Drawing.Color.White
        Me.TripleHingedDoor_DrawerCombination_OBDO2_D18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TripleHingedDoor_DrawerCombination_OBDO2_D18.Image = CType(resources.GetObject("TripleHingedDoor_DrawerCombination_OBDO2_D18.Image"), System.Drawing.Image)
        Me.TripleHingedDoor_DrawerCombination_OBDO2_D18.Location = New System.Drawing.Point(45, 30)
        Me.TripleHingedDoor_DrawerCombination_OBDO2_D18.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TripleHingedDoor_DrawerCombination_OBDO2_D18.Name = "TripleHingedDoor_DrawerCombination_OBDO2_D18"
        Me.TripleHingedDoor_DrawerCombination_OBDO2_D18.Size = New System.Drawing.Size(126, 65)
        Me.TripleHingedDoor_DrawerCombination_OBDO2_D18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TripleHingedDoor_DrawerCombination_OBDO2_D18.TabIndex = 40
        Me.TripleHingedDoor_DrawerCombination_OBDO2_D18.TabStop = False
        Me.TripleHingedDoor_DrawerCombination_OBDO2_D18.Tag = "2"
        Me.HingedDoor_DrawerCombination_Trl_1H.Controls.Add(Me.Label87)
        Me.HingedDoor_DrawerCombination_Trl_1H.Controls.Add(Me.TripleHingedDoor_DrawerCombination_DLD1)
        Me.HingedDoor_DrawerCombination_Trl_1H.Controls.Add(Me.Label89)
        Me.HingedDoor_DrawerCombination_Trl_1H.Location = New System.Drawing.Point(1, 1)
        Me.HingedDoor_DrawerCombination_Trl_1H.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.HingedDoor_DrawerCombination_Trl_1H.Name = "HingedDoor_DrawerCombination_Trl_1H"
        Me.HingedDoor_DrawerCombination_Trl_1H.Size = New System.Drawing.Size(216, 354)
        Me.HingedDoor_DrawerCombination_Trl_1H.TabIndex = 53
        Me.Label87.AutoSize = True
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(78, 5)
        Me.Label87.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(60, 13)
        Me.Label87.TabIndex = 24
        Me.Label87.Text = "One-High"
        Me.TripleHingedDoor_DrawerCombination_DLD1.BackColor = System.Drawing.Color.White
        Me.TripleHingedDoor_DrawerCombination_DLD1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TripleHingedDoor_DrawerCombination_DLD1.Image = CType(resources.GetObject("TripleHingedDoor_DrawerCombination_DLD1.Image"), System.Drawing.Image)
        Me.TripleHingedDoor_DrawerCombination_DLD1.Location = New System.Drawing.Point(45, 30)
        Me.TripleHingedDoor_DrawerCombination_DLD1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TripleHingedDoor_DrawerCombination_DLD1.Name = "TripleHingedDoor_DrawerCombination_DLD1"
        Me.TripleHingedDoor_DrawerCombination_DLD1.Size = New System.Drawing.Size(126, 68)
        Me.TripleHingedDoor_DrawerCombination_DLD1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TripleHingedDoor_DrawerCombination_DLD1.TabIndex = 27
        Me.TripleHingedDoor_DrawerCombination_DLD1.TabStop = False
        Me.TripleHingedDoor_DrawerCombination_DLD1.Tag = "1"
        Me.Label89.Location = New System.Drawing.Point(18, 101)
        Me.Label89.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(180, 20)
        Me.Label89.TabIndex = 24
        Me.Label89.Text = "Hinged Door/Lateral/Hinged Door"
        Me.grpHight.Controls.Add(Me.optTwo)
        Me.grpHight.Controls.Add(Me.optOneOneHalf)
        Me.grpHight.Controls.Add(Me.Label137)
        Me.grpHight.Controls.Add(Me.optOne)
        Me.grpHight.Controls.Add(Me.cboWidth)
        Me.grpHight.Controls.Add(Me.Label113)
        Me.grpHight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpHight.Location = New System.Drawing.Point(2, 38)
        Me.grpHight.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.grpHight.Name = "grpHight"
        Me.grpHight.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.grpHight.Size = New System.Drawing.Size(238, 70)
        Me.grpHight.TabIndex = 56
        Me.grpHight.TabStop = False
        Me.grpHight.Text = "Base Unit Size"
        Me.optTwo.AutoSize = True
        Me.optTwo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTwo.Location = New System.Drawing.Point(188, 18)
        Me.optTwo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.optTwo.Name = "optTwo"
        Me.optTwo.Size = New System.Drawing.Size(42, 17)
        Me.optTwo.TabIndex = 55
        Me.optTwo.Text = "2 H"
        Me.optTwo.UseVisualStyleBackColor = True
        Me.optOneOneHalf.AutoSize = True
        Me.optOneOneHalf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOneOneHalf.Location = New System.Drawing.Point(109, 18)
        Me.optOneOneHalf.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.optOneOneHalf.Name = "optOneOneHalf"
        Me.optOneOneHalf.Size = New System.Drawing.Size(65, 17)
        Me.optOneOneHalf.TabIndex = 54
        Me.optOneOneHalf.Text = "1  1/2 H"
        Me.optOneOneHalf.UseVisualStyleBackColor = True
        Me.Label137.AutoSize = True
        Me.Label137.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.Location = New System.Drawing.Point(6, 20)
        Me.Label137.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(41, 13)
        Me.Label137.TabIndex = 59
        Me.Label137.Text = "Height:"
        Me.optOne.AutoSize = True
        Me.optOne.BackColor = System.Drawing.Color.White
        Me.optOne.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOne.Location = New System.Drawing.Point(50, 18)
        Me.optOne.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.optOne.Name = "optOne"
        Me.optOne.Size = New System.Drawing.Size(45, 17)
        Me.optOne.TabIndex = 53
        Me.optOne.Text = "1  H"
        Me.optOne.UseVisualStyleBackColor = False
        Me.cboWidth.DropDownHeight = 250
        Me.cboWidth.Enabled = False
        Me.cboWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboWidth.FormattingEnabled = True
        Me.cboWidth.IntegralHeight = False
        Me.cboWidth.Items.AddRange(New Object() {"24", "30", "36", "42", "48", "60", "72"})
        Me.cboWidth.Location = New System.Drawing.Point(146, 41)
        Me.cboWidth.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboWidth.Name = "cboWidth"
        Me.cboWidth.Size = New System.Drawing.Size(84, 21)
        Me.cboWidth.TabIndex = 57
        Me.Label113.AutoSize = True
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.Location = New System.Drawing.Point(8, 45)
        Me.Label113.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(131, 13)
        Me.Label113.TabIndex = 58
        Me.Label113.Text = "Nominal Width (24"" - 72""):"
        Me.tabTop.BackColor = System.Drawing.Color.White
        Me.tabTop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabTop.Controls.Add(Me.Label169)
        Me.tabTop.Controls.Add(Me.grpWood)
        Me.tabTop.Controls.Add(Me.grpLaminate)
        Me.tabTop.Location = New System.Drawing.Point(4, 25)
        Me.tabTop.Name = "tabTop"
        Me.tabTop.Size = New System.Drawing.Size(246, 551)
        Me.tabTop.TabIndex = 3
        Me.tabTop.Text = "Top"
        Me.ToolTip.SetToolTip(Me.tabTop, "Storage Top")
        Me.tabTop.ToolTipText = "Storage Top"
        Me.Label169.AutoSize = True
        Me.Label169.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.Location = New System.Drawing.Point(45, 10)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(154, 13)
        Me.Label169.TabIndex = 65
        Me.Label169.Text = "Storage Top (24"" - 96"" w)"
        Me.grpWood.Controls.Add(Me.StorageTop_WKG)
        Me.grpWood.Controls.Add(Me.Label150)
        Me.grpWood.Controls.Add(Me.StorageTop_WJG)
        Me.grpWood.Controls.Add(Me.Label148)
        Me.grpWood.Controls.Add(Me.StorageTop_WKS)
        Me.grpWood.Controls.Add(Me.StorageTop_WJS)
        Me.grpWood.Controls.Add(Me.Label136)
        Me.grpWood.Controls.Add(Me.Label164)
        Me.grpWood.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpWood.Location = New System.Drawing.Point(2, 42)
        Me.grpWood.Name = "grpWood"
        Me.grpWood.Size = New System.Drawing.Size(238, 125)
        Me.grpWood.TabIndex = 23
        Me.grpWood.TabStop = False
        Me.grpWood.Text = "Veneer Storage Top"
        Me.StorageTop_WKG.BackColor = System.Drawing.Color.White
        Me.StorageTop_WKG.Cursor = System.Windows.Forms.Cursors.Default
        Me.StorageTop_WKG.Image = CType(resources.GetObject("StorageTop_WKG.Image"), System.Drawing.Image)
        Me.StorageTop_WKG.Location = New System.Drawing.Point(125, 33)
        Me.StorageTop_WKG.Name = "StorageTop_WKG"
        Me.StorageTop_WKG.Size = New System.Drawing.Size(100, 50)
        Me.StorageTop_WKG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.StorageTop_WKG.TabIndex = 24
        Me.StorageTop_WKG.TabStop = False
        Me.StorageTop_WKG.Tag = "WKG"
        Me.Label150.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.Location = New System.Drawing.Point(140, 86)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(95, 34)
        Me.Label150.TabIndex = 25
        Me.Label150.Text = "Wood Edgeband, Green Core"
        Me.StorageTop_WJG.BackColor = System.Drawing.Color.White
        Me.StorageTop_WJG.Cursor = System.Windows.Forms.Cursors.Default
        Me.StorageTop_WJG.Image = CType(resources.GetObject("StorageTop_WJG.Image"), System.Drawing.Image)
        Me.StorageTop_WJG.Location = New System.Drawing.Point(140, 133)
        Me.StorageTop_WJG.Name = "StorageTop_WJG"
        Me.StorageTop_WJG.Size = New System.Drawing.Size(100, 50)
        Me.StorageTop_WJG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.StorageTop_WJG.TabIndex = 20
        Me.StorageTop_WJG.TabStop = False
        Me.StorageTop_WJG.Tag = "WJG"
        Me.StorageTop_WJG.Visible = False
        Me.Label148.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.Location = New System.Drawing.Point(140, 186)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(95, 34)
        Me.Label148.TabIndex = 21
        Me.Label148.Text = "Standard Edgeband, Green Core"
        Me.StorageTop_WKS.BackColor = System.Drawing.Color.White
        Me.StorageTop_WKS.Cursor = System.Windows.Forms.Cursors.Default
        Me.StorageTop_WKS.Image = CType(resources.GetObject("StorageTop_WKS.Image"), System.Drawing.Image)
        Me.StorageTop_WKS.Location = New System.Drawing.Point(11, 33)
        Me.StorageTop_WKS.Name = "StorageTop_WKS"
        Me.StorageTop_WKS.Size = New System.Drawing.Size(100, 50)
        Me.StorageTop_WKS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.StorageTop_WKS.TabIndex = 22
        Me.StorageTop_WKS.TabStop = False
        Me.StorageTop_WKS.Tag = "WKS"
        Me.StorageTop_WJS.BackColor = System.Drawing.Color.White
        Me.StorageTop_WJS.Cursor = System.Windows.Forms.Cursors.Default
        Me.StorageTop_WJS.Image = CType(resources.GetObject("StorageTop_WJS.Image"), System.Drawing.Image)
        Me.StorageTop_WJS.Location = New System.Drawing.Point(12, 133)
        Me.StorageTop_WJS.Name = "StorageTop_WJS"
        Me.StorageTop_WJS.Size = New System.Drawing.Size(100, 50)
        Me.StorageTop_WJS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.StorageTop_WJS.TabIndex = 18
        Me.StorageTop_WJS.TabStop = False
        Me.StorageTop_WJS.Tag = "WJS"
        Me.StorageTop_WJS.Visible = False
        Me.Label136.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.Location = New System.Drawing.Point(12, 186)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(95, 34)
        Me.Label136.TabIndex = 19
        Me.Label136.Text = "Standard Edgeband, Standard Core"
        Me.Label164.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.Location = New System.Drawing.Point(12, 86)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(95, 34)
        Me.Label164.TabIndex = 23
        Me.Label164.Text = "Wood Edgeband, Standard Core"
        Me.grpLaminate.Controls.Add(Me.StorageTop_LKG)
        Me.grpLaminate.Controls.Add(Me.Label145)
        Me.grpLaminate.Controls.Add(Me.StorageTop_LKS)
        Me.grpLaminate.Controls.Add(Me.Label147)
        Me.grpLaminate.Controls.Add(Me.StorageTop_LJG)
        Me.grpLaminate.Controls.Add(Me.Label167)
        Me.grpLaminate.Controls.Add(Me.StorageTop_LJS)
        Me.grpLaminate.Controls.Add(Me.Label168)
        Me.grpLaminate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLaminate.Location = New System.Drawing.Point(2, 175)
        Me.grpLaminate.Name = "grpLaminate"
        Me.grpLaminate.Size = New System.Drawing.Size(238, 138)
        Me.grpLaminate.TabIndex = 64
        Me.grpLaminate.TabStop = False
        Me.grpLaminate.Text = "Laminate Storage Top"
        Me.StorageTop_LKG.BackColor = System.Drawing.Color.White
        Me.StorageTop_LKG.Cursor = System.Windows.Forms.Cursors.Default
        Me.StorageTop_LKG.Image = CType(resources.GetObject("StorageTop_LKG.Image"), System.Drawing.Image)
        Me.StorageTop_LKG.Location = New System.Drawing.Point(139, 139)
        Me.StorageTop_LKG.Name = "StorageTop_LKG"
        Me.StorageTop_LKG.Size = New System.Drawing.Size(100, 50)
        Me.StorageTop_LKG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.StorageTop_LKG.TabIndex = 32
        Me.StorageTop_LKG.TabStop = False
        Me.StorageTop_LKG.Tag = "LKG"
        Me.StorageTop_LKG.Visible = False
        Me.Label145.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.Location = New System.Drawing.Point(139, 192)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(95, 34)
        Me.Label145.TabIndex = 33
        Me.Label145.Text = "Wood Edgeband, Green Core"
        Me.StorageTop_LKS.BackColor = System.Drawing.Color.White
        Me.StorageTop_LKS.Cursor = System.Windows.Forms.Cursors.Default
        Me.StorageTop_LKS.Image = CType(resources.GetObject("StorageTop_LKS.Image"), System.Drawing.Image)
        Me.StorageTop_LKS.Location = New System.Drawing.Point(11, 139)
        Me.StorageTop_LKS.Name = "StorageTop_LKS"
        Me.StorageTop_LKS.Size = New System.Drawing.Size(100, 50)
        Me.StorageTop_LKS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.StorageTop_LKS.TabIndex = 30
        Me.StorageTop_LKS.TabStop = False
        Me.StorageTop_LKS.Tag = "LKS"
        Me.StorageTop_LKS.Visible = False
        Me.Label147.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.Location = New System.Drawing.Point(11, 192)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(95, 34)
        Me.Label147.TabIndex = 31
        Me.Label147.Text = "Wood Edgeband, Standard Core"
        Me.StorageTop_LJG.BackColor = System.Drawing.Color.White
        Me.StorageTop_LJG.Cursor = System.Windows.Forms.Cursors.Default
        Me.StorageTop_LJG.Image = CType(resources.GetObject("StorageTop_LJG.Image"), System.Drawing.Image)
        Me.StorageTop_LJG.Location = New System.Drawing.Point(125, 33)
        Me.StorageTop_LJG.Name = "StorageTop_LJG"
        Me.StorageTop_LJG.Size = New System.Drawing.Size(100, 50)
        Me.StorageTop_LJG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.StorageTop_LJG.TabIndex = 28
        Me.StorageTop_LJG.TabStop = False
        Me.StorageTop_LJG.Tag = "LJG"
        Me.Label167.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.Location = New System.Drawing.Point(125, 86)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(105, 50)
        Me.Label167.TabIndex = 29
        Me.Label167.Text = "Laminate, Edgeband,       Green Core"
        Me.StorageTop_LJS.BackColor = System.Drawing.Color.White
        Me.StorageTop_LJS.Cursor = System.Windows.Forms.Cursors.Default
        Me.StorageTop_LJS.Image = CType(resources.GetObject("StorageTop_LJS.Image"), System.Drawing.Image)
        Me.StorageTop_LJS.Location = New System.Drawing.Point(11, 33)
        Me.StorageTop_LJS.Name = "StorageTop_LJS"
        Me.StorageTop_LJS.Size = New System.Drawing.Size(100, 50)
        Me.StorageTop_LJS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.StorageTop_LJS.TabIndex = 26
        Me.StorageTop_LJS.TabStop = False
        Me.StorageTop_LJS.Tag = "LJS"
    End Sub

End Class
