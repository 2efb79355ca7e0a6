Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuilder))
        '
        'TabPage19
        '
        Me.TabPage19.AutoScrollMargin = New System.Drawing.Size(18, 0)
        Me.TabPage19.BackColor = System.Drawing.Color.White
        Me.TabPage19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage19.Controls.Add(Me.Label62)
        Me.TabPage19.Controls.Add(Me.Ex_Wood_8)
        Me.TabPage19.Controls.Add(Me.Label60)
        Me.TabPage19.Controls.Add(Me.Ex_Wood_7)
        Me.TabPage19.Controls.Add(Me.Label61)
        Me.TabPage19.Controls.Add(Me.Ex_Wood_6)
        Me.TabPage19.Controls.Add(Me.Label58)
        Me.TabPage19.Controls.Add(Me.Label59)
        Me.TabPage19.Controls.Add(Me.Ex_Wood_5)
        Me.TabPage19.Controls.Add(Me.Ex_Wood_4)
        Me.TabPage19.Controls.Add(Me.Label99)
        Me.TabPage19.Controls.Add(Me.Ex_Wood_3)
        Me.TabPage19.Controls.Add(Me.Label8)
        Me.TabPage19.Controls.Add(Me.Label9)
        Me.TabPage19.Controls.Add(Me.Label10)
        Me.TabPage19.Controls.Add(Me.Ex_Wood_2)
        Me.TabPage19.Controls.Add(Me.Ex_Wood_1)
        Me.TabPage19.Controls.Add(Me.Ex_Wood_0)
        Me.TabPage19.Location = New System.Drawing.Point(4, 22)
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage19.Size = New System.Drawing.Size(284, 364)
        Me.TabPage19.TabIndex = 0
        Me.TabPage19.Text = "Wood Tiles"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(595, 228)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(35, 13)
        Me.Label62.TabIndex = 63
        Me.Label62.Text = "72"" H"
        '
        'Ex_Wood_8
        '
        Me.Ex_Wood_8.Image = CType(resources.GetObject("Ex_Wood_8.Image"), System.Drawing.Image)
        Me.Ex_Wood_8.Location = New System.Drawing.Point(558, 10)
        Me.Ex_Wood_8.Name = "Ex_Wood_8"
        Me.Ex_Wood_8.Size = New System.Drawing.Size(115, 216)
        Me.Ex_Wood_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Wood_8.TabIndex = 62
        Me.Ex_Wood_8.TabStop = False
        Me.Ex_Wood_8.Tag = "8"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(460, 203)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(35, 13)
        Me.Label60.TabIndex = 61
        Me.Label60.Text = "64"" H"
        '
        'Ex_Wood_7
        '
        Me.Ex_Wood_7.Image = CType(resources.GetObject("Ex_Wood_7.Image"), System.Drawing.Image)
        Me.Ex_Wood_7.Location = New System.Drawing.Point(420, 10)
        Me.Ex_Wood_7.Name = "Ex_Wood_7"
        Me.Ex_Wood_7.Size = New System.Drawing.Size(115, 192)
        Me.Ex_Wood_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Wood_7.TabIndex = 60
        Me.Ex_Wood_7.TabStop = False
        Me.Ex_Wood_7.Tag = "7"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(325, 180)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(35, 13)
        Me.Label61.TabIndex = 59
        Me.Label61.Text = "56"" H"
        '
        'Ex_Wood_6
        '
        Me.Ex_Wood_6.Image = CType(resources.GetObject("Ex_Wood_6.Image"), System.Drawing.Image)
        Me.Ex_Wood_6.Location = New System.Drawing.Point(285, 10)
        Me.Ex_Wood_6.Name = "Ex_Wood_6"
        Me.Ex_Wood_6.Size = New System.Drawing.Size(115, 168)
        Me.Ex_Wood_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Wood_6.TabIndex = 58
        Me.Ex_Wood_6.TabStop = False
        Me.Ex_Wood_6.Tag = "6"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(190, 327)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(35, 13)
        Me.Label58.TabIndex = 57
        Me.Label58.Text = "48"" H"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(190, 134)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(35, 13)
        Me.Label59.TabIndex = 56
        Me.Label59.Text = "40"" H"
        '
        'Ex_Wood_5
        '
        Me.Ex_Wood_5.Image = CType(resources.GetObject("Ex_Wood_5.Image"), System.Drawing.Image)
        Me.Ex_Wood_5.Location = New System.Drawing.Point(150, 182)
        Me.Ex_Wood_5.Name = "Ex_Wood_5"
        Me.Ex_Wood_5.Size = New System.Drawing.Size(115, 144)
        Me.Ex_Wood_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Wood_5.TabIndex = 55
        Me.Ex_Wood_5.TabStop = False
        Me.Ex_Wood_5.Tag = "5"
        '
        'Ex_Wood_4
        '
        Me.Ex_Wood_4.Image = CType(resources.GetObject("Ex_Wood_4.Image"), System.Drawing.Image)
        Me.Ex_Wood_4.Location = New System.Drawing.Point(150, 10)
        Me.Ex_Wood_4.Name = "Ex_Wood_4"
        Me.Ex_Wood_4.Size = New System.Drawing.Size(115, 120)
        Me.Ex_Wood_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Wood_4.TabIndex = 54
        Me.Ex_Wood_4.TabStop = False
        Me.Ex_Wood_4.Tag = "4"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(53, 327)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(35, 13)
        Me.Label99.TabIndex = 53
        Me.Label99.Text = "32"" H"
        '
        'Ex_Wood_3
        '
        Me.Ex_Wood_3.Image = CType(resources.GetObject("Ex_Wood_3.Image"), System.Drawing.Image)
        Me.Ex_Wood_3.Location = New System.Drawing.Point(15, 229)
        Me.Ex_Wood_3.Name = "Ex_Wood_3"
        Me.Ex_Wood_3.Size = New System.Drawing.Size(115, 96)
        Me.Ex_Wood_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Wood_3.TabIndex = 52
        Me.Ex_Wood_3.TabStop = False
        Me.Ex_Wood_3.Tag = "3"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(53, 205)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "24"" H"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(53, 110)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 13)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "16"" H"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(53, 36)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 13)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "8"" H"
        '
        'Ex_Wood_2
        '
        Me.Ex_Wood_2.ContextMenuStrip = Me.mnuPopupTile
        Me.Ex_Wood_2.Image = CType(resources.GetObject("Ex_Wood_2.Image"), System.Drawing.Image)
        Me.Ex_Wood_2.Location = New System.Drawing.Point(15, 132)
        Me.Ex_Wood_2.Name = "Ex_Wood_2"
        Me.Ex_Wood_2.Size = New System.Drawing.Size(115, 72)
        Me.Ex_Wood_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Wood_2.TabIndex = 9
        Me.Ex_Wood_2.TabStop = False
        Me.Ex_Wood_2.Tag = "2"
        '
        'Ex_Wood_1
        '
        Me.Ex_Wood_1.ContextMenuStrip = Me.mnuPopupTile
        Me.Ex_Wood_1.Image = CType(resources.GetObject("Ex_Wood_1.Image"), System.Drawing.Image)
        Me.Ex_Wood_1.Location = New System.Drawing.Point(15, 59)
        Me.Ex_Wood_1.Name = "Ex_Wood_1"
        Me.Ex_Wood_1.Size = New System.Drawing.Size(115, 48)
        Me.Ex_Wood_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Wood_1.TabIndex = 8
        Me.Ex_Wood_1.TabStop = False
        Me.Ex_Wood_1.Tag = "1"
        '
        'Ex_Wood_0
        '
        Me.Ex_Wood_0.ContextMenuStrip = Me.mnuPopupTile
        Me.Ex_Wood_0.Image = CType(resources.GetObject("Ex_Wood_0.Image"), System.Drawing.Image)
        Me.Ex_Wood_0.Location = New System.Drawing.Point(15, 10)
        Me.Ex_Wood_0.Name = "Ex_Wood_0"
        Me.Ex_Wood_0.Size = New System.Drawing.Size(115, 24)
        Me.Ex_Wood_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Wood_0.TabIndex = 7
        Me.Ex_Wood_0.TabStop = False
        Me.Ex_Wood_0.Tag = "0"
        '
        'TabPage22
        '
        Me.TabPage22.BackColor = System.Drawing.Color.White
        Me.TabPage22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage22.Controls.Add(Me.Label111)
        Me.TabPage22.Controls.Add(Me.Wood_Tech1)
        Me.TabPage22.Controls.Add(Me.Label112)
        Me.TabPage22.Controls.Add(Me.Wood_Tech4)
        Me.TabPage22.Controls.Add(Me.Label113)
        Me.TabPage22.Controls.Add(Me.Wood_Tech2)
        Me.TabPage22.Controls.Add(Me.Label114)
        Me.TabPage22.Controls.Add(Me.Wood_Tech5)
        Me.TabPage22.Controls.Add(Me.Label34)
        Me.TabPage22.Controls.Add(Me.Wood_Tech3)
        Me.TabPage22.Controls.Add(Me.Label35)
        Me.TabPage22.Controls.Add(Me.Wood_Tech6)
        Me.TabPage22.Location = New System.Drawing.Point(4, 22)
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.Size = New System.Drawing.Size(284, 364)
        Me.TabPage22.TabIndex = 1
        Me.TabPage22.Text = "Wood Technology Tiles"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(190, 343)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(35, 13)
        Me.Label111.TabIndex = 69
        Me.Label111.Text = "32"" H"
        '
        'Wood_Tech1
        '
        Me.Wood_Tech1.Image = CType(resources.GetObject("Wood_Tech1.Image"), System.Drawing.Image)
        Me.Wood_Tech1.Location = New System.Drawing.Point(15, 10)
        Me.Wood_Tech1.Name = "Wood_Tech1"
        Me.Wood_Tech1.Size = New System.Drawing.Size(115, 48)
        Me.Wood_Tech1.TabIndex = 50
        Me.Wood_Tech1.TabStop = False
        Me.Wood_Tech1.Tag = "1"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(53, 294)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(35, 13)
        Me.Label112.TabIndex = 68
        Me.Label112.Text = "16"" H"
        '
        'Wood_Tech4
        '
        Me.Wood_Tech4.Image = CType(resources.GetObject("Wood_Tech4.Image"), System.Drawing.Image)
        Me.Wood_Tech4.Location = New System.Drawing.Point(150, 10)
        Me.Wood_Tech4.Name = "Wood_Tech4"
        Me.Wood_Tech4.Size = New System.Drawing.Size(115, 96)
        Me.Wood_Tech4.TabIndex = 51
        Me.Wood_Tech4.TabStop = False
        Me.Wood_Tech4.Tag = "3"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(190, 225)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(35, 13)
        Me.Label113.TabIndex = 65
        Me.Label113.Text = "32"" H"
        '
        'Wood_Tech2
        '
        Me.Wood_Tech2.Image = CType(resources.GetObject("Wood_Tech2.Image"), System.Drawing.Image)
        Me.Wood_Tech2.Location = New System.Drawing.Point(15, 127)
        Me.Wood_Tech2.Name = "Wood_Tech2"
        Me.Wood_Tech2.Size = New System.Drawing.Size(115, 48)
        Me.Wood_Tech2.TabIndex = 62
        Me.Wood_Tech2.TabStop = False
        Me.Wood_Tech2.Tag = "1"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(53, 177)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(35, 13)
        Me.Label114.TabIndex = 64
        Me.Label114.Text = "16"" H"
        '
        'Wood_Tech5
        '
        Me.Wood_Tech5.Image = CType(resources.GetObject("Wood_Tech5.Image"), System.Drawing.Image)
        Me.Wood_Tech5.Location = New System.Drawing.Point(150, 127)
        Me.Wood_Tech5.Name = "Wood_Tech5"
        Me.Wood_Tech5.Size = New System.Drawing.Size(115, 96)
        Me.Wood_Tech5.TabIndex = 63
        Me.Wood_Tech5.TabStop = False
        Me.Wood_Tech5.Tag = "3"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(190, 107)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(35, 13)
        Me.Label34.TabIndex = 53
        Me.Label34.Text = "32"" H"
        '
        'Wood_Tech3
        '
        Me.Wood_Tech3.Image = CType(resources.GetObject("Wood_Tech3.Image"), System.Drawing.Image)
        Me.Wood_Tech3.Location = New System.Drawing.Point(15, 244)
        Me.Wood_Tech3.Name = "Wood_Tech3"
        Me.Wood_Tech3.Size = New System.Drawing.Size(115, 48)
        Me.Wood_Tech3.TabIndex = 66
        Me.Wood_Tech3.TabStop = False
        Me.Wood_Tech3.Tag = "1"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(53, 60)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(35, 13)
        Me.Label35.TabIndex = 52
        Me.Label35.Text = "16"" H"
        '
        'Wood_Tech6
        '
        Me.Wood_Tech6.Image = CType(resources.GetObject("Wood_Tech6.Image"), System.Drawing.Image)
        Me.Wood_Tech6.Location = New System.Drawing.Point(150, 244)
        Me.Wood_Tech6.Name = "Wood_Tech6"
        Me.Wood_Tech6.Size = New System.Drawing.Size(115, 96)
        Me.Wood_Tech6.TabIndex = 67
        Me.Wood_Tech6.TabStop = False
        Me.Wood_Tech6.Tag = "3"
        '
        'Tab_Page12
        '
        Me.Tab_Page12.Controls.Add(Me.TabPage2)
        Me.Tab_Page12.Location = New System.Drawing.Point(376, 61)
        Me.Tab_Page12.Name = "Tab_Page12"
        Me.Tab_Page12.Padding = New System.Drawing.Point(113, 3)
        Me.Tab_Page12.SelectedIndex = 0
        Me.Tab_Page12.Size = New System.Drawing.Size(292, 390)
        Me.Tab_Page12.TabIndex = 50
        Me.Tab_Page12.Tag = "12"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage2.Controls.Add(Me.Ex_SlidingDoor2)
        Me.TabPage2.Controls.Add(Me.Label56)
        Me.TabPage2.Controls.Add(Me.Ex_SlidingDoor1)
        Me.TabPage2.Controls.Add(Me.Label55)
        Me.TabPage2.Controls.Add(Me.Ex_SlidingDoor0)
        Me.TabPage2.Controls.Add(Me.PanelOptions6)
        Me.TabPage2.Controls.Add(Me.Label53)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(284, 364)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "Sliding Door"
        '
        'Ex_SlidingDoor2
        '
        Me.Ex_SlidingDoor2.BackColor = System.Drawing.Color.White
        Me.Ex_SlidingDoor2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ex_SlidingDoor2.Image = CType(resources.GetObject("Ex_SlidingDoor2.Image"), System.Drawing.Image)
        Me.Ex_SlidingDoor2.Location = New System.Drawing.Point(197, 116)
        Me.Ex_SlidingDoor2.Name = "Ex_SlidingDoor2"
        Me.Ex_SlidingDoor2.Size = New System.Drawing.Size(36, 86)
        Me.Ex_SlidingDoor2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ex_SlidingDoor2.TabIndex = 65
        Me.Ex_SlidingDoor2.TabStop = False
        Me.Ex_SlidingDoor2.Tag = "2"
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label56.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(185, 210)
        Me.Label56.Name = "Label56"
        Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label56.Size = New System.Drawing.Size(60, 34)
        Me.Label56.TabIndex = 64
        Me.Label56.Text = "82""  H (2083mm)"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ex_SlidingDoor1
        '
        Me.Ex_SlidingDoor1.BackColor = System.Drawing.Color.White
        Me.Ex_SlidingDoor1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ex_SlidingDoor1.Image = CType(resources.GetObject("Ex_SlidingDoor1.Image"), System.Drawing.Image)
        Me.Ex_SlidingDoor1.Location = New System.Drawing.Point(121, 124)
        Me.Ex_SlidingDoor1.Name = "Ex_SlidingDoor1"
        Me.Ex_SlidingDoor1.Size = New System.Drawing.Size(36, 78)
        Me.Ex_SlidingDoor1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ex_SlidingDoor1.TabIndex = 63
        Me.Ex_SlidingDoor1.TabStop = False
        Me.Ex_SlidingDoor1.Tag = "1"
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label55.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(109, 210)
        Me.Label55.Name = "Label55"
        Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label55.Size = New System.Drawing.Size(60, 34)
        Me.Label55.TabIndex = 62
        Me.Label55.Text = "74""  H (1880mm)"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ex_SlidingDoor0
        '
        Me.Ex_SlidingDoor0.BackColor = System.Drawing.Color.White
        Me.Ex_SlidingDoor0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ex_SlidingDoor0.Image = CType(resources.GetObject("Ex_SlidingDoor0.Image"), System.Drawing.Image)
        Me.Ex_SlidingDoor0.Location = New System.Drawing.Point(45, 132)
        Me.Ex_SlidingDoor0.Name = "Ex_SlidingDoor0"
        Me.Ex_SlidingDoor0.Size = New System.Drawing.Size(36, 70)
        Me.Ex_SlidingDoor0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_SlidingDoor0.TabIndex = 61
        Me.Ex_SlidingDoor0.TabStop = False
        Me.Ex_SlidingDoor0.Tag = "0"
        '
        'PanelOptions6
        '
        Me.PanelOptions6.Image = CType(resources.GetObject("PanelOptions6.Image"), System.Drawing.Image)
        Me.PanelOptions6.Location = New System.Drawing.Point(265, 0)
        Me.PanelOptions6.Name = "PanelOptions6"
        Me.PanelOptions6.Size = New System.Drawing.Size(17, 16)
        Me.PanelOptions6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PanelOptions6.TabIndex = 56
        Me.PanelOptions6.TabStop = False
        Me.PanelOptions6.Tag = "6"
        Me.ToolTip.SetToolTip(Me.PanelOptions6, "Click to select panel option.")
        Me.PanelOptions6.Visible = False
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label53.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Location = New System.Drawing.Point(33, 210)
        Me.Label53.Name = "Label53"
        Me.Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label53.Size = New System.Drawing.Size(60, 34)
        Me.Label53.TabIndex = 46
        Me.Label53.Text = "66""  H (1676mm)"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Tab_Page10
        '
        Me.Tab_Page10.Controls.Add(Me.TabPage24)
        Me.Tab_Page10.Location = New System.Drawing.Point(376, 61)
        Me.Tab_Page10.Name = "Tab_Page10"
        Me.Tab_Page10.Padding = New System.Drawing.Point(118, 3)
        Me.Tab_Page10.SelectedIndex = 0
        Me.Tab_Page10.Size = New System.Drawing.Size(292, 390)
        Me.Tab_Page10.TabIndex = 47
        Me.Tab_Page10.TabStop = False
        '
        'TabPage24
        '
        Me.TabPage24.BackColor = System.Drawing.Color.White
        Me.TabPage24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage24.Controls.Add(Me.Label125)
        Me.TabPage24.Controls.Add(Me.Label126)
        Me.TabPage24.Controls.Add(Me.Label127)
        Me.TabPage24.Controls.Add(Me.Label128)
        Me.TabPage24.Controls.Add(Me.Ex_Steel3)
        Me.TabPage24.Controls.Add(Me.Ex_Steel2)
        Me.TabPage24.Controls.Add(Me.Ex_Steel1)
        Me.TabPage24.Controls.Add(Me.Ex_Steel0)
        Me.TabPage24.Location = New System.Drawing.Point(4, 22)
        Me.TabPage24.Name = "TabPage24"
        Me.TabPage24.Size = New System.Drawing.Size(284, 364)
        Me.TabPage24.TabIndex = 1
        Me.TabPage24.Text = "Steel Tiles"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(53, 327)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(35, 13)
        Me.Label125.TabIndex = 59
        Me.Label125.Text = "32"" H"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(53, 205)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(35, 13)
        Me.Label126.TabIndex = 58
        Me.Label126.Text = "24"" H"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(53, 110)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(35, 13)
        Me.Label127.TabIndex = 57
        Me.Label127.Text = "16"" H"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(53, 36)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(29, 13)
        Me.Label128.TabIndex = 56
        Me.Label128.Text = "8"" H"
        '
        'Ex_Steel3
        '
        Me.Ex_Steel3.Image = CType(resources.GetObject("Ex_Steel3.Image"), System.Drawing.Image)
        Me.Ex_Steel3.Location = New System.Drawing.Point(15, 229)
        Me.Ex_Steel3.Name = "Ex_Steel3"
        Me.Ex_Steel3.Size = New System.Drawing.Size(115, 96)
        Me.Ex_Steel3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Steel3.TabIndex = 55
        Me.Ex_Steel3.TabStop = False
        Me.Ex_Steel3.Tag = "3"
        '
        'Ex_Steel2
        '
        Me.Ex_Steel2.Image = CType(resources.GetObject("Ex_Steel2.Image"), System.Drawing.Image)
        Me.Ex_Steel2.Location = New System.Drawing.Point(15, 132)
        Me.Ex_Steel2.Name = "Ex_Steel2"
        Me.Ex_Steel2.Size = New System.Drawing.Size(115, 72)
        Me.Ex_Steel2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Steel2.TabIndex = 54
        Me.Ex_Steel2.TabStop = False
        Me.Ex_Steel2.Tag = "2"
        '
        'Ex_Steel1
        '
        Me.Ex_Steel1.Image = CType(resources.GetObject("Ex_Steel1.Image"), System.Drawing.Image)
        Me.Ex_Steel1.Location = New System.Drawing.Point(15, 59)
        Me.Ex_Steel1.Name = "Ex_Steel1"
        Me.Ex_Steel1.Size = New System.Drawing.Size(115, 48)
        Me.Ex_Steel1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Steel1.TabIndex = 53
        Me.Ex_Steel1.TabStop = False
        Me.Ex_Steel1.Tag = "1"
        '
        'Ex_Steel0
        '
        Me.Ex_Steel0.Image = CType(resources.GetObject("Ex_Steel0.Image"), System.Drawing.Image)
        Me.Ex_Steel0.Location = New System.Drawing.Point(15, 10)
        Me.Ex_Steel0.Name = "Ex_Steel0"
        Me.Ex_Steel0.Size = New System.Drawing.Size(115, 24)
        Me.Ex_Steel0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Steel0.TabIndex = 52
        Me.Ex_Steel0.TabStop = False
        Me.Ex_Steel0.Tag = "0"
        '
        'Tab_Page1
        '
        Me.Tab_Page1.Controls.Add(Me.TabPage3)
        Me.Tab_Page1.Controls.Add(Me.TabPage26)
        Me.Tab_Page1.Location = New System.Drawing.Point(376, 61)
        Me.Tab_Page1.Name = "Tab_Page1"
        Me.Tab_Page1.Padding = New System.Drawing.Point(30, 3)
        Me.Tab_Page1.SelectedIndex = 0
        Me.Tab_Page1.Size = New System.Drawing.Size(292, 390)
        Me.Tab_Page1.TabIndex = 33
        Me.Tab_Page1.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.AutoScrollMargin = New System.Drawing.Size(18, 0)
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.Ex_Fabric_8)
        Me.TabPage3.Controls.Add(Me.Label25)
        Me.TabPage3.Controls.Add(Me.Ex_Fabric_7)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.Label27)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.Ex_Fabric_6)
        Me.TabPage3.Controls.Add(Me.Ex_Fabric_5)
        Me.TabPage3.Controls.Add(Me.Ex_Fabric_4)
        Me.TabPage3.Controls.Add(Me.Label29)
        Me.TabPage3.Controls.Add(Me.Label30)
        Me.TabPage3.Controls.Add(Me.Label31)
        Me.TabPage3.Controls.Add(Me.Label33)
        Me.TabPage3.Controls.Add(Me.Ex_Fabric_3)
        Me.TabPage3.Controls.Add(Me.Ex_Fabric_2)
        Me.TabPage3.Controls.Add(Me.Ex_Fabric_1)
        Me.TabPage3.Controls.Add(Me.Ex_Fabric_0)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(284, 364)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Fabric Tiles"
        '
        'Ex_Fabric_8
        '
        Me.Ex_Fabric_8.Image = CType(resources.GetObject("Ex_Fabric_8.Image"), System.Drawing.Image)
        Me.Ex_Fabric_8.Location = New System.Drawing.Point(558, 10)
        Me.Ex_Fabric_8.Name = "Ex_Fabric_8"
        Me.Ex_Fabric_8.Size = New System.Drawing.Size(115, 216)
        Me.Ex_Fabric_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Fabric_8.TabIndex = 44
        Me.Ex_Fabric_8.TabStop = False
        Me.Ex_Fabric_8.Tag = "8"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(460, 203)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(35, 13)
        Me.Label25.TabIndex = 43
        Me.Label25.Text = "64"" H"
        '
        'Ex_Fabric_7
        '
        Me.Ex_Fabric_7.Image = CType(resources.GetObject("Ex_Fabric_7.Image"), System.Drawing.Image)
        Me.Ex_Fabric_7.Location = New System.Drawing.Point(420, 10)
        Me.Ex_Fabric_7.Name = "Ex_Fabric_7"
        Me.Ex_Fabric_7.Size = New System.Drawing.Size(115, 192)
        Me.Ex_Fabric_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Fabric_7.TabIndex = 42
        Me.Ex_Fabric_7.TabStop = False
        Me.Ex_Fabric_7.Tag = "7"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(325, 180)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(35, 13)
        Me.Label26.TabIndex = 41
        Me.Label26.Text = "56"" H"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(190, 327)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(35, 13)
        Me.Label27.TabIndex = 40
        Me.Label27.Text = "48"" H"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(190, 134)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(35, 13)
        Me.Label28.TabIndex = 39
        Me.Label28.Text = "40"" H"
        '
        'Ex_Fabric_6
        '
        Me.Ex_Fabric_6.Image = CType(resources.GetObject("Ex_Fabric_6.Image"), System.Drawing.Image)
        Me.Ex_Fabric_6.Location = New System.Drawing.Point(285, 10)
        Me.Ex_Fabric_6.Name = "Ex_Fabric_6"
        Me.Ex_Fabric_6.Size = New System.Drawing.Size(115, 168)
        Me.Ex_Fabric_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Fabric_6.TabIndex = 38
        Me.Ex_Fabric_6.TabStop = False
        Me.Ex_Fabric_6.Tag = "6"
        '
        'Ex_Fabric_5
        '
        Me.Ex_Fabric_5.Image = CType(resources.GetObject("Ex_Fabric_5.Image"), System.Drawing.Image)
        Me.Ex_Fabric_5.Location = New System.Drawing.Point(150, 182)
        Me.Ex_Fabric_5.Name = "Ex_Fabric_5"
        Me.Ex_Fabric_5.Size = New System.Drawing.Size(115, 144)
        Me.Ex_Fabric_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Fabric_5.TabIndex = 37
        Me.Ex_Fabric_5.TabStop = False
        Me.Ex_Fabric_5.Tag = "5"
        '
        'Ex_Fabric_4
        '
        Me.Ex_Fabric_4.Image = CType(resources.GetObject("Ex_Fabric_4.Image"), System.Drawing.Image)
        Me.Ex_Fabric_4.Location = New System.Drawing.Point(150, 10)
        Me.Ex_Fabric_4.Name = "Ex_Fabric_4"
        Me.Ex_Fabric_4.Size = New System.Drawing.Size(115, 120)
        Me.Ex_Fabric_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Fabric_4.TabIndex = 36
        Me.Ex_Fabric_4.TabStop = False
        Me.Ex_Fabric_4.Tag = "4"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(53, 327)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(35, 13)
        Me.Label29.TabIndex = 35
        Me.Label29.Text = "32"" H"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(53, 205)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(35, 13)
        Me.Label30.TabIndex = 34
        Me.Label30.Text = "24"" H"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(53, 110)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(35, 13)
        Me.Label31.TabIndex = 33
        Me.Label31.Text = "16"" H"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(53, 36)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(29, 13)
        Me.Label33.TabIndex = 32
        Me.Label33.Text = "8"" H"
        '
        'Ex_Fabric_3
        '
        Me.Ex_Fabric_3.Image = CType(resources.GetObject("Ex_Fabric_3.Image"), System.Drawing.Image)
        Me.Ex_Fabric_3.Location = New System.Drawing.Point(15, 229)
        Me.Ex_Fabric_3.Name = "Ex_Fabric_3"
        Me.Ex_Fabric_3.Size = New System.Drawing.Size(115, 96)
        Me.Ex_Fabric_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Fabric_3.TabIndex = 31
        Me.Ex_Fabric_3.TabStop = False
        Me.Ex_Fabric_3.Tag = "3"
        '
        'Ex_Fabric_2
        '
        Me.Ex_Fabric_2.Image = CType(resources.GetObject("Ex_Fabric_2.Image"), System.Drawing.Image)
        Me.Ex_Fabric_2.Location = New System.Drawing.Point(15, 132)
        Me.Ex_Fabric_2.Name = "Ex_Fabric_2"
        Me.Ex_Fabric_2.Size = New System.Drawing.Size(115, 72)
        Me.Ex_Fabric_2.TabIndex = 30
        Me.Ex_Fabric_2.TabStop = False
        Me.Ex_Fabric_2.Tag = "2"
        '
        'Ex_Fabric_1
        '
        Me.Ex_Fabric_1.Image = CType(resources.GetObject("Ex_Fabric_1.Image"), System.Drawing.Image)
        Me.Ex_Fabric_1.Location = New System.Drawing.Point(15, 59)
        Me.Ex_Fabric_1.Name = "Ex_Fabric_1"
        Me.Ex_Fabric_1.Size = New System.Drawing.Size(115, 48)
        Me.Ex_Fabric_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Fabric_1.TabIndex = 29
        Me.Ex_Fabric_1.TabStop = False
        Me.Ex_Fabric_1.Tag = "1"
        '
        'Ex_Fabric_0
        '
        Me.Ex_Fabric_0.Image = CType(resources.GetObject("Ex_Fabric_0.Image"), System.Drawing.Image)
        Me.Ex_Fabric_0.Location = New System.Drawing.Point(15, 10)
        Me.Ex_Fabric_0.Name = "Ex_Fabric_0"
        Me.Ex_Fabric_0.Size = New System.Drawing.Size(115, 24)
        Me.Ex_Fabric_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Fabric_0.TabIndex = 28
        Me.Ex_Fabric_0.TabStop = False
        Me.Ex_Fabric_0.Tag = "0"
        '
        'TabPage26
        '
        Me.TabPage26.BackColor = System.Drawing.Color.White
        Me.TabPage26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage26.Controls.Add(Me.Label119)
        Me.TabPage26.Controls.Add(Me.Ex_Technology_1)
        Me.TabPage26.Controls.Add(Me.Label120)
        Me.TabPage26.Controls.Add(Me.Ex_Technology_4)
        Me.TabPage26.Controls.Add(Me.Ex_Technology_6)
        Me.TabPage26.Controls.Add(Me.Label89)
        Me.TabPage26.Controls.Add(Me.Ex_Technology_3)
        Me.TabPage26.Controls.Add(Me.Label88)
        Me.TabPage26.Controls.Add(Me.Label121)
        Me.TabPage26.Controls.Add(Me.Ex_Technology_2)
        Me.TabPage26.Controls.Add(Me.Label122)
        Me.TabPage26.Controls.Add(Me.Ex_Technology_5)
        Me.TabPage26.Location = New System.Drawing.Point(4, 22)
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.Size = New System.Drawing.Size(284, 364)
        Me.TabPage26.TabIndex = 2
        Me.TabPage26.Text = "Fabric Technology Tiles"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(190, 343)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(35, 13)
        Me.Label119.TabIndex = 69
        Me.Label119.Text = "32"" H"
        '
        'Ex_Technology_1
        '
        Me.Ex_Technology_1.Image = CType(resources.GetObject("Ex_Technology_1.Image"), System.Drawing.Image)
        Me.Ex_Technology_1.Location = New System.Drawing.Point(15, 10)
        Me.Ex_Technology_1.Name = "Ex_Technology_1"
        Me.Ex_Technology_1.Size = New System.Drawing.Size(115, 48)
        Me.Ex_Technology_1.TabIndex = 3
        Me.Ex_Technology_1.TabStop = False
        Me.Ex_Technology_1.Tag = "1"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(53, 294)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(35, 13)
        Me.Label120.TabIndex = 68
        Me.Label120.Text = "16"" H"
        '
        'Ex_Technology_4
        '
        Me.Ex_Technology_4.Image = CType(resources.GetObject("Ex_Technology_4.Image"), System.Drawing.Image)
        Me.Ex_Technology_4.Location = New System.Drawing.Point(150, 10)
        Me.Ex_Technology_4.Name = "Ex_Technology_4"
        Me.Ex_Technology_4.Size = New System.Drawing.Size(115, 96)
        Me.Ex_Technology_4.TabIndex = 4
        Me.Ex_Technology_4.TabStop = False
        Me.Ex_Technology_4.Tag = "3"
        '
        'Ex_Technology_6
        '
        Me.Ex_Technology_6.Image = CType(resources.GetObject("Ex_Technology_6.Image"), System.Drawing.Image)
        Me.Ex_Technology_6.Location = New System.Drawing.Point(150, 244)
        Me.Ex_Technology_6.Name = "Ex_Technology_6"
        Me.Ex_Technology_6.Size = New System.Drawing.Size(115, 96)
        Me.Ex_Technology_6.TabIndex = 67
        Me.Ex_Technology_6.TabStop = False
        Me.Ex_Technology_6.Tag = "3"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(53, 60)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(35, 13)
        Me.Label89.TabIndex = 7
        Me.Label89.Text = "16"" H"
        '
        'Ex_Technology_3
        '
        Me.Ex_Technology_3.Image = CType(resources.GetObject("Ex_Technology_3.Image"), System.Drawing.Image)
        Me.Ex_Technology_3.Location = New System.Drawing.Point(15, 244)
        Me.Ex_Technology_3.Name = "Ex_Technology_3"
        Me.Ex_Technology_3.Size = New System.Drawing.Size(115, 48)
        Me.Ex_Technology_3.TabIndex = 66
        Me.Ex_Technology_3.TabStop = False
        Me.Ex_Technology_3.Tag = "1"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(190, 107)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(35, 13)
        Me.Label88.TabIndex = 8
        Me.Label88.Text = "32"" H"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(190, 225)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(35, 13)
        Me.Label121.TabIndex = 65
        Me.Label121.Text = "32"" H"
        '
        'Ex_Technology_2
        '
        Me.Ex_Technology_2.Image = CType(resources.GetObject("Ex_Technology_2.Image"), System.Drawing.Image)
        Me.Ex_Technology_2.Location = New System.Drawing.Point(15, 127)
        Me.Ex_Technology_2.Name = "Ex_Technology_2"
        Me.Ex_Technology_2.Size = New System.Drawing.Size(115, 48)
        Me.Ex_Technology_2.TabIndex = 62
        Me.Ex_Technology_2.TabStop = False
        Me.Ex_Technology_2.Tag = "1"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(53, 177)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(35, 13)
        Me.Label122.TabIndex = 64
        Me.Label122.Text = "16"" H"
        '
        'Ex_Technology_5
        '
        Me.Ex_Technology_5.Image = CType(resources.GetObject("Ex_Technology_5.Image"), System.Drawing.Image)
        Me.Ex_Technology_5.Location = New System.Drawing.Point(150, 127)
        Me.Ex_Technology_5.Name = "Ex_Technology_5"
        Me.Ex_Technology_5.Size = New System.Drawing.Size(115, 96)
        Me.Ex_Technology_5.TabIndex = 63
        Me.Ex_Technology_5.TabStop = False
        Me.Ex_Technology_5.Tag = "3"
        '
        'Tab_Page2
        '
        Me.Tab_Page2.Controls.Add(Me.TabPage5)
        Me.Tab_Page2.Controls.Add(Me.TabPage21)
        Me.Tab_Page2.Location = New System.Drawing.Point(376, 61)
        Me.Tab_Page2.Name = "Tab_Page2"
        Me.Tab_Page2.Padding = New System.Drawing.Point(36, 3)
        Me.Tab_Page2.SelectedIndex = 0
        Me.Tab_Page2.Size = New System.Drawing.Size(292, 390)
        Me.Tab_Page2.TabIndex = 34
        Me.Tab_Page2.TabStop = False
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.White
        Me.TabPage5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage5.Controls.Add(Me.Label42)
        Me.TabPage5.Controls.Add(Me.Label44)
        Me.TabPage5.Controls.Add(Me.Ex_Slat_1)
        Me.TabPage5.Controls.Add(Me.Ex_Slat_0)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(284, 364)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "Slat Tiles"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(53, 110)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(35, 13)
        Me.Label42.TabIndex = 9
        Me.Label42.Text = "16"" H"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(53, 36)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(29, 13)
        Me.Label44.TabIndex = 8
        Me.Label44.Text = "8"" H"
        '
        'Ex_Slat_1
        '
        Me.Ex_Slat_1.Image = CType(resources.GetObject("Ex_Slat_1.Image"), System.Drawing.Image)
        Me.Ex_Slat_1.Location = New System.Drawing.Point(15, 59)
        Me.Ex_Slat_1.Name = "Ex_Slat_1"
        Me.Ex_Slat_1.Size = New System.Drawing.Size(115, 48)
        Me.Ex_Slat_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Slat_1.TabIndex = 7
        Me.Ex_Slat_1.TabStop = False
        Me.Ex_Slat_1.Tag = "1"
        '
        'Ex_Slat_0
        '
        Me.Ex_Slat_0.Image = CType(resources.GetObject("Ex_Slat_0.Image"), System.Drawing.Image)
        Me.Ex_Slat_0.Location = New System.Drawing.Point(15, 10)
        Me.Ex_Slat_0.Name = "Ex_Slat_0"
        Me.Ex_Slat_0.Size = New System.Drawing.Size(115, 24)
        Me.Ex_Slat_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Slat_0.TabIndex = 6
        Me.Ex_Slat_0.TabStop = False
        Me.Ex_Slat_0.Tag = "0"
        '
        'TabPage21
        '
        Me.TabPage21.BackColor = System.Drawing.Color.White
        Me.TabPage21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage21.Controls.Add(Me.Label106)
        Me.TabPage21.Controls.Add(Me.Ex_Slat_Tech1)
        Me.TabPage21.Controls.Add(Me.Label105)
        Me.TabPage21.Controls.Add(Me.Ex_Slat_Tech2)
        Me.TabPage21.Controls.Add(Me.Label85)
        Me.TabPage21.Controls.Add(Me.Ex_Slat_Tech3)
        Me.TabPage21.Location = New System.Drawing.Point(4, 22)
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.Size = New System.Drawing.Size(284, 364)
        Me.TabPage21.TabIndex = 1
        Me.TabPage21.Text = "Slat Technology Tiles"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(53, 294)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(35, 13)
        Me.Label106.TabIndex = 56
        Me.Label106.Text = "16"" H"
        '
        'Ex_Slat_Tech1
        '
        Me.Ex_Slat_Tech1.Image = CType(resources.GetObject("Ex_Slat_Tech1.Image"), System.Drawing.Image)
        Me.Ex_Slat_Tech1.Location = New System.Drawing.Point(15, 10)
        Me.Ex_Slat_Tech1.Name = "Ex_Slat_Tech1"
        Me.Ex_Slat_Tech1.Size = New System.Drawing.Size(115, 48)
        Me.Ex_Slat_Tech1.TabIndex = 50
        Me.Ex_Slat_Tech1.TabStop = False
        Me.Ex_Slat_Tech1.Tag = "1"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(53, 177)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(35, 13)
        Me.Label105.TabIndex = 54
        Me.Label105.Text = "16"" H"
        '
        'Ex_Slat_Tech2
        '
        Me.Ex_Slat_Tech2.Image = CType(resources.GetObject("Ex_Slat_Tech2.Image"), System.Drawing.Image)
        Me.Ex_Slat_Tech2.Location = New System.Drawing.Point(15, 127)
        Me.Ex_Slat_Tech2.Name = "Ex_Slat_Tech2"
        Me.Ex_Slat_Tech2.Size = New System.Drawing.Size(115, 48)
        Me.Ex_Slat_Tech2.TabIndex = 53
        Me.Ex_Slat_Tech2.TabStop = False
        Me.Ex_Slat_Tech2.Tag = "1"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(53, 60)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(35, 13)
        Me.Label85.TabIndex = 52
        Me.Label85.Text = "16"" H"
        '
        'Ex_Slat_Tech3
        '
        Me.Ex_Slat_Tech3.Image = CType(resources.GetObject("Ex_Slat_Tech3.Image"), System.Drawing.Image)
        Me.Ex_Slat_Tech3.Location = New System.Drawing.Point(15, 244)
        Me.Ex_Slat_Tech3.Name = "Ex_Slat_Tech3"
        Me.Ex_Slat_Tech3.Size = New System.Drawing.Size(115, 48)
        Me.Ex_Slat_Tech3.TabIndex = 55
        Me.Ex_Slat_Tech3.TabStop = False
        Me.Ex_Slat_Tech3.Tag = "1"
        '
        'Tab_Page3
        '
        Me.Tab_Page3.Controls.Add(Me.TabPage7)
        Me.Tab_Page3.Location = New System.Drawing.Point(376, 61)
        Me.Tab_Page3.Name = "Tab_Page3"
        Me.Tab_Page3.Padding = New System.Drawing.Point(105, 3)
        Me.Tab_Page3.SelectedIndex = 0
        Me.Tab_Page3.Size = New System.Drawing.Size(292, 390)
        Me.Tab_Page3.TabIndex = 35
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.White
        Me.TabPage7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage7.Controls.Add(Me.Label36)
        Me.TabPage7.Controls.Add(Me.Label37)
        Me.TabPage7.Controls.Add(Me.Label38)
        Me.TabPage7.Controls.Add(Me.Label41)
        Me.TabPage7.Controls.Add(Me.Ex_Markboard_3)
        Me.TabPage7.Controls.Add(Me.Ex_Markboard_2)
        Me.TabPage7.Controls.Add(Me.Ex_Markboard_1)
        Me.TabPage7.Controls.Add(Me.Ex_Markboard_0)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(284, 364)
        Me.TabPage7.TabIndex = 0
        Me.TabPage7.Text = "Markboard Tiles"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(53, 327)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(35, 13)
        Me.Label36.TabIndex = 15
        Me.Label36.Text = "32"" H"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(53, 205)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(35, 13)
        Me.Label37.TabIndex = 14
        Me.Label37.Text = "24"" H"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(53, 110)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(35, 13)
        Me.Label38.TabIndex = 13
        Me.Label38.Text = "16"" H"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
    End Sub

End Class
