Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuilder))
        '
        'TabPage5
        '
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(282, 293)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "Open Pads"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(46, 177)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(52, 14)
        Me.Label15.TabIndex = 34
        Me.Label15.Text = "24"" Open"
        '
        'Ex_Open1
        '
        Me.Ex_Open1.Image = CType(resources.GetObject("Ex_Open1.Image"), System.Drawing.Image)
        Me.Ex_Open1.Location = New System.Drawing.Point(15, 127)
        Me.Ex_Open1.Name = "Ex_Open1"
        Me.Ex_Open1.Size = New System.Drawing.Size(115, 48)
        Me.Ex_Open1.TabIndex = 33
        Me.Ex_Open1.TabStop = False
        Me.Ex_Open1.Tag = "1"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(46, 100)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(52, 14)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "16"" Open"
        '
        'Ex_Open2
        '
        Me.Ex_Open2.Image = CType(resources.GetObject("Ex_Open2.Image"), System.Drawing.Image)
        Me.Ex_Open2.Location = New System.Drawing.Point(15, 65)
        Me.Ex_Open2.Name = "Ex_Open2"
        Me.Ex_Open2.Size = New System.Drawing.Size(115, 32)
        Me.Ex_Open2.TabIndex = 2
        Me.Ex_Open2.TabStop = False
        Me.Ex_Open2.Tag = "2"
        '
        'TabPage6
        '
        Me.TabPage6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage6.Controls.Add(Me.Label73)
        Me.TabPage6.Controls.Add(Me.Ex_DblGlazed2)
        Me.TabPage6.Controls.Add(Me.Label18)
        Me.TabPage6.Controls.Add(Me.Ex_SngGlazed2)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(282, 293)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "Glazed Pads"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label73.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label73.Location = New System.Drawing.Point(150, 70)
        Me.Label73.Name = "Label73"
        Me.Label73.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label73.Size = New System.Drawing.Size(96, 14)
        Me.Label73.TabIndex = 36
        Me.Label73.Text = "16"" Double Glazed"
        '
        'Ex_DblGlazed2
        '
        Me.Ex_DblGlazed2.Image = CType(resources.GetObject("Ex_DblGlazed2.Image"), System.Drawing.Image)
        Me.Ex_DblGlazed2.Location = New System.Drawing.Point(141, 35)
        Me.Ex_DblGlazed2.Name = "Ex_DblGlazed2"
        Me.Ex_DblGlazed2.Size = New System.Drawing.Size(115, 32)
        Me.Ex_DblGlazed2.TabIndex = 35
        Me.Ex_DblGlazed2.TabStop = False
        Me.Ex_DblGlazed2.Tag = "2"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(25, 70)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(92, 14)
        Me.Label18.TabIndex = 34
        Me.Label18.Text = "16"" Single Glazed"
        '
        'Ex_SngGlazed2
        '
        Me.Ex_SngGlazed2.Image = CType(resources.GetObject("Ex_SngGlazed2.Image"), System.Drawing.Image)
        Me.Ex_SngGlazed2.Location = New System.Drawing.Point(14, 35)
        Me.Ex_SngGlazed2.Name = "Ex_SngGlazed2"
        Me.Ex_SngGlazed2.Size = New System.Drawing.Size(115, 32)
        Me.Ex_SngGlazed2.TabIndex = 33
        Me.Ex_SngGlazed2.TabStop = False
        Me.Ex_SngGlazed2.Tag = "2"
        '
        'Tab_Page7
        '
        Me.Tab_Page7.Controls.Add(Me.TabPage25)
        Me.Tab_Page7.Location = New System.Drawing.Point(366, 57)
        Me.Tab_Page7.Name = "Tab_Page7"
        Me.Tab_Page7.Padding = New System.Drawing.Point(114, 3)
        Me.Tab_Page7.SelectedIndex = 0
        Me.Tab_Page7.Size = New System.Drawing.Size(290, 319)
        Me.Tab_Page7.TabIndex = 71
        Me.Tab_Page7.Tag = "7"
        '
        'TabPage25
        '
        Me.TabPage25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage25.Controls.Add(Me.picDoorPanel)
        Me.TabPage25.Controls.Add(Me.Label59)
        Me.TabPage25.Location = New System.Drawing.Point(4, 22)
        Me.TabPage25.Name = "TabPage25"
        Me.TabPage25.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage25.Size = New System.Drawing.Size(282, 293)
        Me.TabPage25.TabIndex = 0
        Me.TabPage25.Text = "Door Panel"
        Me.TabPage25.UseVisualStyleBackColor = True
        '
        'picDoorPanel
        '
        Me.picDoorPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picDoorPanel.Image = CType(resources.GetObject("picDoorPanel.Image"), System.Drawing.Image)
        Me.picDoorPanel.Location = New System.Drawing.Point(117, 83)
        Me.picDoorPanel.Name = "picDoorPanel"
        Me.picDoorPanel.Size = New System.Drawing.Size(42, 80)
        Me.picDoorPanel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picDoorPanel.TabIndex = 33
        Me.picDoorPanel.TabStop = False
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label59.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label59.Location = New System.Drawing.Point(101, 169)
        Me.Label59.Name = "Label59"
        Me.Label59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label59.Size = New System.Drawing.Size(78, 14)
        Me.Label59.TabIndex = 32
        Me.Label59.Text = "80"" Door Panel"
        '
        'Tab_Page11
        '
        Me.Tab_Page11.Controls.Add(Me.TabPage9)
        Me.Tab_Page11.Location = New System.Drawing.Point(366, 57)
        Me.Tab_Page11.Name = "Tab_Page11"
        Me.Tab_Page11.Padding = New System.Drawing.Point(100, 3)
        Me.Tab_Page11.SelectedIndex = 0
        Me.Tab_Page11.Size = New System.Drawing.Size(290, 319)
        Me.Tab_Page11.TabIndex = 60
        Me.Tab_Page11.Tag = "11"
        '
        'TabPage9
        '
        Me.TabPage9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage9.Controls.Add(Me.Label26)
        Me.TabPage9.Controls.Add(Me.Label27)
        Me.TabPage9.Controls.Add(Me.Label29)
        Me.TabPage9.Controls.Add(Me.Ex_Translucent2)
        Me.TabPage9.Controls.Add(Me.Ex_Translucent0)
        Me.TabPage9.Controls.Add(Me.Ex_Translucent3)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(282, 293)
        Me.TabPage9.TabIndex = 0
        Me.TabPage9.Text = "Translucent Pads"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(1, 270)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(143, 14)
        Me.Label26.TabIndex = 33
        Me.Label26.Text = "32"" Translucent Super Base"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(31, 100)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(83, 14)
        Me.Label27.TabIndex = 32
        Me.Label27.Text = "16"" Translucent"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(31, 38)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(83, 14)
        Me.Label29.TabIndex = 30
        Me.Label29.Text = "10"" Translucent"
        '
        'Ex_Translucent2
        '
        Me.Ex_Translucent2.Image = CType(resources.GetObject("Ex_Translucent2.Image"), System.Drawing.Image)
        Me.Ex_Translucent2.Location = New System.Drawing.Point(15, 65)
        Me.Ex_Translucent2.Name = "Ex_Translucent2"
        Me.Ex_Translucent2.Size = New System.Drawing.Size(115, 32)
        Me.Ex_Translucent2.TabIndex = 2
        Me.Ex_Translucent2.TabStop = False
        Me.Ex_Translucent2.Tag = "2"
        '
        'Ex_Translucent0
        '
        Me.Ex_Translucent0.Image = CType(resources.GetObject("Ex_Translucent0.Image"), System.Drawing.Image)
        Me.Ex_Translucent0.Location = New System.Drawing.Point(15, 205)
        Me.Ex_Translucent0.Name = "Ex_Translucent0"
        Me.Ex_Translucent0.Size = New System.Drawing.Size(115, 64)
        Me.Ex_Translucent0.TabIndex = 1
        Me.Ex_Translucent0.TabStop = False
        Me.Ex_Translucent0.Tag = "0"
        '
        'Ex_Translucent3
        '
        Me.Ex_Translucent3.Image = CType(resources.GetObject("Ex_Translucent3.Image"), System.Drawing.Image)
        Me.Ex_Translucent3.Location = New System.Drawing.Point(15, 15)
        Me.Ex_Translucent3.Name = "Ex_Translucent3"
        Me.Ex_Translucent3.Size = New System.Drawing.Size(115, 20)
        Me.Ex_Translucent3.TabIndex = 0
        Me.Ex_Translucent3.TabStop = False
        Me.Ex_Translucent3.Tag = "3"
        '
        'Tab_Page6
        '
        Me.Tab_Page6.Controls.Add(Me.TabPage24)
        Me.Tab_Page6.Location = New System.Drawing.Point(366, 57)
        Me.Tab_Page6.Name = "Tab_Page6"
        Me.Tab_Page6.Padding = New System.Drawing.Point(108, 3)
        Me.Tab_Page6.SelectedIndex = 0
        Me.Tab_Page6.Size = New System.Drawing.Size(290, 319)
        Me.Tab_Page6.TabIndex = 70
        Me.Tab_Page6.Tag = "6"
        '
        'TabPage24
        '
        Me.TabPage24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage24.Controls.Add(Me.Label58)
        Me.TabPage24.Controls.Add(Me.Label75)
        Me.TabPage24.Controls.Add(Me.picGlazedPanel80)
        Me.TabPage24.Controls.Add(Me.picGlazedPanel64)
        Me.TabPage24.Location = New System.Drawing.Point(4, 22)
        Me.TabPage24.Name = "TabPage24"
        Me.TabPage24.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage24.Size = New System.Drawing.Size(282, 293)
        Me.TabPage24.TabIndex = 0
        Me.TabPage24.Tag = "6"
        Me.TabPage24.Text = "Glazed Panel"
        Me.TabPage24.UseVisualStyleBackColor = True
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label58.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label58.Location = New System.Drawing.Point(137, 178)
        Me.Label58.Name = "Label58"
        Me.Label58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label58.Size = New System.Drawing.Size(50, 29)
        Me.Label58.TabIndex = 169
        Me.Label58.Text = "     80""      Glazed"
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label75.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label75.Location = New System.Drawing.Point(70, 178)
        Me.Label75.Name = "Label75"
        Me.Label75.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label75.Size = New System.Drawing.Size(50, 29)
        Me.Label75.TabIndex = 167
        Me.Label75.Text = "     64""      Glazed"
        '
        'picGlazedPanel80
        '
        Me.picGlazedPanel80.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picGlazedPanel80.Image = CType(resources.GetObject("picGlazedPanel80.Image"), System.Drawing.Image)
        Me.picGlazedPanel80.Location = New System.Drawing.Point(150, 98)
        Me.picGlazedPanel80.Name = "picGlazedPanel80"
        Me.picGlazedPanel80.Size = New System.Drawing.Size(24, 80)
        Me.picGlazedPanel80.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picGlazedPanel80.TabIndex = 166
        Me.picGlazedPanel80.TabStop = False
        Me.picGlazedPanel80.Tag = "80"
        '
        'picGlazedPanel64
        '
        Me.picGlazedPanel64.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picGlazedPanel64.Image = CType(resources.GetObject("picGlazedPanel64.Image"), System.Drawing.Image)
        Me.picGlazedPanel64.Location = New System.Drawing.Point(83, 114)
        Me.picGlazedPanel64.Name = "picGlazedPanel64"
        Me.picGlazedPanel64.Size = New System.Drawing.Size(24, 64)
        Me.picGlazedPanel64.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picGlazedPanel64.TabIndex = 165
        Me.picGlazedPanel64.TabStop = False
        Me.picGlazedPanel64.Tag = "64"
        '
        'Tab_Page15
        '
        Me.Tab_Page15.Controls.Add(Me.TabPage15)
        Me.Tab_Page15.Location = New System.Drawing.Point(366, 57)
        Me.Tab_Page15.Name = "Tab_Page15"
        Me.Tab_Page15.Padding = New System.Drawing.Point(110, 3)
        Me.Tab_Page15.SelectedIndex = 0
        Me.Tab_Page15.Size = New System.Drawing.Size(290, 319)
        Me.Tab_Page15.TabIndex = 65
        Me.Tab_Page15.Tag = "15"
        '
        'TabPage15
        '
        Me.TabPage15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage15.Controls.Add(Me.Label42)
        Me.TabPage15.Controls.Add(Me.Label44)
        Me.TabPage15.Controls.Add(Me.Label46)
        Me.TabPage15.Controls.Add(Me.Ex_Special2)
        Me.TabPage15.Controls.Add(Me.Ex_Special0)
        Me.TabPage15.Controls.Add(Me.Ex_Special3)
        Me.TabPage15.Location = New System.Drawing.Point(4, 22)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage15.Size = New System.Drawing.Size(282, 293)
        Me.TabPage15.TabIndex = 0
        Me.TabPage15.Text = "Special Pads"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label42.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(42, 270)
        Me.Label42.Name = "Label42"
        Me.Label42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label42.Size = New System.Drawing.Size(61, 14)
        Me.Label42.TabIndex = 33
        Me.Label42.Text = "32"" Special"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label44.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(42, 100)
        Me.Label44.Name = "Label44"
        Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label44.Size = New System.Drawing.Size(61, 14)
        Me.Label44.TabIndex = 32
        Me.Label44.Text = "16"" Special"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label46.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(42, 38)
        Me.Label46.Name = "Label46"
        Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label46.Size = New System.Drawing.Size(61, 14)
        Me.Label46.TabIndex = 30
        Me.Label46.Text = "10"" Special"
        '
        'Ex_Special2
        '
        Me.Ex_Special2.Image = CType(resources.GetObject("Ex_Special2.Image"), System.Drawing.Image)
        Me.Ex_Special2.Location = New System.Drawing.Point(15, 65)
        Me.Ex_Special2.Name = "Ex_Special2"
        Me.Ex_Special2.Size = New System.Drawing.Size(115, 32)
        Me.Ex_Special2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ex_Special2.TabIndex = 2
        Me.Ex_Special2.TabStop = False
        Me.Ex_Special2.Tag = "2"
        '
        'Ex_Special0
        '
        Me.Ex_Special0.Image = CType(resources.GetObject("Ex_Special0.Image"), System.Drawing.Image)
        Me.Ex_Special0.Location = New System.Drawing.Point(15, 205)
        Me.Ex_Special0.Name = "Ex_Special0"
        Me.Ex_Special0.Size = New System.Drawing.Size(115, 64)
        Me.Ex_Special0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ex_Special0.TabIndex = 1
        Me.Ex_Special0.TabStop = False
        Me.Ex_Special0.Tag = "0"
        '
        'Ex_Special3
        '
        Me.Ex_Special3.Image = CType(resources.GetObject("Ex_Special3.Image"), System.Drawing.Image)
        Me.Ex_Special3.Location = New System.Drawing.Point(15, 15)
        Me.Ex_Special3.Name = "Ex_Special3"
        Me.Ex_Special3.Size = New System.Drawing.Size(115, 20)
        Me.Ex_Special3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ex_Special3.TabIndex = 0
        Me.Ex_Special3.TabStop = False
        Me.Ex_Special3.Tag = "3"
        '
        'Tab_Page13
        '
        Me.Tab_Page13.Controls.Add(Me.TabPage11)
        Me.Tab_Page13.Controls.Add(Me.TabPage26)
        Me.Tab_Page13.Location = New System.Drawing.Point(366, 57)
        Me.Tab_Page13.Name = "Tab_Page13"
        Me.Tab_Page13.Padding = New System.Drawing.Point(38, 3)
        Me.Tab_Page13.SelectedIndex = 0
        Me.Tab_Page13.Size = New System.Drawing.Size(290, 319)
        Me.Tab_Page13.TabIndex = 61
        Me.Tab_Page13.Tag = "13"
        '
        'TabPage11
        '
        Me.TabPage11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage11.Controls.Add(Me.Label28)
        Me.TabPage11.Controls.Add(Me.Label30)
        Me.TabPage11.Controls.Add(Me.Label33)
        Me.TabPage11.Controls.Add(Me.Label34)
        Me.TabPage11.Controls.Add(Me.Ex_Wood1)
        Me.TabPage11.Controls.Add(Me.Ex_Wood2)
        Me.TabPage11.Controls.Add(Me.Ex_Wood0)
        Me.TabPage11.Controls.Add(Me.Ex_Wood3)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(282, 293)
        Me.TabPage11.TabIndex = 0
        Me.TabPage11.Text = "Wood Pads"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(15, 270)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(114, 14)
        Me.Label28.TabIndex = 33
        Me.Label28.Text = "32"" Wood Super Base"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(45, 100)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(54, 14)
        Me.Label30.TabIndex = 32
        Me.Label30.Text = "16"" Wood"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(45, 175)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(54, 14)
        Me.Label33.TabIndex = 31
        Me.Label33.Text = "24"" Wood"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(45, 38)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34.Size = New System.Drawing.Size(54, 14)
        Me.Label34.TabIndex = 30
        Me.Label34.Text = "10"" Wood"
        '
        'Ex_Wood1
        '
        Me.Ex_Wood1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ex_Wood1.Image = CType(resources.GetObject("Ex_Wood1.Image"), System.Drawing.Image)
        Me.Ex_Wood1.Location = New System.Drawing.Point(15, 127)
        Me.Ex_Wood1.Name = "Ex_Wood1"
        Me.Ex_Wood1.Size = New System.Drawing.Size(115, 48)
        Me.Ex_Wood1.TabIndex = 3
        Me.Ex_Wood1.TabStop = False
        Me.Ex_Wood1.Tag = "1"
        '
        'Ex_Wood2
        '
        Me.Ex_Wood2.Image = CType(resources.GetObject("Ex_Wood2.Image"), System.Drawing.Image)
        Me.Ex_Wood2.Location = New System.Drawing.Point(15, 65)
        Me.Ex_Wood2.Name = "Ex_Wood2"
        Me.Ex_Wood2.Size = New System.Drawing.Size(115, 32)
        Me.Ex_Wood2.TabIndex = 2
        Me.Ex_Wood2.TabStop = False
        Me.Ex_Wood2.Tag = "2"
        '
        'Ex_Wood0
        '
        Me.Ex_Wood0.Image = CType(resources.GetObject("Ex_Wood0.Image"), System.Drawing.Image)
        Me.Ex_Wood0.Location = New System.Drawing.Point(15, 205)
        Me.Ex_Wood0.Name = "Ex_Wood0"
        Me.Ex_Wood0.Size = New System.Drawing.Size(115, 64)
        Me.Ex_Wood0.TabIndex = 1
        Me.Ex_Wood0.TabStop = False
        Me.Ex_Wood0.Tag = "0"
        '
        'Ex_Wood3
        '
        Me.Ex_Wood3.Image = CType(resources.GetObject("Ex_Wood3.Image"), System.Drawing.Image)
        Me.Ex_Wood3.Location = New System.Drawing.Point(15, 15)
        Me.Ex_Wood3.Name = "Ex_Wood3"
        Me.Ex_Wood3.Size = New System.Drawing.Size(115, 20)
        Me.Ex_Wood3.TabIndex = 0
        Me.Ex_Wood3.TabStop = False
        Me.Ex_Wood3.Tag = "3"
        '
        'Tab_Page9
        '
        Me.Tab_Page9.Controls.Add(Me.TabPage3)
        Me.Tab_Page9.Location = New System.Drawing.Point(366, 57)
        Me.Tab_Page9.Name = "Tab_Page9"
        Me.Tab_Page9.Padding = New System.Drawing.Point(75, 3)
        Me.Tab_Page9.SelectedIndex = 0
        Me.Tab_Page9.Size = New System.Drawing.Size(290, 319)
        Me.Tab_Page9.TabIndex = 57
        Me.Tab_Page9.Tag = "9"
        '
        'TabPage3
        '
        Me.TabPage3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.Ex_Monolithic7)
        Me.TabPage3.Controls.Add(Me.Ex_Monolithic5)
        Me.TabPage3.Controls.Add(Me.Ex_Monolithic4)
        Me.TabPage3.Controls.Add(Me.Ex_Monolithic6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(282, 293)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Monolithic Removable Pads"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(34, 270)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(76, 14)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "58""  Monolithic"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(167, 270)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(76, 14)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "42""  Monolithic"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(34, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(76, 14)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "48""  Monolithic"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(169, 146)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(73, 14)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "64"" Monolithic"
        '
        'Ex_Monolithic7
        '
        Me.Ex_Monolithic7.Image = CType(resources.GetObject("Ex_Monolithic7.Image"), System.Drawing.Image)
        Me.Ex_Monolithic7.Location = New System.Drawing.Point(15, 153)
        Me.Ex_Monolithic7.Name = "Ex_Monolithic7"
        Me.Ex_Monolithic7.Size = New System.Drawing.Size(115, 116)
        Me.Ex_Monolithic7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ex_Monolithic7.TabIndex = 2
        Me.Ex_Monolithic7.TabStop = False
        Me.Ex_Monolithic7.Tag = "7"
        '
        'Ex_Monolithic5
        '
        Me.Ex_Monolithic5.Image = CType(resources.GetObject("Ex_Monolithic5.Image"), System.Drawing.Image)
        Me.Ex_Monolithic5.Location = New System.Drawing.Point(15, 15)
        Me.Ex_Monolithic5.Name = "Ex_Monolithic5"
        Me.Ex_Monolithic5.Size = New System.Drawing.Size(115, 96)
        Me.Ex_Monolithic5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ex_Monolithic5.TabIndex = 3
        Me.Ex_Monolithic5.TabStop = False
        Me.Ex_Monolithic5.Tag = "5"
        '
        'Ex_Monolithic4
        '
        Me.Ex_Monolithic4.Image = CType(resources.GetObject("Ex_Monolithic4.Image"), System.Drawing.Image)
        Me.Ex_Monolithic4.Location = New System.Drawing.Point(148, 185)
        Me.Ex_Monolithic4.Name = "Ex_Monolithic4"
        Me.Ex_Monolithic4.Size = New System.Drawing.Size(115, 84)
        Me.Ex_Monolithic4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ex_Monolithic4.TabIndex = 0
        Me.Ex_Monolithic4.TabStop = False
        Me.Ex_Monolithic4.Tag = "4"
        '
        'Ex_Monolithic6
        '
        Me.Ex_Monolithic6.Image = CType(resources.GetObject("Ex_Monolithic6.Image"), System.Drawing.Image)
        Me.Ex_Monolithic6.Location = New System.Drawing.Point(148, 15)
        Me.Ex_Monolithic6.Name = "Ex_Monolithic6"
        Me.Ex_Monolithic6.Size = New System.Drawing.Size(115, 128)
        Me.Ex_Monolithic6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ex_Monolithic6.TabIndex = 1
        Me.Ex_Monolithic6.TabStop = False
        Me.Ex_Monolithic6.Tag = "6"
        '
        'Tab_Page10
        '
        Me.Tab_Page10.Controls.Add(Me.TabPage16)
        Me.Tab_Page10.Controls.Add(Me.TabPage17)
        Me.Tab_Page10.Location = New System.Drawing.Point(366, 57)
        Me.Tab_Page10.Name = "Tab_Page10"
        Me.Tab_Page10.Padding = New System.Drawing.Point(38, 3)
        Me.Tab_Page10.SelectedIndex = 0
        Me.Tab_Page10.Size = New System.Drawing.Size(290, 319)
        Me.Tab_Page10.TabIndex = 66
        Me.Tab_Page10.Tag = "10"
        '
        'TabPage16
        '
        Me.TabPage16.BackColor = System.Drawing.Color.White
        Me.TabPage16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage16.Controls.Add(Me.Label47)
        Me.TabPage16.Controls.Add(Me.Label48)
        Me.TabPage16.Controls.Add(Me.Ex_Slat2)
        Me.TabPage16.Controls.Add(Me.Ex_Slat3)
        Me.TabPage16.Location = New System.Drawing.Point(4, 22)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage16.Size = New System.Drawing.Size(282, 293)
        Me.TabPage16.TabIndex = 0
        Me.TabPage16.Text = "Slat Pads"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label47.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label47.Location = New System.Drawing.Point(50, 100)
        Me.Label47.Name = "Label47"
        Me.Label47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label47.Size = New System.Drawing.Size(44, 14)
        Me.Label47.TabIndex = 32
        Me.Label47.Text = "16"" Slat"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label48.Location = New System.Drawing.Point(50, 38)
        Me.Label48.Name = "Label48"
        Me.Label48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label48.Size = New System.Drawing.Size(44, 14)
        Me.Label48.TabIndex = 30
        Me.Label48.Text = "10"" Slat"
        '
        'Ex_Slat2
        '
        Me.Ex_Slat2.Image = CType(resources.GetObject("Ex_Slat2.Image"), System.Drawing.Image)
        Me.Ex_Slat2.Location = New System.Drawing.Point(15, 65)
        Me.Ex_Slat2.Name = "Ex_Slat2"
        Me.Ex_Slat2.Size = New System.Drawing.Size(115, 32)
        Me.Ex_Slat2.TabIndex = 2
        Me.Ex_Slat2.TabStop = False
        Me.Ex_Slat2.Tag = "2"
        '
        'Ex_Slat3
        '
        Me.Ex_Slat3.Image = CType(resources.GetObject("Ex_Slat3.Image"), System.Drawing.Image)
        Me.Ex_Slat3.Location = New System.Drawing.Point(15, 15)
        Me.Ex_Slat3.Name = "Ex_Slat3"
        Me.Ex_Slat3.Size = New System.Drawing.Size(115, 20)
        Me.Ex_Slat3.TabIndex = 0
        Me.Ex_Slat3.TabStop = False
        Me.Ex_Slat3.Tag = "3"
        '
        'TabPage17
        '
        Me.TabPage17.BackColor = System.Drawing.Color.White
        Me.TabPage17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage17.Controls.Add(Me.Label45)
        Me.TabPage17.Controls.Add(Me.Ex_FabHard2)
        Me.TabPage17.Location = New System.Drawing.Point(4, 22)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.Size = New System.Drawing.Size(282, 293)
        Me.TabPage17.TabIndex = 1
        Me.TabPage17.Text = "Fabric Hard Pads"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label45.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(31, 100)
        Me.Label45.Name = "Label45"
        Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label45.Size = New System.Drawing.Size(82, 14)
        Me.Label45.TabIndex = 36
        Me.Label45.Text = "16"" Fabric Hard"
        '
        'Ex_FabHard2
        '
        Me.Ex_FabHard2.Image = CType(resources.GetObject("Ex_FabHard2.Image"), System.Drawing.Image)
        Me.Ex_FabHard2.Location = New System.Drawing.Point(15, 65)
        Me.Ex_FabHard2.Name = "Ex_FabHard2"
        Me.Ex_FabHard2.Size = New System.Drawing.Size(115, 32)
        Me.Ex_FabHard2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ex_FabHard2.TabIndex = 35
        Me.Ex_FabHard2.TabStop = False
        Me.Ex_FabHard2.Tag = "2"
        '
        'Tab_Page4
        '
        Me.Tab_Page4.Controls.Add(Me.TabPage4)
        Me.Tab_Page4.Location = New System.Drawing.Point(366, 57)
        Me.Tab_Page4.Name = "Tab_Page4"
        Me.Tab_Page4.Padding = New System.Drawing.Point(98, 3)
        Me.Tab_Page4.SelectedIndex = 0
        Me.Tab_Page4.Size = New System.Drawing.Size(290, 319)
        Me.Tab_Page4.TabIndex = 58
        Me.Tab_Page4.Tag = "4"
        '
        'TabPage4
        '
        Me.TabPage4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage4.Controls.Add(Me.Label12)
        Me.TabPage4.Controls.Add(Me.Ex_PortedSlat2)
        Me.TabPage4.Controls.Add(Me.Label14)
        Me.TabPage4.Controls.Add(Me.Label16)
        Me.TabPage4.Controls.Add(Me.Ex_PortedFab2)
        Me.TabPage4.Controls.Add(Me.Ex_PortedFab3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(282, 293)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "Technology Pads"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(35, 163)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(73, 14)
        Me.Label12.TabIndex = 34
        Me.Label12.Text = "16"" Tech. Slat"
        '
        'Ex_PortedSlat2
        '
        Me.Ex_PortedSlat2.Image = CType(resources.GetObject("Ex_PortedSlat2.Image"), System.Drawing.Image)
        Me.Ex_PortedSlat2.Location = New System.Drawing.Point(15, 127)
        Me.Ex_PortedSlat2.Name = "Ex_PortedSlat2"
        Me.Ex_PortedSlat2.Size = New System.Drawing.Size(115, 32)
        Me.Ex_PortedSlat2.TabIndex = 33
        Me.Ex_PortedSlat2.TabStop = False
        Me.Ex_PortedSlat2.Tag = "2"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(35, 100)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(73, 14)
        Me.Label14.TabIndex = 32
        Me.Label14.Text = "16"" Tech. Fab"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(35, 38)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(73, 14)
        Me.Label16.TabIndex = 30
        Me.Label16.Text = "10"" Tech. Fab"
        '
        'Ex_PortedFab2
        '
        Me.Ex_PortedFab2.Image = CType(resources.GetObject("Ex_PortedFab2.Image"), System.Drawing.Image)
        Me.Ex_PortedFab2.Location = New System.Drawing.Point(15, 65)
        Me.Ex_PortedFab2.Name = "Ex_PortedFab2"
        Me.Ex_PortedFab2.Size = New System.Drawing.Size(115, 32)
        Me.Ex_PortedFab2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ex_PortedFab2.TabIndex = 2
        Me.Ex_PortedFab2.TabStop = False
        Me.Ex_PortedFab2.Tag = "2"
        '
        'Ex_PortedFab3
        '
        Me.Ex_PortedFab3.Image = CType(resources.GetObject("Ex_PortedFab3.Image"), System.Drawing.Image)
        Me.Ex_PortedFab3.Location = New System.Drawing.Point(15, 15)
        Me.Ex_PortedFab3.Name = "Ex_PortedFab3"
        Me.Ex_PortedFab3.Size = New System.Drawing.Size(115, 20)
        Me.Ex_PortedFab3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ex_PortedFab3.TabIndex = 0
        Me.Ex_PortedFab3.TabStop = False
        Me.Ex_PortedFab3.Tag = "3"
        '
        'Tab_Page1
        '
        Me.Tab_Page1.Controls.Add(Me.TabPage1)
        Me.Tab_Page1.Controls.Add(Me.TabPage2)
        Me.Tab_Page1.Location = New System.Drawing.Point(366, 57)
        Me.Tab_Page1.Name = "Tab_Page1"
        Me.Tab_Page1.Padding = New System.Drawing.Point(31, 3)
        Me.Tab_Page1.SelectedIndex = 0
        Me.Tab_Page1.Size = New System.Drawing.Size(290, 319)
        Me.Tab_Page1.TabIndex = 56
        Me.Tab_Page1.Tag = "1"
        '
        'TabPage1
        '
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Ex_Fabric1)
        Me.TabPage1.Controls.Add(Me.Ex_Fabric2)
        Me.TabPage1.Controls.Add(Me.Ex_Fabric0)
        Me.TabPage1.Controls.Add(Me.Ex_Fabric3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(282, 293)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Fabric Pads"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(17, 270)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(116, 14)
        Me.Label11.TabIndex = 33
        Me.Label11.Text = "32"" Fabric Super Base"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(47, 100)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(56, 14)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "16"" Fabric"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(47, 175)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(56, 14)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "24"" Fabric"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(47, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(56, 14)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "10"" Fabric"
        '
        'Ex_Fabric1
        '
        Me.Ex_Fabric1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ex_Fabric1.Image = CType(resources.GetObject("Ex_Fabric1.Image"), System.Drawing.Image)
        Me.Ex_Fabric1.Location = New System.Drawing.Point(15, 127)
        Me.Ex_Fabric1.Name = "Ex_Fabric1"
        Me.Ex_Fabric1.Size = New System.Drawing.Size(115, 48)
        Me.Ex_Fabric1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ex_Fabric1.TabIndex = 3
        Me.Ex_Fabric1.TabStop = False
        Me.Ex_Fabric1.Tag = "1"
        '
        'Ex_Fabric2
        '
        Me.Ex_Fabric2.Image = CType(resources.GetObject("Ex_Fabric2.Image"), System.Drawing.Image)
        Me.Ex_Fabric2.Location = New System.Drawing.Point(15, 65)
        Me.Ex_Fabric2.Name = "Ex_Fabric2"
        Me.Ex_Fabric2.Size = New System.Drawing.Size(115, 32)
        Me.Ex_Fabric2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ex_Fabric2.TabIndex = 2
        Me.Ex_Fabric2.TabStop = False
        Me.Ex_Fabric2.Tag = "2"
        '
        'Ex_Fabric0
        '
        Me.Ex_Fabric0.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Ex_Fabric0.Image = CType(resources.GetObject("Ex_Fabric0.Image"), System.Drawing.Image)
        Me.Ex_Fabric0.Location = New System.Drawing.Point(15, 205)
        Me.Ex_Fabric0.Name = "Ex_Fabric0"
        Me.Ex_Fabric0.Size = New System.Drawing.Size(115, 64)
        Me.Ex_Fabric0.TabIndex = 1
        Me.Ex_Fabric0.TabStop = False
        Me.Ex_Fabric0.Tag = "0"
        '
        'Ex_Fabric3
        '
        Me.Ex_Fabric3.Image = CType(resources.GetObject("Ex_Fabric3.Image"), System.Drawing.Image)
        Me.Ex_Fabric3.Location = New System.Drawing.Point(15, 15)
        Me.Ex_Fabric3.Name = "Ex_Fabric3"
    End Sub

End Class
