Partial Class frmPanelBuilder
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPanelBuilder))
        '
        'Tab_Page_6
        '
        Me.Tab_Page_6.Name = "Tab_Page_6"
        Me.Tab_Page_6.Padding = New System.Drawing.Point(16, 3)
        Me.Tab_Page_6.SelectedIndex = 0
        Me.Tab_Page_6.Size = New System.Drawing.Size(291, 357)
        Me.Tab_Page_6.TabIndex = 38
        Me.Tab_Page_6.TabStop = False
        '
        'TabPage13
        '
        Me.TabPage13.AutoScroll = True
        Me.TabPage13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage13.Controls.Add(Me.Ex_WallCovering_10)
        Me.TabPage13.Controls.Add(Me.Ex_WallCovering_9)
        Me.TabPage13.Controls.Add(Me.Ex_WallCovering_8)
        Me.TabPage13.Controls.Add(Me.Ex_WallCovering_7)
        Me.TabPage13.Controls.Add(Me.Ex_WallCovering_6)
        Me.TabPage13.Controls.Add(Me.Ex_WallCovering_5)
        Me.TabPage13.Controls.Add(Me.Label44)
        Me.TabPage13.Controls.Add(Me.Label45)
        Me.TabPage13.Controls.Add(Me.Label46)
        Me.TabPage13.Controls.Add(Me.Label47)
        Me.TabPage13.Controls.Add(Me.Label48)
        Me.TabPage13.Controls.Add(Me.Label49)
        Me.TabPage13.Controls.Add(Me.Ex_WallCovering_4)
        Me.TabPage13.Controls.Add(Me.Ex_WallCovering_3)
        Me.TabPage13.Controls.Add(Me.Label52)
        Me.TabPage13.Controls.Add(Me.Label53)
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage13.Size = New System.Drawing.Size(283, 331)
        Me.TabPage13.TabIndex = 0
        Me.TabPage13.Text = "Wall-Cover Base Insert"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'Ex_WallCovering_10
        '
        Me.Ex_WallCovering_10.BackColor = System.Drawing.Color.Transparent
        Me.Ex_WallCovering_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_WallCovering_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ex_WallCovering_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ex_WallCovering_10.Image = CType(resources.GetObject("Ex_WallCovering_10.Image"), System.Drawing.Image)
        Me.Ex_WallCovering_10.Location = New System.Drawing.Point(360, 133)
        Me.Ex_WallCovering_10.Name = "Ex_WallCovering_10"
        Me.Ex_WallCovering_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ex_WallCovering_10.Size = New System.Drawing.Size(100, 150)
        Me.Ex_WallCovering_10.TabIndex = 290
        '
        'Ex_WallCovering_9
        '
        Me.Ex_WallCovering_9.BackColor = System.Drawing.Color.Transparent
        Me.Ex_WallCovering_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_WallCovering_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ex_WallCovering_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ex_WallCovering_9.Image = CType(resources.GetObject("Ex_WallCovering_9.Image"), System.Drawing.Image)
        Me.Ex_WallCovering_9.Location = New System.Drawing.Point(244, 148)
        Me.Ex_WallCovering_9.Name = "Ex_WallCovering_9"
        Me.Ex_WallCovering_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ex_WallCovering_9.Size = New System.Drawing.Size(100, 135)
        Me.Ex_WallCovering_9.TabIndex = 289
        '
        'Ex_WallCovering_8
        '
        Me.Ex_WallCovering_8.BackColor = System.Drawing.Color.Transparent
        Me.Ex_WallCovering_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_WallCovering_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ex_WallCovering_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ex_WallCovering_8.Image = CType(resources.GetObject("Ex_WallCovering_8.Image"), System.Drawing.Image)
        Me.Ex_WallCovering_8.Location = New System.Drawing.Point(246, 10)
        Me.Ex_WallCovering_8.Name = "Ex_WallCovering_8"
        Me.Ex_WallCovering_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ex_WallCovering_8.Size = New System.Drawing.Size(100, 120)
        Me.Ex_WallCovering_8.TabIndex = 288
        '
        'Ex_WallCovering_7
        '
        Me.Ex_WallCovering_7.BackColor = System.Drawing.Color.Transparent
        Me.Ex_WallCovering_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_WallCovering_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ex_WallCovering_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ex_WallCovering_7.Image = CType(resources.GetObject("Ex_WallCovering_7.Image"), System.Drawing.Image)
        Me.Ex_WallCovering_7.Location = New System.Drawing.Point(132, 178)
        Me.Ex_WallCovering_7.Name = "Ex_WallCovering_7"
        Me.Ex_WallCovering_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ex_WallCovering_7.Size = New System.Drawing.Size(100, 105)
        Me.Ex_WallCovering_7.TabIndex = 287
        '
        'Ex_WallCovering_6
        '
        Me.Ex_WallCovering_6.BackColor = System.Drawing.Color.Transparent
        Me.Ex_WallCovering_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_WallCovering_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ex_WallCovering_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ex_WallCovering_6.Image = CType(resources.GetObject("Ex_WallCovering_6.Image"), System.Drawing.Image)
        Me.Ex_WallCovering_6.Location = New System.Drawing.Point(132, 10)
        Me.Ex_WallCovering_6.Name = "Ex_WallCovering_6"
        Me.Ex_WallCovering_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ex_WallCovering_6.Size = New System.Drawing.Size(100, 90)
        Me.Ex_WallCovering_6.TabIndex = 286
        '
        'Ex_WallCovering_5
        '
        Me.Ex_WallCovering_5.BackColor = System.Drawing.Color.Transparent
        Me.Ex_WallCovering_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_WallCovering_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ex_WallCovering_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ex_WallCovering_5.Image = CType(resources.GetObject("Ex_WallCovering_5.Image"), System.Drawing.Image)
        Me.Ex_WallCovering_5.Location = New System.Drawing.Point(18, 208)
        Me.Ex_WallCovering_5.Name = "Ex_WallCovering_5"
        Me.Ex_WallCovering_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ex_WallCovering_5.Size = New System.Drawing.Size(100, 75)
        Me.Ex_WallCovering_5.TabIndex = 285
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label44.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(389, 283)
        Me.Label44.Name = "Label44"
        Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label44.Size = New System.Drawing.Size(42, 14)
        Me.Label44.TabIndex = 284
        Me.Label44.Text = "80"" Tile"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label45.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(277, 283)
        Me.Label45.Name = "Label45"
        Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label45.Size = New System.Drawing.Size(42, 14)
        Me.Label45.TabIndex = 283
        Me.Label45.Text = "72"" Tile"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label46.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(154, 283)
        Me.Label46.Name = "Label46"
        Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label46.Size = New System.Drawing.Size(42, 14)
        Me.Label46.TabIndex = 282
        Me.Label46.Text = "56"" Tile"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label47.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(277, 130)
        Me.Label47.Name = "Label47"
        Me.Label47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label47.Size = New System.Drawing.Size(42, 14)
        Me.Label47.TabIndex = 281
        Me.Label47.Text = "64"" Tile"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(44, 283)
        Me.Label48.Name = "Label48"
        Me.Label48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label48.Size = New System.Drawing.Size(42, 14)
        Me.Label48.TabIndex = 280
        Me.Label48.Text = "40"" Tile"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label49.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(154, 99)
        Me.Label49.Name = "Label49"
        Me.Label49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label49.Size = New System.Drawing.Size(42, 14)
        Me.Label49.TabIndex = 279
        Me.Label49.Text = "48"" Tile"
        '
        'Ex_WallCovering_4
        '
        Me.Ex_WallCovering_4.BackColor = System.Drawing.Color.Transparent
        Me.Ex_WallCovering_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_WallCovering_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ex_WallCovering_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ex_WallCovering_4.Image = CType(resources.GetObject("Ex_WallCovering_4.Image"), System.Drawing.Image)
        Me.Ex_WallCovering_4.Location = New System.Drawing.Point(18, 94)
        Me.Ex_WallCovering_4.Name = "Ex_WallCovering_4"
        Me.Ex_WallCovering_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ex_WallCovering_4.Size = New System.Drawing.Size(100, 60)
        Me.Ex_WallCovering_4.TabIndex = 278
        '
        'Ex_WallCovering_3
        '
        Me.Ex_WallCovering_3.BackColor = System.Drawing.Color.Transparent
        Me.Ex_WallCovering_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_WallCovering_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ex_WallCovering_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ex_WallCovering_3.Image = CType(resources.GetObject("Ex_WallCovering_3.Image"), System.Drawing.Image)
        Me.Ex_WallCovering_3.Location = New System.Drawing.Point(18, 10)
        Me.Ex_WallCovering_3.Name = "Ex_WallCovering_3"
        Me.Ex_WallCovering_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ex_WallCovering_3.Size = New System.Drawing.Size(100, 30)
        Me.Ex_WallCovering_3.TabIndex = 277
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label52.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Location = New System.Drawing.Point(44, 154)
        Me.Label52.Name = "Label52"
        Me.Label52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label52.Size = New System.Drawing.Size(42, 14)
        Me.Label52.TabIndex = 276
        Me.Label52.Text = "32"" Tile"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label53.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Location = New System.Drawing.Point(44, 41)
        Me.Label53.Name = "Label53"
        Me.Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label53.Size = New System.Drawing.Size(42, 14)
        Me.Label53.TabIndex = 275
        Me.Label53.Text = "16"" Tile"
        '
        'TabPage14
        '
        Me.TabPage14.AutoScroll = True
        Me.TabPage14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage14.Controls.Add(Me.Ex_WallCovering_2)
        Me.TabPage14.Controls.Add(Me.Ex_WallCovering_1)
        Me.TabPage14.Controls.Add(Me.Ex_WallCovering_0)
        Me.TabPage14.Controls.Add(Me.Label19)
        Me.TabPage14.Controls.Add(Me.Label20)
        Me.TabPage14.Controls.Add(Me.Label21)
        Me.TabPage14.Location = New System.Drawing.Point(4, 22)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage14.Size = New System.Drawing.Size(283, 331)
        Me.TabPage14.TabIndex = 1
        Me.TabPage14.Text = "Wall-Cover Upper Insert"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'Ex_WallCovering_2
        '
        Me.Ex_WallCovering_2.BackColor = System.Drawing.Color.Transparent
        Me.Ex_WallCovering_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_WallCovering_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ex_WallCovering_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ex_WallCovering_2.Image = CType(resources.GetObject("Ex_WallCovering_2.Image"), System.Drawing.Image)
        Me.Ex_WallCovering_2.Location = New System.Drawing.Point(18, 143)
        Me.Ex_WallCovering_2.Name = "Ex_WallCovering_2"
        Me.Ex_WallCovering_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ex_WallCovering_2.Size = New System.Drawing.Size(100, 60)
        Me.Ex_WallCovering_2.TabIndex = 280
        '
        'Ex_WallCovering_1
        '
        Me.Ex_WallCovering_1.BackColor = System.Drawing.Color.Transparent
        Me.Ex_WallCovering_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_WallCovering_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ex_WallCovering_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ex_WallCovering_1.Image = CType(resources.GetObject("Ex_WallCovering_1.Image"), System.Drawing.Image)
        Me.Ex_WallCovering_1.Location = New System.Drawing.Point(18, 69)
        Me.Ex_WallCovering_1.Name = "Ex_WallCovering_1"
        Me.Ex_WallCovering_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ex_WallCovering_1.Size = New System.Drawing.Size(100, 30)
        Me.Ex_WallCovering_1.TabIndex = 279
        '
        'Ex_WallCovering_0
        '
        Me.Ex_WallCovering_0.BackColor = System.Drawing.Color.Transparent
        Me.Ex_WallCovering_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_WallCovering_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ex_WallCovering_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ex_WallCovering_0.Image = CType(resources.GetObject("Ex_WallCovering_0.Image"), System.Drawing.Image)
        Me.Ex_WallCovering_0.Location = New System.Drawing.Point(18, 10)
        Me.Ex_WallCovering_0.Name = "Ex_WallCovering_0"
        Me.Ex_WallCovering_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ex_WallCovering_0.Size = New System.Drawing.Size(100, 15)
        Me.Ex_WallCovering_0.TabIndex = 278
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(44, 204)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(42, 14)
        Me.Label19.TabIndex = 277
        Me.Label19.Text = "32"" Tile"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(44, 99)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(42, 14)
        Me.Label20.TabIndex = 276
        Me.Label20.Text = "16"" Tile"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(44, 26)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(36, 14)
        Me.Label21.TabIndex = 275
        Me.Label21.Text = "8"" Tile"
        '
        'Tab_Page_1
        '
        Me.Tab_Page_1.Controls.Add(Me.TabPage3)
        Me.Tab_Page_1.Location = New System.Drawing.Point(295, 34)
        Me.Tab_Page_1.Name = "Tab_Page_1"
        Me.Tab_Page_1.Padding = New System.Drawing.Point(110, 3)
        Me.Tab_Page_1.SelectedIndex = 0
        Me.Tab_Page_1.Size = New System.Drawing.Size(291, 357)
        Me.Tab_Page_1.TabIndex = 33
        Me.Tab_Page_1.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage3.Controls.Add(Me.StackOn_0)
        Me.TabPage3.Controls.Add(Me.StackOn_1)
        Me.TabPage3.Controls.Add(Me.lblStackOnIndicator_1)
        Me.TabPage3.Controls.Add(Me.Line5_0)
        Me.TabPage3.Controls.Add(Me.lblComm_4)
        Me.TabPage3.Controls.Add(Me.lblStackOnIndicator_0)
        Me.TabPage3.Controls.Add(Me.Line3_0)
        Me.TabPage3.Controls.Add(Me.Line4_0)
        Me.TabPage3.Controls.Add(Me.lblComm_36)
        Me.TabPage3.Controls.Add(Me.lblComm_25)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(283, 331)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Add-On Panel"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'StackOn_0
        '
        Me.StackOn_0.Image = CType(resources.GetObject("StackOn_0.Image"), System.Drawing.Image)
        Me.StackOn_0.Location = New System.Drawing.Point(212, 139)
        Me.StackOn_0.Name = "StackOn_0"
        Me.StackOn_0.Size = New System.Drawing.Size(36, 17)
        Me.StackOn_0.TabIndex = 70
        Me.StackOn_0.Tag = "0"
        '
        'StackOn_1
        '
        Me.StackOn_1.Image = CType(resources.GetObject("StackOn_1.Image"), System.Drawing.Image)
        Me.StackOn_1.Location = New System.Drawing.Point(121, 139)
        Me.StackOn_1.Name = "StackOn_1"
        Me.StackOn_1.Size = New System.Drawing.Size(36, 17)
        Me.StackOn_1.TabIndex = 69
        Me.StackOn_1.Tag = "1"
        '
        'lblStackOnIndicator_1
        '
        Me.lblStackOnIndicator_1.AutoSize = True
        Me.lblStackOnIndicator_1.BackColor = System.Drawing.Color.Transparent
        Me.lblStackOnIndicator_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStackOnIndicator_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStackOnIndicator_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblStackOnIndicator_1.Location = New System.Drawing.Point(132, 100)
        Me.lblStackOnIndicator_1.Name = "lblStackOnIndicator_1"
        Me.lblStackOnIndicator_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStackOnIndicator_1.Size = New System.Drawing.Size(14, 13)
        Me.lblStackOnIndicator_1.TabIndex = 65
        Me.lblStackOnIndicator_1.Tag = "1"
        Me.lblStackOnIndicator_1.Text = "0"
        Me.lblStackOnIndicator_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Line5_0
        '
        Me.Line5_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line5_0.Location = New System.Drawing.Point(186, 33)
        Me.Line5_0.Name = "Line5_0"
        Me.Line5_0.Size = New System.Drawing.Size(1, 264)
        Me.Line5_0.TabIndex = 66
        '
        'lblComm_4
        '
        Me.lblComm_4.AutoSize = True
        Me.lblComm_4.BackColor = System.Drawing.Color.Transparent
        Me.lblComm_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblComm_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComm_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblComm_4.Location = New System.Drawing.Point(37, 142)
        Me.lblComm_4.Name = "lblComm_4"
        Me.lblComm_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblComm_4.Size = New System.Drawing.Size(27, 13)
        Me.lblComm_4.TabIndex = 64
        Me.lblComm_4.Text = "16"""
        Me.lblComm_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblStackOnIndicator_0
        '
        Me.lblStackOnIndicator_0.AutoSize = True
        Me.lblStackOnIndicator_0.BackColor = System.Drawing.Color.Transparent
        Me.lblStackOnIndicator_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStackOnIndicator_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStackOnIndicator_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblStackOnIndicator_0.Location = New System.Drawing.Point(223, 100)
        Me.lblStackOnIndicator_0.Name = "lblStackOnIndicator_0"
        Me.lblStackOnIndicator_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStackOnIndicator_0.Size = New System.Drawing.Size(14, 13)
        Me.lblStackOnIndicator_0.TabIndex = 63
        Me.lblStackOnIndicator_0.Tag = "0"
        Me.lblStackOnIndicator_0.Text = "0"
        Me.lblStackOnIndicator_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Line3_0
        '
        Me.Line3_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line3_0.Location = New System.Drawing.Point(20, 75)
        Me.Line3_0.Name = "Line3_0"
        Me.Line3_0.Size = New System.Drawing.Size(243, 1)
        Me.Line3_0.TabIndex = 67
        '
        'Line4_0
        '
        Me.Line4_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line4_0.Location = New System.Drawing.Point(100, 33)
        Me.Line4_0.Name = "Line4_0"
        Me.Line4_0.Size = New System.Drawing.Size(1, 264)
        Me.Line4_0.TabIndex = 68
        '
        'lblComm_36
        '
        Me.lblComm_36.AutoSize = True
        Me.lblComm_36.BackColor = System.Drawing.Color.Transparent
        Me.lblComm_36.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblComm_36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComm_36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblComm_36.Location = New System.Drawing.Point(210, 44)
        Me.lblComm_36.Name = "lblComm_36"
        Me.lblComm_36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblComm_36.Size = New System.Drawing.Size(42, 13)
        Me.lblComm_36.TabIndex = 62
        Me.lblComm_36.Text = "Fabric"
        Me.lblComm_36.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblComm_25
        '
        Me.lblComm_25.AutoSize = True
        Me.lblComm_25.BackColor = System.Drawing.Color.Transparent
        Me.lblComm_25.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblComm_25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComm_25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblComm_25.Location = New System.Drawing.Point(121, 44)
        Me.lblComm_25.Name = "lblComm_25"
        Me.lblComm_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblComm_25.Size = New System.Drawing.Size(46, 13)
        Me.lblComm_25.TabIndex = 61
        Me.lblComm_25.Text = "Glazed"
        Me.lblComm_25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Tab_Page_3
        '
        Me.Tab_Page_3.Controls.Add(Me.TabPage7)
        Me.Tab_Page_3.Location = New System.Drawing.Point(295, 34)
        Me.Tab_Page_3.Name = "Tab_Page_3"
        Me.Tab_Page_3.Padding = New System.Drawing.Point(110, 3)
        Me.Tab_Page_3.SelectedIndex = 0
        Me.Tab_Page_3.Size = New System.Drawing.Size(291, 357)
        Me.Tab_Page_3.TabIndex = 35
        '
        'TabPage7
        '
        Me.TabPage7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage7.Controls.Add(Me.GlassFrame_2)
        Me.TabPage7.Controls.Add(Me.GlassFrame_1)
        Me.TabPage7.Controls.Add(Me.GlassFrame_0)
        Me.TabPage7.Controls.Add(Me.lblComm_0)
        Me.TabPage7.Controls.Add(Me.lblComm_81)
        Me.TabPage7.Controls.Add(Me.lblComm_82)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(283, 331)
        Me.TabPage7.TabIndex = 0
        Me.TabPage7.Text = "Glazed Panel "
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'GlassFrame_2
        '
        Me.GlassFrame_2.Image = CType(resources.GetObject("GlassFrame_2.Image"), System.Drawing.Image)
        Me.GlassFrame_2.Location = New System.Drawing.Point(183, 117)
        Me.GlassFrame_2.Name = "GlassFrame_2"
        Me.GlassFrame_2.Size = New System.Drawing.Size(36, 80)
        Me.GlassFrame_2.TabIndex = 164
        Me.GlassFrame_2.Tag = "2"
        '
        'GlassFrame_1
        '
        Me.GlassFrame_1.Image = CType(resources.GetObject("GlassFrame_1.Image"), System.Drawing.Image)
        Me.GlassFrame_1.Location = New System.Drawing.Point(120, 127)
        Me.GlassFrame_1.Name = "GlassFrame_1"
        Me.GlassFrame_1.Size = New System.Drawing.Size(36, 70)
        Me.GlassFrame_1.TabIndex = 163
        Me.GlassFrame_1.Tag = "1"
        '
        'GlassFrame_0
        '
        Me.GlassFrame_0.Image = CType(resources.GetObject("GlassFrame_0.Image"), System.Drawing.Image)
        Me.GlassFrame_0.Location = New System.Drawing.Point(57, 132)
        Me.GlassFrame_0.Name = "GlassFrame_0"
        Me.GlassFrame_0.Size = New System.Drawing.Size(36, 65)
        Me.GlassFrame_0.TabIndex = 162
        Me.GlassFrame_0.Tag = "0"
        '
        'lblComm_0
        '
        Me.lblComm_0.AutoSize = True
        Me.lblComm_0.BackColor = System.Drawing.Color.Transparent
        Me.lblComm_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblComm_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComm_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblComm_0.Location = New System.Drawing.Point(52, 197)
        Me.lblComm_0.Name = "lblComm_0"
        Me.lblComm_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblComm_0.Size = New System.Drawing.Size(52, 14)
        Me.lblComm_0.TabIndex = 161
        Me.lblComm_0.Text = "64"" Panel"
        '
        'lblComm_81
        '
        Me.lblComm_81.AutoSize = True
        Me.lblComm_81.BackColor = System.Drawing.Color.Transparent
        Me.lblComm_81.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblComm_81.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComm_81.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblComm_81.Location = New System.Drawing.Point(113, 197)
        Me.lblComm_81.Name = "lblComm_81"
        Me.lblComm_81.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblComm_81.Size = New System.Drawing.Size(52, 14)
        Me.lblComm_81.TabIndex = 160
        Me.lblComm_81.Text = "72"" Panel"
        '
        'lblComm_82
        '
        Me.lblComm_82.AutoSize = True
        Me.lblComm_82.BackColor = System.Drawing.Color.Transparent
        Me.lblComm_82.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblComm_82.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComm_82.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblComm_82.Location = New System.Drawing.Point(176, 197)
        Me.lblComm_82.Name = "lblComm_82"
        Me.lblComm_82.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblComm_82.Size = New System.Drawing.Size(52, 14)
        Me.lblComm_82.TabIndex = 159
        Me.lblComm_82.Text = "80"" Panel"
        '
        'Tab_Page_2
        '
        Me.Tab_Page_2.Controls.Add(Me.TabPage5)
        Me.Tab_Page_2.Controls.Add(Me.TabPage8)
        Me.Tab_Page_2.Location = New System.Drawing.Point(295, 34)
        Me.Tab_Page_2.Name = "Tab_Page_2"
        Me.Tab_Page_2.Padding = New System.Drawing.Point(39, 3)
        Me.Tab_Page_2.SelectedIndex = 0
        Me.Tab_Page_2.Size = New System.Drawing.Size(291, 357)
        Me.Tab_Page_2.TabIndex = 34
        Me.Tab_Page_2.TabStop = False
        '
        'TabPage5
        '
        Me.TabPage5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage5.Controls.Add(Me._lblComm_1)
        Me.TabPage5.Controls.Add(Me.DoorFrame)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(283, 331)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "Monolithic Door"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        '_lblComm_1
        '
        Me._lblComm_1.AutoSize = True
        Me._lblComm_1.BackColor = System.Drawing.Color.Transparent
        Me._lblComm_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblComm_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblComm_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblComm_1.Location = New System.Drawing.Point(116, 198)
        Me._lblComm_1.Name = "_lblComm_1"
        Me._lblComm_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblComm_1.Size = New System.Drawing.Size(49, 14)
        Me._lblComm_1.TabIndex = 141
        Me._lblComm_1.Text = "80"" Door"
        '
        'DoorFrame
        '
        Me.DoorFrame.Image = CType(resources.GetObject("DoorFrame.Image"), System.Drawing.Image)
        Me.DoorFrame.Location = New System.Drawing.Point(121, 117)
        Me.DoorFrame.Name = "DoorFrame"
        Me.DoorFrame.Size = New System.Drawing.Size(41, 81)
        Me.DoorFrame.TabIndex = 0
        '
        'TabPage8
        '
        Me.TabPage8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage8.Controls.Add(Me.Label2)
        Me.TabPage8.Controls.Add(Me.lblSlidingDoor)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(283, 331)
        Me.TabPage8.TabIndex = 1
        Me.TabPage8.Text = "Sliding Door"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(117, 199)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(49, 14)
        Me.Label2.TabIndex = 143
        Me.Label2.Text = "80"" Door"
        '
        'frmPanelBuilder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(790, 474)
        Me.Controls.Add(Me.pnlGroup)
        Me.Controls.Add(Me.mnuMain)
        Me.Controls.Add(Me.MnuToolBar)
        Me.Controls.Add(Me.StatusBar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmPanelBuilder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmPanelBuilder _ U2"
        Me.TopMost = True
        CType(Me.optionPage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuPopupTile.ResumeLayout(False)
        Me.mnuPopupPanel.ResumeLayout(False)
        Me.PanelTypeTooBar.ResumeLayout(False)
        Me.PanelTypeTooBar.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        CType(Me.C1DockingTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTab.ResumeLayout(False)
        Me.c1dtpPanelTypes.ResumeLayout(False)
        Me.c1dtpProperties.ResumeLayout(False)
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.MnuToolBar.ResumeLayout(False)
        Me.MnuToolBar.PerformLayout()
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.pnlGroup.ResumeLayout(False)
        Me.pnlGroup.PerformLayout()
        Me.Tab_Page_8.ResumeLayout(False)
        Me.TabPage17.ResumeLayout(False)
        Me.TabPage17.PerformLayout()
        Me.TabPage18.ResumeLayout(False)
        Me.TabPage18.PerformLayout()
        Me.pnlDesign.ResumeLayout(False)
        Me.pnlType.ResumeLayout(False)
        Me.pnlType.PerformLayout()
        Me.pnlSideLabel.ResumeLayout(False)
        Me.pnlSideLabel.PerformLayout()
        Me.OutsidePanel_4.ResumeLayout(False)
        CType(Me.outsidePic_4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutsidePanel_0.ResumeLayout(False)
        CType(Me.outsidePic_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InsidePanel_1.ResumeLayout(False)
        Me.InsidePanel_0.ResumeLayout(False)
        Me.InsidePanel_2.ResumeLayout(False)
        Me.InsidePanel_3.ResumeLayout(False)
        Me.InsidePanel_4.ResumeLayout(False)
        Me.OutsidePanel_1.ResumeLayout(False)
        CType(Me.outsidePic_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.picInsideframebase.ResumeLayout(False)
        Me.picInsideframebase.PerformLayout()
        Me.OutsidePanel_2.ResumeLayout(False)
        CType(Me.outsidePic_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.picoutsideframebase.ResumeLayout(False)
        Me.picoutsideframebase.PerformLayout()
        Me.OutsidePanel_3.ResumeLayout(False)
        CType(Me.outsidePic_3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.picHeightBox.ResumeLayout(False)
        Me.picHeightBox.PerformLayout()
        Me.Tab_Page_0.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.Tab_Page_4.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.Tab_Page_9.ResumeLayout(False)
        Me.TabPage19.ResumeLayout(False)
        Me.TabPage19.PerformLayout()
        Me.TabPage20.ResumeLayout(False)
        Me.TabPage20.PerformLayout()
        Me.Tab_Page_5.ResumeLayout(False)
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.Tab_Page_7.ResumeLayout(False)
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage15.PerformLayout()
        Me.TabPage16.ResumeLayout(False)
        Me.TabPage16.PerformLayout()
        Me.Tab_Page_6.ResumeLayout(False)
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        Me.Tab_Page_1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.Tab_Page_3.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.Tab_Page_2.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
