Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuilder))
        '
        'Ex_Special_1
        '
        Me.Ex_Special_1.Location = New System.Drawing.Point(15, 59)
        Me.Ex_Special_1.Name = "Ex_Special_1"
        Me.Ex_Special_1.Size = New System.Drawing.Size(115, 48)
        Me.Ex_Special_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Special_1.TabIndex = 9
        Me.Ex_Special_1.TabStop = False
        Me.Ex_Special_1.Tag = "1"
        '
        'Ex_Special_0
        '
        Me.Ex_Special_0.Image = CType(resources.GetObject("Ex_Special_0.Image"), System.Drawing.Image)
        Me.Ex_Special_0.Location = New System.Drawing.Point(15, 10)
        Me.Ex_Special_0.Name = "Ex_Special_0"
        Me.Ex_Special_0.Size = New System.Drawing.Size(115, 24)
        Me.Ex_Special_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Special_0.TabIndex = 8
        Me.Ex_Special_0.TabStop = False
        Me.Ex_Special_0.Tag = "0"
        '
        'Tab_Page4
        '
        Me.Tab_Page4.Controls.Add(Me.TabPage9)
        Me.Tab_Page4.Location = New System.Drawing.Point(376, 61)
        Me.Tab_Page4.Name = "Tab_Page4"
        Me.Tab_Page4.Padding = New System.Drawing.Point(67, 3)
        Me.Tab_Page4.SelectedIndex = 0
        Me.Tab_Page4.Size = New System.Drawing.Size(292, 390)
        Me.Tab_Page4.TabIndex = 36
        Me.Tab_Page4.TabStop = False
        Me.Tab_Page4.Tag = "4"
        '
        'TabPage9
        '
        Me.TabPage9.AutoScroll = True
        Me.TabPage9.AutoScrollMargin = New System.Drawing.Size(17, 0)
        Me.TabPage9.BackColor = System.Drawing.Color.White
        Me.TabPage9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage9.Controls.Add(Me.Label95)
        Me.TabPage9.Controls.Add(Me.Ex_WoodSet_7)
        Me.TabPage9.Controls.Add(Me.Label51)
        Me.TabPage9.Controls.Add(Me.Ex_WoodSet_6)
        Me.TabPage9.Controls.Add(Me.Label54)
        Me.TabPage9.Controls.Add(Me.Ex_WoodSet_5)
        Me.TabPage9.Controls.Add(Me.Label45)
        Me.TabPage9.Controls.Add(Me.Ex_WoodSet_4)
        Me.TabPage9.Controls.Add(Me.Label22)
        Me.TabPage9.Controls.Add(Me.Ex_WoodSet_3)
        Me.TabPage9.Controls.Add(Me.Label13)
        Me.TabPage9.Controls.Add(Me.Ex_WoodSet_2)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(284, 364)
        Me.TabPage9.TabIndex = 0
        Me.TabPage9.Text = "Matched Natural Wood Tile Set"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(595, 204)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(35, 13)
        Me.Label95.TabIndex = 21
        Me.Label95.Text = "64"" H"
        '
        'Ex_WoodSet_7
        '
        Me.Ex_WoodSet_7.Image = CType(resources.GetObject("Ex_WoodSet_7.Image"), System.Drawing.Image)
        Me.Ex_WoodSet_7.Location = New System.Drawing.Point(555, 10)
        Me.Ex_WoodSet_7.Name = "Ex_WoodSet_7"
        Me.Ex_WoodSet_7.Size = New System.Drawing.Size(115, 192)
        Me.Ex_WoodSet_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_WoodSet_7.TabIndex = 20
        Me.Ex_WoodSet_7.TabStop = False
        Me.Ex_WoodSet_7.Tag = "7"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(460, 180)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(35, 13)
        Me.Label51.TabIndex = 19
        Me.Label51.Text = "56"" H"
        '
        'Ex_WoodSet_6
        '
        Me.Ex_WoodSet_6.Image = CType(resources.GetObject("Ex_WoodSet_6.Image"), System.Drawing.Image)
        Me.Ex_WoodSet_6.Location = New System.Drawing.Point(420, 10)
        Me.Ex_WoodSet_6.Name = "Ex_WoodSet_6"
        Me.Ex_WoodSet_6.Size = New System.Drawing.Size(115, 168)
        Me.Ex_WoodSet_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_WoodSet_6.TabIndex = 18
        Me.Ex_WoodSet_6.TabStop = False
        Me.Ex_WoodSet_6.Tag = "6"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(325, 157)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(35, 13)
        Me.Label54.TabIndex = 17
        Me.Label54.Text = "48"" H"
        '
        'Ex_WoodSet_5
        '
        Me.Ex_WoodSet_5.Image = CType(resources.GetObject("Ex_WoodSet_5.Image"), System.Drawing.Image)
        Me.Ex_WoodSet_5.Location = New System.Drawing.Point(285, 10)
        Me.Ex_WoodSet_5.Name = "Ex_WoodSet_5"
        Me.Ex_WoodSet_5.Size = New System.Drawing.Size(115, 144)
        Me.Ex_WoodSet_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_WoodSet_5.TabIndex = 16
        Me.Ex_WoodSet_5.TabStop = False
        Me.Ex_WoodSet_5.Tag = "5"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(190, 132)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(35, 13)
        Me.Label45.TabIndex = 13
        Me.Label45.Text = "40"" H"
        '
        'Ex_WoodSet_4
        '
        Me.Ex_WoodSet_4.Image = CType(resources.GetObject("Ex_WoodSet_4.Image"), System.Drawing.Image)
        Me.Ex_WoodSet_4.Location = New System.Drawing.Point(150, 10)
        Me.Ex_WoodSet_4.Name = "Ex_WoodSet_4"
        Me.Ex_WoodSet_4.Size = New System.Drawing.Size(115, 120)
        Me.Ex_WoodSet_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_WoodSet_4.TabIndex = 12
        Me.Ex_WoodSet_4.TabStop = False
        Me.Ex_WoodSet_4.Tag = "4"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(53, 256)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(35, 13)
        Me.Label22.TabIndex = 11
        Me.Label22.Text = "32"" H"
        '
        'Ex_WoodSet_3
        '
        Me.Ex_WoodSet_3.Image = CType(resources.GetObject("Ex_WoodSet_3.Image"), System.Drawing.Image)
        Me.Ex_WoodSet_3.Location = New System.Drawing.Point(15, 160)
        Me.Ex_WoodSet_3.Name = "Ex_WoodSet_3"
        Me.Ex_WoodSet_3.Size = New System.Drawing.Size(115, 96)
        Me.Ex_WoodSet_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_WoodSet_3.TabIndex = 10
        Me.Ex_WoodSet_3.TabStop = False
        Me.Ex_WoodSet_3.Tag = "3"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(53, 85)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(35, 13)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "24"" H"
        '
        'Ex_WoodSet_2
        '
        Me.Ex_WoodSet_2.Image = CType(resources.GetObject("Ex_WoodSet_2.Image"), System.Drawing.Image)
        Me.Ex_WoodSet_2.Location = New System.Drawing.Point(15, 10)
        Me.Ex_WoodSet_2.Name = "Ex_WoodSet_2"
        Me.Ex_WoodSet_2.Size = New System.Drawing.Size(115, 72)
        Me.Ex_WoodSet_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_WoodSet_2.TabIndex = 8
        Me.Ex_WoodSet_2.TabStop = False
        Me.Ex_WoodSet_2.Tag = "2"
        '
        'Tab_Page8
        '
        Me.Tab_Page8.Controls.Add(Me.TabPage17)
        Me.Tab_Page8.Location = New System.Drawing.Point(376, 61)
        Me.Tab_Page8.Name = "Tab_Page8"
        Me.Tab_Page8.Padding = New System.Drawing.Point(112, 3)
        Me.Tab_Page8.SelectedIndex = 0
        Me.Tab_Page8.Size = New System.Drawing.Size(292, 390)
        Me.Tab_Page8.TabIndex = 40
        Me.Tab_Page8.TabStop = False
        '
        'Tab_Page5
        '
        Me.Tab_Page5.Controls.Add(Me.TabPage1)
        Me.Tab_Page5.Controls.Add(Me.TabPage6)
        Me.Tab_Page5.Location = New System.Drawing.Point(376, 61)
        Me.Tab_Page5.Name = "Tab_Page5"
        Me.Tab_Page5.Padding = New System.Drawing.Point(7, 3)
        Me.Tab_Page5.SelectedIndex = 0
        Me.Tab_Page5.Size = New System.Drawing.Size(292, 390)
        Me.Tab_Page5.TabIndex = 32
        '
        'Tab_Page9
        '
        Me.Tab_Page9.Controls.Add(Me.TabPage12)
        Me.Tab_Page9.Controls.Add(Me.TabPage11)
        Me.Tab_Page9.Location = New System.Drawing.Point(376, 61)
        Me.Tab_Page9.Name = "Tab_Page9"
        Me.Tab_Page9.Padding = New System.Drawing.Point(14, 3)
        Me.Tab_Page9.SelectedIndex = 0
        Me.Tab_Page9.Size = New System.Drawing.Size(292, 390)
        Me.Tab_Page9.TabIndex = 43
        Me.Tab_Page9.TabStop = False
        '
        'TabPage12
        '
        Me.TabPage12.AutoScroll = True
        Me.TabPage12.BackColor = System.Drawing.Color.White
        Me.TabPage12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage12.Controls.Add(Me.Label104)
        Me.TabPage12.Controls.Add(Me.Ex_Fab_Green7)
        Me.TabPage12.Controls.Add(Me.Label84)
        Me.TabPage12.Controls.Add(Me.Ex_Fab_Green0)
        Me.TabPage12.Controls.Add(Me.Label86)
        Me.TabPage12.Controls.Add(Me.Ex_Fab_Green1)
        Me.TabPage12.Controls.Add(Me.Label87)
        Me.TabPage12.Controls.Add(Me.Ex_Fab_Green2)
        Me.TabPage12.Controls.Add(Me.Label90)
        Me.TabPage12.Controls.Add(Me.Ex_Fab_Green3)
        Me.TabPage12.Controls.Add(Me.Label91)
        Me.TabPage12.Controls.Add(Me.Ex_Fab_Green4)
        Me.TabPage12.Controls.Add(Me.Label92)
        Me.TabPage12.Controls.Add(Me.Ex_Fab_Green5)
        Me.TabPage12.Controls.Add(Me.Label93)
        Me.TabPage12.Controls.Add(Me.Ex_Fab_Green6)
        Me.TabPage12.Controls.Add(Me.Label94)
        Me.TabPage12.Controls.Add(Me.Ex_Fab_Green8)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(284, 364)
        Me.TabPage12.TabIndex = 1
        Me.TabPage12.Text = "Fabric Green Tiles"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(595, 228)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(35, 13)
        Me.Label104.TabIndex = 61
        Me.Label104.Text = "72"" H"
        '
        'Ex_Fab_Green7
        '
        Me.Ex_Fab_Green7.Image = CType(resources.GetObject("Ex_Fab_Green7.Image"), System.Drawing.Image)
        Me.Ex_Fab_Green7.Location = New System.Drawing.Point(420, 10)
        Me.Ex_Fab_Green7.Name = "Ex_Fab_Green7"
        Me.Ex_Fab_Green7.Size = New System.Drawing.Size(115, 192)
        Me.Ex_Fab_Green7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Fab_Green7.TabIndex = 58
        Me.Ex_Fab_Green7.TabStop = False
        Me.Ex_Fab_Green7.Tag = "7"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(460, 203)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(35, 13)
        Me.Label84.TabIndex = 59
        Me.Label84.Text = "64"" H"
        '
        'Ex_Fab_Green0
        '
        Me.Ex_Fab_Green0.Image = CType(resources.GetObject("Ex_Fab_Green0.Image"), System.Drawing.Image)
        Me.Ex_Fab_Green0.Location = New System.Drawing.Point(15, 10)
        Me.Ex_Fab_Green0.Name = "Ex_Fab_Green0"
        Me.Ex_Fab_Green0.Size = New System.Drawing.Size(115, 24)
        Me.Ex_Fab_Green0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Fab_Green0.TabIndex = 44
        Me.Ex_Fab_Green0.TabStop = False
        Me.Ex_Fab_Green0.Tag = "0"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(325, 180)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(35, 13)
        Me.Label86.TabIndex = 57
        Me.Label86.Text = "56"" H"
        '
        'Ex_Fab_Green1
        '
        Me.Ex_Fab_Green1.Image = CType(resources.GetObject("Ex_Fab_Green1.Image"), System.Drawing.Image)
        Me.Ex_Fab_Green1.Location = New System.Drawing.Point(15, 59)
        Me.Ex_Fab_Green1.Name = "Ex_Fab_Green1"
        Me.Ex_Fab_Green1.Size = New System.Drawing.Size(115, 48)
        Me.Ex_Fab_Green1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Fab_Green1.TabIndex = 45
        Me.Ex_Fab_Green1.TabStop = False
        Me.Ex_Fab_Green1.Tag = "1"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(190, 327)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(35, 13)
        Me.Label87.TabIndex = 56
        Me.Label87.Text = "48"" H"
        '
        'Ex_Fab_Green2
        '
        Me.Ex_Fab_Green2.Image = CType(resources.GetObject("Ex_Fab_Green2.Image"), System.Drawing.Image)
        Me.Ex_Fab_Green2.Location = New System.Drawing.Point(15, 132)
        Me.Ex_Fab_Green2.Name = "Ex_Fab_Green2"
        Me.Ex_Fab_Green2.Size = New System.Drawing.Size(115, 72)
        Me.Ex_Fab_Green2.TabIndex = 46
        Me.Ex_Fab_Green2.TabStop = False
        Me.Ex_Fab_Green2.Tag = "2"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(190, 134)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(35, 13)
        Me.Label90.TabIndex = 55
        Me.Label90.Text = "40"" H"
        '
        'Ex_Fab_Green3
        '
        Me.Ex_Fab_Green3.Image = CType(resources.GetObject("Ex_Fab_Green3.Image"), System.Drawing.Image)
        Me.Ex_Fab_Green3.Location = New System.Drawing.Point(15, 229)
        Me.Ex_Fab_Green3.Name = "Ex_Fab_Green3"
        Me.Ex_Fab_Green3.Size = New System.Drawing.Size(115, 96)
        Me.Ex_Fab_Green3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Fab_Green3.TabIndex = 47
        Me.Ex_Fab_Green3.TabStop = False
        Me.Ex_Fab_Green3.Tag = "3"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(53, 327)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(35, 13)
        Me.Label91.TabIndex = 51
        Me.Label91.Text = "32"" H"
        '
        'Ex_Fab_Green4
        '
        Me.Ex_Fab_Green4.BackColor = System.Drawing.Color.White
        Me.Ex_Fab_Green4.Image = CType(resources.GetObject("Ex_Fab_Green4.Image"), System.Drawing.Image)
        Me.Ex_Fab_Green4.Location = New System.Drawing.Point(150, 10)
        Me.Ex_Fab_Green4.Name = "Ex_Fab_Green4"
        Me.Ex_Fab_Green4.Size = New System.Drawing.Size(115, 120)
        Me.Ex_Fab_Green4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Fab_Green4.TabIndex = 52
        Me.Ex_Fab_Green4.TabStop = False
        Me.Ex_Fab_Green4.Tag = "4"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(53, 205)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(35, 13)
        Me.Label92.TabIndex = 50
        Me.Label92.Text = "24"" H"
        '
        'Ex_Fab_Green5
        '
        Me.Ex_Fab_Green5.Image = CType(resources.GetObject("Ex_Fab_Green5.Image"), System.Drawing.Image)
        Me.Ex_Fab_Green5.Location = New System.Drawing.Point(150, 182)
        Me.Ex_Fab_Green5.Name = "Ex_Fab_Green5"
        Me.Ex_Fab_Green5.Size = New System.Drawing.Size(115, 144)
        Me.Ex_Fab_Green5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Fab_Green5.TabIndex = 53
        Me.Ex_Fab_Green5.TabStop = False
        Me.Ex_Fab_Green5.Tag = "5"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(53, 110)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(35, 13)
        Me.Label93.TabIndex = 49
        Me.Label93.Text = "16"" H"
        '
        'Ex_Fab_Green6
        '
        Me.Ex_Fab_Green6.Image = CType(resources.GetObject("Ex_Fab_Green6.Image"), System.Drawing.Image)
        Me.Ex_Fab_Green6.Location = New System.Drawing.Point(285, 10)
        Me.Ex_Fab_Green6.Name = "Ex_Fab_Green6"
        Me.Ex_Fab_Green6.Size = New System.Drawing.Size(115, 168)
        Me.Ex_Fab_Green6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Fab_Green6.TabIndex = 54
        Me.Ex_Fab_Green6.TabStop = False
        Me.Ex_Fab_Green6.Tag = "6"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(53, 37)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(29, 13)
        Me.Label94.TabIndex = 48
        Me.Label94.Text = "8"" H"
        '
        'Ex_Fab_Green8
        '
        Me.Ex_Fab_Green8.Image = CType(resources.GetObject("Ex_Fab_Green8.Image"), System.Drawing.Image)
        Me.Ex_Fab_Green8.Location = New System.Drawing.Point(558, 10)
        Me.Ex_Fab_Green8.Name = "Ex_Fab_Green8"
        Me.Ex_Fab_Green8.Size = New System.Drawing.Size(115, 216)
        Me.Ex_Fab_Green8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Fab_Green8.TabIndex = 60
        Me.Ex_Fab_Green8.TabStop = False
        Me.Ex_Fab_Green8.Tag = "8"
        '
        'TabPage11
        '
        Me.TabPage11.AutoScrollMargin = New System.Drawing.Size(15, 0)
        Me.TabPage11.BackColor = System.Drawing.Color.White
        Me.TabPage11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage11.Controls.Add(Me.Label115)
        Me.TabPage11.Controls.Add(Me.Label116)
        Me.TabPage11.Controls.Add(Me.Label117)
        Me.TabPage11.Controls.Add(Me.Label118)
        Me.TabPage11.Controls.Add(Me.Label80)
        Me.TabPage11.Controls.Add(Me.Label81)
        Me.TabPage11.Controls.Add(Me.Label57)
        Me.TabPage11.Controls.Add(Me.Ex_Fab_Green_Tech6)
        Me.TabPage11.Controls.Add(Me.Ex_Fab_Green_Tech3)
        Me.TabPage11.Controls.Add(Me.Ex_Fab_Green_Tech5)
        Me.TabPage11.Controls.Add(Me.Ex_Fab_Green_Tech2)
        Me.TabPage11.Controls.Add(Me.Ex_Fab_Green_Tech4)
        Me.TabPage11.Controls.Add(Me.Ex_Fab_Green_Tech1)
        Me.TabPage11.Controls.Add(Me.PictureBox1)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(284, 364)
        Me.TabPage11.TabIndex = 0
        Me.TabPage11.Text = "Fabric Green Technology Tiles"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(190, 343)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(35, 13)
        Me.Label115.TabIndex = 69
        Me.Label115.Text = "32"" H"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(53, 294)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(35, 13)
        Me.Label116.TabIndex = 68
        Me.Label116.Text = "16"" H"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(190, 225)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(35, 13)
        Me.Label117.TabIndex = 65
        Me.Label117.Text = "32"" H"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(53, 177)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(35, 13)
        Me.Label118.TabIndex = 64
        Me.Label118.Text = "16"" H"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(190, 107)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(35, 13)
        Me.Label80.TabIndex = 49
        Me.Label80.Text = "32"" H"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(53, 60)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(35, 13)
        Me.Label81.TabIndex = 48
        Me.Label81.Text = "16"" H"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(595, 228)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(35, 13)
        Me.Label57.TabIndex = 45
        Me.Label57.Text = "72"" H"
        '
        'Ex_Fab_Green_Tech6
        '
        Me.Ex_Fab_Green_Tech6.Image = CType(resources.GetObject("Ex_Fab_Green_Tech6.Image"), System.Drawing.Image)
        Me.Ex_Fab_Green_Tech6.Location = New System.Drawing.Point(150, 244)
        Me.Ex_Fab_Green_Tech6.Name = "Ex_Fab_Green_Tech6"
        Me.Ex_Fab_Green_Tech6.Size = New System.Drawing.Size(115, 96)
        Me.Ex_Fab_Green_Tech6.TabIndex = 67
        Me.Ex_Fab_Green_Tech6.TabStop = False
        Me.Ex_Fab_Green_Tech6.Tag = "3"
        '
        'Ex_Fab_Green_Tech3
        '
        Me.Ex_Fab_Green_Tech3.Image = CType(resources.GetObject("Ex_Fab_Green_Tech3.Image"), System.Drawing.Image)
        Me.Ex_Fab_Green_Tech3.Location = New System.Drawing.Point(15, 244)
        Me.Ex_Fab_Green_Tech3.Name = "Ex_Fab_Green_Tech3"
        Me.Ex_Fab_Green_Tech3.Size = New System.Drawing.Size(115, 48)
        Me.Ex_Fab_Green_Tech3.TabIndex = 66
        Me.Ex_Fab_Green_Tech3.TabStop = False
        Me.Ex_Fab_Green_Tech3.Tag = "1"
        '
        'Ex_Fab_Green_Tech5
        '
        Me.Ex_Fab_Green_Tech5.Image = CType(resources.GetObject("Ex_Fab_Green_Tech5.Image"), System.Drawing.Image)
        Me.Ex_Fab_Green_Tech5.Location = New System.Drawing.Point(150, 127)
        Me.Ex_Fab_Green_Tech5.Name = "Ex_Fab_Green_Tech5"
        Me.Ex_Fab_Green_Tech5.Size = New System.Drawing.Size(115, 96)
        Me.Ex_Fab_Green_Tech5.TabIndex = 63
        Me.Ex_Fab_Green_Tech5.TabStop = False
        Me.Ex_Fab_Green_Tech5.Tag = "3"
        '
        'Ex_Fab_Green_Tech2
        '
        Me.Ex_Fab_Green_Tech2.Image = CType(resources.GetObject("Ex_Fab_Green_Tech2.Image"), System.Drawing.Image)
        Me.Ex_Fab_Green_Tech2.Location = New System.Drawing.Point(15, 127)
        Me.Ex_Fab_Green_Tech2.Name = "Ex_Fab_Green_Tech2"
        Me.Ex_Fab_Green_Tech2.Size = New System.Drawing.Size(115, 48)
        Me.Ex_Fab_Green_Tech2.TabIndex = 62
        Me.Ex_Fab_Green_Tech2.TabStop = False
        Me.Ex_Fab_Green_Tech2.Tag = "1"
        '
        'Ex_Fab_Green_Tech4
        '
        Me.Ex_Fab_Green_Tech4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Ex_Fab_Green_Tech4.Image = CType(resources.GetObject("Ex_Fab_Green_Tech4.Image"), System.Drawing.Image)
        Me.Ex_Fab_Green_Tech4.Location = New System.Drawing.Point(150, 10)
        Me.Ex_Fab_Green_Tech4.Name = "Ex_Fab_Green_Tech4"
        Me.Ex_Fab_Green_Tech4.Size = New System.Drawing.Size(115, 96)
        Me.Ex_Fab_Green_Tech4.TabIndex = 47
        Me.Ex_Fab_Green_Tech4.TabStop = False
        Me.Ex_Fab_Green_Tech4.Tag = "3"
        '
        'Ex_Fab_Green_Tech1
        '
        Me.Ex_Fab_Green_Tech1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Ex_Fab_Green_Tech1.Image = CType(resources.GetObject("Ex_Fab_Green_Tech1.Image"), System.Drawing.Image)
        Me.Ex_Fab_Green_Tech1.Location = New System.Drawing.Point(15, 10)
        Me.Ex_Fab_Green_Tech1.Name = "Ex_Fab_Green_Tech1"
        Me.Ex_Fab_Green_Tech1.Size = New System.Drawing.Size(115, 48)
        Me.Ex_Fab_Green_Tech1.TabIndex = 46
        Me.Ex_Fab_Green_Tech1.TabStop = False
        Me.Ex_Fab_Green_Tech1.Tag = "1"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(558, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(115, 216)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 44
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Tag = "8"
        '
        'mnuCRemoveTop
        '
        Me.mnuCRemoveTop.Image = CType(resources.GetObject("mnuCRemoveTop.Image"), System.Drawing.Image)
        Me.mnuCRemoveTop.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCRemoveTop.Name = "mnuCRemoveTop"
        Me.mnuCRemoveTop.Size = New System.Drawing.Size(200, 22)
        Me.mnuCRemoveTop.Text = "Remove Top Stacker"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(197, 6)
        '
        'mnuPopupPanel
        '
        Me.mnuPopupPanel.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCPanel, Me.mnuCatalogView_Panel, Me.ToolStripSeparator10, Me.mnuCRemoveTop, Me.mnuCRemoveAll, Me.mnuCClearAll, Me.ToolStripSeparator8, Me.mnuCMatch, Me.ToolStripSeparator9, Me.mnuCProperties})
        Me.mnuPopupPanel.Name = "mnuPopupPanel"
        Me.mnuPopupPanel.Size = New System.Drawing.Size(201, 176)
        '
        'mnuCPanel
        '
        Me.mnuCPanel.Image = CType(resources.GetObject("mnuCPanel.Image"), System.Drawing.Image)
        Me.mnuCPanel.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCPanel.Name = "mnuCPanel"
        Me.mnuCPanel.Size = New System.Drawing.Size(200, 22)
        Me.mnuCPanel.Text = "Panel Options"
        '
        'mnuCatalogView_Panel
        '
        Me.mnuCatalogView_Panel.Image = CType(resources.GetObject("mnuCatalogView_Panel.Image"), System.Drawing.Image)
        Me.mnuCatalogView_Panel.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCatalogView_Panel.Name = "mnuCatalogView_Panel"
        Me.mnuCatalogView_Panel.Size = New System.Drawing.Size(200, 22)
        Me.mnuCatalogView_Panel.Text = "Catalog View"
        Me.mnuCatalogView_Panel.ToolTipText = "select options from catalog"
        '
        'mnuCRemoveAll
        '
        Me.mnuCRemoveAll.Image = CType(resources.GetObject("mnuCRemoveAll.Image"), System.Drawing.Image)
        Me.mnuCRemoveAll.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCRemoveAll.Name = "mnuCRemoveAll"
        Me.mnuCRemoveAll.Size = New System.Drawing.Size(200, 22)
        Me.mnuCRemoveAll.Text = "Remove All Stacker"
        '
        'mnuCClearAll
        '
        Me.mnuCClearAll.Image = CType(resources.GetObject("mnuCClearAll.Image"), System.Drawing.Image)
        Me.mnuCClearAll.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCClearAll.Name = "mnuCClearAll"
        Me.mnuCClearAll.Size = New System.Drawing.Size(200, 22)
        Me.mnuCClearAll.Text = "Clear All Tiles"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(197, 6)
        '
        'mnuCMatch
        '
        Me.mnuCMatch.Image = CType(resources.GetObject("mnuCMatch.Image"), System.Drawing.Image)
        Me.mnuCMatch.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCMatch.Name = "mnuCMatch"
        Me.mnuCMatch.Size = New System.Drawing.Size(200, 22)
        Me.mnuCMatch.Text = "Match Inside to Outside"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(197, 6)
        '
        'mnuCProperties
        '
        Me.mnuCProperties.Image = CType(resources.GetObject("mnuCProperties.Image"), System.Drawing.Image)
        Me.mnuCProperties.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCProperties.Name = "mnuCProperties"
        Me.mnuCProperties.Size = New System.Drawing.Size(200, 22)
        Me.mnuCProperties.Text = "Properties"
        '
        'btExit
        '
        Me.btExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btExit.Image = CType(resources.GetObject("btExit.Image"), System.Drawing.Image)
        Me.btExit.ImageTransparentColor = System.Drawing.Color.White
        Me.btExit.Name = "btExit"
        Me.btExit.Size = New System.Drawing.Size(23, 22)
        Me.btExit.Tag = "Exit"
        Me.btExit.ToolTipText = "Exit"
        '
        'Ex_Laminate1
        '
        Me.Ex_Laminate1.ContextMenuStrip = Me.mnuPopupTile
        Me.Ex_Laminate1.Image = CType(resources.GetObject("Ex_Laminate1.Image"), System.Drawing.Image)
        Me.Ex_Laminate1.Location = New System.Drawing.Point(15, 59)
        Me.Ex_Laminate1.Name = "Ex_Laminate1"
        Me.Ex_Laminate1.Size = New System.Drawing.Size(115, 48)
        Me.Ex_Laminate1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Laminate1.TabIndex = 55
        Me.Ex_Laminate1.TabStop = False
        Me.Ex_Laminate1.Tag = "1"
        '
        'mnuPopupTile
        '
        Me.mnuPopupTile.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTileColor, Me.mnuCatalogView_Tile, Me.mnuInsertTile, Me.mnuDeleteTile, Me.ToolStripSeparator11, Me.mnuTileProperties})
        Me.mnuPopupTile.Name = "mnuPopupTile"
        Me.mnuPopupTile.Size = New System.Drawing.Size(144, 120)
        '
        'mnuTileColor
        '
        Me.mnuTileColor.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTileToDefault, Me.mnuDefaultToTile, Me.ToolStripSeparator12, Me.mnuEditColor})
        Me.mnuTileColor.Image = CType(resources.GetObject("mnuTileColor.Image"), System.Drawing.Image)
        Me.mnuTileColor.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTileColor.Name = "mnuTileColor"
        Me.mnuTileColor.Size = New System.Drawing.Size(143, 22)
        Me.mnuTileColor.Text = "Tile Color"
        '
        'mnuTileToDefault
        '
        Me.mnuTileToDefault.Image = CType(resources.GetObject("mnuTileToDefault.Image"), System.Drawing.Image)
        Me.mnuTileToDefault.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTileToDefault.Name = "mnuTileToDefault"
        Me.mnuTileToDefault.Size = New System.Drawing.Size(199, 22)
        Me.mnuTileToDefault.Text = "Set Tile to Default Color"
        '
        'mnuDefaultToTile
        '
        Me.mnuDefaultToTile.Image = CType(resources.GetObject("mnuDefaultToTile.Image"), System.Drawing.Image)
        Me.mnuDefaultToTile.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuDefaultToTile.Name = "mnuDefaultToTile"
        Me.mnuDefaultToTile.Size = New System.Drawing.Size(199, 22)
        Me.mnuDefaultToTile.Text = "Set Default to Tile Color"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(196, 6)
        '
        'mnuEditColor
        '
        Me.mnuEditColor.Image = CType(resources.GetObject("mnuEditColor.Image"), System.Drawing.Image)
        Me.mnuEditColor.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuEditColor.Name = "mnuEditColor"
        Me.mnuEditColor.Size = New System.Drawing.Size(199, 22)
        Me.mnuEditColor.Text = "Edit Color"
        '
        'mnuCatalogView_Tile
        '
        Me.mnuCatalogView_Tile.Image = CType(resources.GetObject("mnuCatalogView_Tile.Image"), System.Drawing.Image)
        Me.mnuCatalogView_Tile.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCatalogView_Tile.Name = "mnuCatalogView_Tile"
        Me.mnuCatalogView_Tile.Size = New System.Drawing.Size(143, 22)
        Me.mnuCatalogView_Tile.Text = "Catalog View"
        '
        'mnuInsertTile
        '
        Me.mnuInsertTile.Image = CType(resources.GetObject("mnuInsertTile.Image"), System.Drawing.Image)
        Me.mnuInsertTile.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuInsertTile.Name = "mnuInsertTile"
        Me.mnuInsertTile.Size = New System.Drawing.Size(143, 22)
        Me.mnuInsertTile.Text = "Insert Tile"
        '
        'mnuDeleteTile
        '
        Me.mnuDeleteTile.Image = CType(resources.GetObject("mnuDeleteTile.Image"), System.Drawing.Image)
        Me.mnuDeleteTile.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuDeleteTile.Name = "mnuDeleteTile"
        Me.mnuDeleteTile.Size = New System.Drawing.Size(143, 22)
        Me.mnuDeleteTile.Text = "Delete Tile"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(140, 6)
        '
        'mnuTileProperties
        '
        Me.mnuTileProperties.Image = CType(resources.GetObject("mnuTileProperties.Image"), System.Drawing.Image)
        Me.mnuTileProperties.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTileProperties.Name = "mnuTileProperties"
        Me.mnuTileProperties.Size = New System.Drawing.Size(143, 22)
        Me.mnuTileProperties.Text = "Properties"
        '
        'TabPage23
        '
        Me.TabPage23.AutoScroll = True
        Me.TabPage23.BackColor = System.Drawing.Color.White
        Me.TabPage23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage23.Controls.Add(Me.Label109)
        Me.TabPage23.Controls.Add(Me.Ex_Laminate_Tech4)
        Me.TabPage23.Controls.Add(Me.Label110)
        Me.TabPage23.Controls.Add(Me.Ex_Laminate_Tech1)
        Me.TabPage23.Controls.Add(Me.Label107)
        Me.TabPage23.Controls.Add(Me.Ex_Laminate_Tech2)
        Me.TabPage23.Controls.Add(Me.Label108)
        Me.TabPage23.Controls.Add(Me.Ex_Laminate_Tech5)
        Me.TabPage23.Controls.Add(Me.Label82)
        Me.TabPage23.Controls.Add(Me.Ex_Laminate_Tech3)
        Me.TabPage23.Controls.Add(Me.Label83)
        Me.TabPage23.Controls.Add(Me.Ex_Laminate_Tech6)
        Me.TabPage23.Location = New System.Drawing.Point(4, 22)
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage23.Size = New System.Drawing.Size(284, 364)
        Me.TabPage23.TabIndex = 0
        Me.TabPage23.Text = "Laminate Technology Tiles"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(190, 343)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(35, 13)
        Me.Label109.TabIndex = 61
        Me.Label109.Text = "32"" H"
        '
        'Ex_Laminate_Tech4
        '
        Me.Ex_Laminate_Tech4.Image = CType(resources.GetObject("Ex_Laminate_Tech4.Image"), System.Drawing.Image)
        Me.Ex_Laminate_Tech4.Location = New System.Drawing.Point(150, 10)
        Me.Ex_Laminate_Tech4.Name = "Ex_Laminate_Tech4"
        Me.Ex_Laminate_Tech4.Size = New System.Drawing.Size(115, 96)
        Me.Ex_Laminate_Tech4.TabIndex = 51
        Me.Ex_Laminate_Tech4.TabStop = False
        Me.Ex_Laminate_Tech4.Tag = "3"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(53, 294)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(35, 13)
        Me.Label110.TabIndex = 60
        Me.Label110.Text = "16"" H"
        '
        'Ex_Laminate_Tech1
        '
        Me.Ex_Laminate_Tech1.Image = CType(resources.GetObject("Ex_Laminate_Tech1.Image"), System.Drawing.Image)
        Me.Ex_Laminate_Tech1.Location = New System.Drawing.Point(15, 10)
        Me.Ex_Laminate_Tech1.Name = "Ex_Laminate_Tech1"
        Me.Ex_Laminate_Tech1.Size = New System.Drawing.Size(115, 48)
        Me.Ex_Laminate_Tech1.TabIndex = 50
        Me.Ex_Laminate_Tech1.TabStop = False
        Me.Ex_Laminate_Tech1.Tag = "1"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(190, 225)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(35, 13)
        Me.Label107.TabIndex = 57
        Me.Label107.Text = "32"" H"
        '
        'Ex_Laminate_Tech2
        '
        Me.Ex_Laminate_Tech2.Image = CType(resources.GetObject("Ex_Laminate_Tech2.Image"), System.Drawing.Image)
        Me.Ex_Laminate_Tech2.Location = New System.Drawing.Point(15, 127)
        Me.Ex_Laminate_Tech2.Name = "Ex_Laminate_Tech2"
        Me.Ex_Laminate_Tech2.Size = New System.Drawing.Size(115, 48)
        Me.Ex_Laminate_Tech2.TabIndex = 54
        Me.Ex_Laminate_Tech2.TabStop = False
        Me.Ex_Laminate_Tech2.Tag = "1"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(53, 177)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(35, 13)
        Me.Label108.TabIndex = 56
        Me.Label108.Text = "16"" H"
        '
        'Ex_Laminate_Tech5
        '
        Me.Ex_Laminate_Tech5.Image = CType(resources.GetObject("Ex_Laminate_Tech5.Image"), System.Drawing.Image)
        Me.Ex_Laminate_Tech5.Location = New System.Drawing.Point(150, 127)
        Me.Ex_Laminate_Tech5.Name = "Ex_Laminate_Tech5"
        Me.Ex_Laminate_Tech5.Size = New System.Drawing.Size(115, 96)
        Me.Ex_Laminate_Tech5.TabIndex = 55
        Me.Ex_Laminate_Tech5.TabStop = False
        Me.Ex_Laminate_Tech5.Tag = "3"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(190, 107)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(35, 13)
        Me.Label82.TabIndex = 53
        Me.Label82.Text = "32"" H"
        '
        'Ex_Laminate_Tech3
        '
        Me.Ex_Laminate_Tech3.Image = CType(resources.GetObject("Ex_Laminate_Tech3.Image"), System.Drawing.Image)
        Me.Ex_Laminate_Tech3.Location = New System.Drawing.Point(15, 244)
        Me.Ex_Laminate_Tech3.Name = "Ex_Laminate_Tech3"
        Me.Ex_Laminate_Tech3.Size = New System.Drawing.Size(115, 48)
        Me.Ex_Laminate_Tech3.TabIndex = 58
        Me.Ex_Laminate_Tech3.TabStop = False
        Me.Ex_Laminate_Tech3.Tag = "1"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(53, 60)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(35, 13)
        Me.Label83.TabIndex = 52
        Me.Label83.Text = "16"" H"
        '
        'Ex_Laminate_Tech6
        '
        Me.Ex_Laminate_Tech6.Image = CType(resources.GetObject("Ex_Laminate_Tech6.Image"), System.Drawing.Image)
        Me.Ex_Laminate_Tech6.Location = New System.Drawing.Point(150, 244)
        Me.Ex_Laminate_Tech6.Name = "Ex_Laminate_Tech6"
        Me.Ex_Laminate_Tech6.Size = New System.Drawing.Size(115, 96)
        Me.Ex_Laminate_Tech6.TabIndex = 59
        Me.Ex_Laminate_Tech6.TabStop = False
        Me.Ex_Laminate_Tech6.Tag = "3"
        '
        'Tab_Page13
        '
        Me.Tab_Page13.Controls.Add(Me.TabPage4)
        Me.Tab_Page13.Controls.Add(Me.TabPage8)
        Me.Tab_Page13.Location = New System.Drawing.Point(376, 61)
        Me.Tab_Page13.Name = "Tab_Page13"
        Me.Tab_Page13.Padding = New System.Drawing.Point(46, 3)
        Me.Tab_Page13.SelectedIndex = 0
        Me.Tab_Page13.Size = New System.Drawing.Size(292, 390)
        Me.Tab_Page13.TabIndex = 51
        Me.Tab_Page13.Tag = "13"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage4.Controls.Add(Me.Label74)
        Me.TabPage4.Controls.Add(Me.Ex_Glass1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(284, 364)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "Glass Tiles"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(53, 110)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(35, 13)
        Me.Label74.TabIndex = 60
        Me.Label74.Text = "16"" H"
        '
        'Ex_Glass1
        '
        Me.Ex_Glass1.ContextMenuStrip = Me.mnuPopupTile
        Me.Ex_Glass1.Image = CType(resources.GetObject("Ex_Glass1.Image"), System.Drawing.Image)
        Me.Ex_Glass1.Location = New System.Drawing.Point(15, 59)
        Me.Ex_Glass1.Name = "Ex_Glass1"
        Me.Ex_Glass1.Size = New System.Drawing.Size(115, 48)
        Me.Ex_Glass1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ex_Glass1.TabIndex = 59
        Me.Ex_Glass1.TabStop = False
        Me.Ex_Glass1.Tag = "1"
        '
        'TabPage8
        '
        Me.TabPage8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage8.Controls.Add(Me.Label97)
        Me.TabPage8.Controls.Add(Me.EX_Open1)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(284, 364)
        Me.TabPage8.TabIndex = 1
        Me.TabPage8.Text = "Open Tiles"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(53, 110)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(35, 13)
        Me.Label97.TabIndex = 62
        Me.Label97.Text = "16"" H"
        '
        'EX_Open1
        '
        Me.EX_Open1.ContextMenuStrip = Me.mnuPopupTile
        Me.EX_Open1.Image = CType(resources.GetObject("EX_Open1.Image"), System.Drawing.Image)
        Me.EX_Open1.Location = New System.Drawing.Point(15, 59)
        Me.EX_Open1.Name = "EX_Open1"
        Me.EX_Open1.Size = New System.Drawing.Size(115, 48)
        Me.EX_Open1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.EX_Open1.TabIndex = 61
        Me.EX_Open1.TabStop = False
        Me.EX_Open1.Tag = "1"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(53, 205)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(35, 13)
        Me.Label124.TabIndex = 59
        Me.Label124.Text = "24"" H"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(53, 110)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(35, 13)
        Me.Label129.TabIndex = 58
        Me.Label129.Text = "16"" H"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(53, 36)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(29, 13)
        Me.Label130.TabIndex = 57
        Me.Label130.Text = "8"" H"
        '
        'Ex_Laminate3
        '
        Me.Ex_Laminate3.Image = CType(resources.GetObject("Ex_Laminate3.Image"), System.Drawing.Image)
        Me.Ex_Laminate3.Location = New System.Drawing.Point(15, 229)
        Me.Ex_Laminate3.Name = "Ex_Laminate3"
        Me.Ex_Laminate3.Size = New System.Drawing.Size(115, 96)
        Me.Ex_Laminate3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Laminate3.TabIndex = 60
        Me.Ex_Laminate3.TabStop = False
        Me.Ex_Laminate3.Tag = "3"
        '
        'pnlTopCap
        '
        Me.pnlTopCap.ContextMenuStrip = Me.mnuPopupPanel
        Me.pnlTopCap.Controls.Add(Me.picTopTrimOption)
        Me.pnlTopCap.Controls.Add(Me.Label52)
        Me.pnlTopCap.Controls.Add(Me.lblTopCap)
        Me.pnlTopCap.Location = New System.Drawing.Point(59, 0)
        Me.pnlTopCap.Name = "pnlTopCap"
        Me.pnlTopCap.Size = New System.Drawing.Size(184, 15)
        Me.pnlTopCap.TabIndex = 166
        '
        'picTopTrimOption
        '
        Me.picTopTrimOption.ContextMenuStrip = Me.mnuPopupPanel
        Me.picTopTrimOption.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picTopTrimOption.Image = CType(resources.GetObject("picTopTrimOption.Image"), System.Drawing.Image)
        Me.picTopTrimOption.Location = New System.Drawing.Point(171, 1)
        Me.picTopTrimOption.Name = "picTopTrimOption"
        Me.picTopTrimOption.Size = New System.Drawing.Size(10, 10)
        Me.picTopTrimOption.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTopTrimOption.TabIndex = 163
        Me.picTopTrimOption.TabStop = False
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(2, 1)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(39, 12)
        Me.Label52.TabIndex = 162
        Me.Label52.Text = "Top Cap"
        Me.ToolTip.SetToolTip(Me.Label52, "Top Trim")
        '
        'OutsideStackOn_3
        '
        Me.OutsideStackOn_3.BackColor = System.Drawing.Color.Black
        Me.OutsideStackOn_3.Location = New System.Drawing.Point(4, 24)
        Me.OutsideStackOn_3.Name = "OutsideStackOn_3"
        Me.OutsideStackOn_3.Size = New System.Drawing.Size(4, 1)
        Me.OutsideStackOn_3.TabIndex = 8
        '
        'InsideStackOn_0
        '
        Me.InsideStackOn_0.BackColor = System.Drawing.Color.Black
        Me.InsideStackOn_0.Location = New System.Drawing.Point(4, 48)
        Me.InsideStackOn_0.Name = "InsideStackOn_0"
        Me.InsideStackOn_0.Size = New System.Drawing.Size(4, 1)
        Me.InsideStackOn_0.TabIndex = 8
        '
        'InsideStackOn_3
        '
        Me.InsideStackOn_3.BackColor = System.Drawing.Color.Black
        Me.InsideStackOn_3.Location = New System.Drawing.Point(4, 24)
        Me.InsideStackOn_3.Name = "InsideStackOn_3"
        Me.InsideStackOn_3.Size = New System.Drawing.Size(4, 1)
        Me.InsideStackOn_3.TabIndex = 9
        '
        'InsideStackOn_1
        '
        Me.InsideStackOn_1.BackColor = System.Drawing.Color.Black
        Me.InsideStackOn_1.Location = New System.Drawing.Point(4, 24)
        Me.InsideStackOn_1.Name = "InsideStackOn_1"
        Me.InsideStackOn_1.Size = New System.Drawing.Size(4, 1)
        Me.InsideStackOn_1.TabIndex = 7
        '
        'InsideStackOn_2
        '
        Me.InsideStackOn_2.BackColor = System.Drawing.Color.Black
        Me.InsideStackOn_2.Location = New System.Drawing.Point(4, 48)
        Me.InsideStackOn_2.Name = "InsideStackOn_2"
        Me.InsideStackOn_2.Size = New System.Drawing.Size(4, 1)
        Me.InsideStackOn_2.TabIndex = 8
        '
        'OutsideStackOn_2
        '
        Me.OutsideStackOn_2.BackColor = System.Drawing.Color.Black
        Me.OutsideStackOn_2.Location = New System.Drawing.Point(4, 48)
        Me.OutsideStackOn_2.Name = "OutsideStackOn_2"
        Me.OutsideStackOn_2.Size = New System.Drawing.Size(4, 1)
        Me.OutsideStackOn_2.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label1.Location = New System.Drawing.Point(2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(373, 450)
        Me.Label1.TabIndex = 0
        '
        'Tab_Page11
        '
        Me.Tab_Page11.Controls.Add(Me.TabPage25)
        Me.Tab_Page11.Controls.Add(Me.TabPage23)
        Me.Tab_Page11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab_Page11.Location = New System.Drawing.Point(376, 61)
    End Sub

End Class
