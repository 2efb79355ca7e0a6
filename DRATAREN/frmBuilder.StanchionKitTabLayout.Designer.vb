Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuilder))
        'Label168
        '
        Me.Label168.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.Location = New System.Drawing.Point(11, 86)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(105, 50)
        Me.Label168.TabIndex = 27
        Me.Label168.Text = "Laminate, Edgeband,    Standard Core"
        '
        'tabStanchionKit
        '
        Me.tabStanchionKit.BackColor = System.Drawing.Color.White
        Me.tabStanchionKit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabStanchionKit.Controls.Add(Me.GroupBox13)
        Me.tabStanchionKit.Controls.Add(Me.grpstanchionKits)
        Me.tabStanchionKit.Location = New System.Drawing.Point(4, 25)
        Me.tabStanchionKit.Name = "tabStanchionKit"
        Me.tabStanchionKit.Padding = New System.Windows.Forms.Padding(3)
        Me.tabStanchionKit.Size = New System.Drawing.Size(246, 551)
        Me.tabStanchionKit.TabIndex = 1
        Me.tabStanchionKit.Text = "Stanchion Kits"
        Me.ToolTip.SetToolTip(Me.tabStanchionKit, "Stanchion Kits / Hutch Shelves")
        Me.tabStanchionKit.ToolTipText = "Stanchion Kits / Hutch Shelves"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label142)
        Me.GroupBox13.Controls.Add(Me.Label141)
        Me.GroupBox13.Controls.Add(Me.Hutch_Shelf_W)
        Me.GroupBox13.Controls.Add(Me.Hutch_Shelf_L)
        Me.GroupBox13.Controls.Add(Me.Label276)
        Me.GroupBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox13.Location = New System.Drawing.Point(2, 440)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(238, 108)
        Me.GroupBox13.TabIndex = 68
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Hutch Shelf"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.BackColor = System.Drawing.Color.White
        Me.Label142.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.Location = New System.Drawing.Point(158, 88)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(36, 13)
        Me.Label142.TabIndex = 22
        Me.Label142.Text = "Wood"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.Location = New System.Drawing.Point(55, 15)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(129, 13)
        Me.Label141.TabIndex = 20
        Me.Label141.Text = "Hutch Shelf (24"" - 72"" W)"
        '
        'Hutch_Shelf_W
        '
        Me.Hutch_Shelf_W.BackColor = System.Drawing.Color.White
        Me.Hutch_Shelf_W.Cursor = System.Windows.Forms.Cursors.Default
        Me.Hutch_Shelf_W.Image = CType(resources.GetObject("Hutch_Shelf_W.Image"), System.Drawing.Image)
        Me.Hutch_Shelf_W.Location = New System.Drawing.Point(125, 35)
        Me.Hutch_Shelf_W.Name = "Hutch_Shelf_W"
        Me.Hutch_Shelf_W.Size = New System.Drawing.Size(100, 50)
        Me.Hutch_Shelf_W.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Hutch_Shelf_W.TabIndex = 21
        Me.Hutch_Shelf_W.TabStop = False
        Me.Hutch_Shelf_W.Tag = "W"
        '
        'Hutch_Shelf_L
        '
        Me.Hutch_Shelf_L.BackColor = System.Drawing.Color.White
        Me.Hutch_Shelf_L.Cursor = System.Windows.Forms.Cursors.Default
        Me.Hutch_Shelf_L.Image = CType(resources.GetObject("Hutch_Shelf_L.Image"), System.Drawing.Image)
        Me.Hutch_Shelf_L.Location = New System.Drawing.Point(12, 35)
        Me.Hutch_Shelf_L.Name = "Hutch_Shelf_L"
        Me.Hutch_Shelf_L.Size = New System.Drawing.Size(100, 50)
        Me.Hutch_Shelf_L.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Hutch_Shelf_L.TabIndex = 18
        Me.Hutch_Shelf_L.TabStop = False
        Me.Hutch_Shelf_L.Tag = "L"
        '
        'Label276
        '
        Me.Label276.AutoSize = True
        Me.Label276.BackColor = System.Drawing.Color.White
        Me.Label276.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label276.Location = New System.Drawing.Point(37, 88)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(50, 13)
        Me.Label276.TabIndex = 19
        Me.Label276.Text = "Laminate"
        '
        'grpstanchionKits
        '
        Me.grpstanchionKits.BackColor = System.Drawing.Color.White
        Me.grpstanchionKits.Controls.Add(Me.Label198)
        Me.grpstanchionKits.Controls.Add(Me.cboStanchionWidth)
        Me.grpstanchionKits.Controls.Add(Me.cboAccessoryFun)
        Me.grpstanchionKits.Controls.Add(Me.Label57)
        Me.grpstanchionKits.Controls.Add(Me.cboKits)
        Me.grpstanchionKits.Controls.Add(Me.Label56)
        Me.grpstanchionKits.Controls.Add(Me.cboStanchionHeight)
        Me.grpstanchionKits.Controls.Add(Me.Label165)
        Me.grpstanchionKits.Controls.Add(Me.grpFuncationOption)
        Me.grpstanchionKits.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpstanchionKits.Location = New System.Drawing.Point(2, 6)
        Me.grpstanchionKits.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.grpstanchionKits.Name = "grpstanchionKits"
        Me.grpstanchionKits.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.grpstanchionKits.Size = New System.Drawing.Size(238, 433)
        Me.grpstanchionKits.TabIndex = 67
        Me.grpstanchionKits.TabStop = False
        Me.grpstanchionKits.Text = "Stanchion Kits"
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label198.Location = New System.Drawing.Point(132, 21)
        Me.Label198.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(38, 13)
        Me.Label198.TabIndex = 89
        Me.Label198.Text = "Width:"
        '
        'cboStanchionWidth
        '
        Me.cboStanchionWidth.DropDownHeight = 120
        Me.cboStanchionWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStanchionWidth.FormattingEnabled = True
        Me.cboStanchionWidth.IntegralHeight = False
        Me.cboStanchionWidth.Items.AddRange(New Object() {"24", "30", "36", "42", "48", "54", "60", "66", "72"})
        Me.cboStanchionWidth.Location = New System.Drawing.Point(172, 17)
        Me.cboStanchionWidth.Name = "cboStanchionWidth"
        Me.cboStanchionWidth.Size = New System.Drawing.Size(54, 21)
        Me.cboStanchionWidth.TabIndex = 88
        Me.cboStanchionWidth.Text = "24"
        '
        'cboAccessoryFun
        '
        Me.cboAccessoryFun.DropDownHeight = 250
        Me.cboAccessoryFun.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAccessoryFun.FormattingEnabled = True
        Me.cboAccessoryFun.IntegralHeight = False
        Me.cboAccessoryFun.Location = New System.Drawing.Point(125, 73)
        Me.cboAccessoryFun.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboAccessoryFun.MaxLength = 2
        Me.cboAccessoryFun.Name = "cboAccessoryFun"
        Me.cboAccessoryFun.Size = New System.Drawing.Size(101, 21)
        Me.cboAccessoryFun.TabIndex = 64
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(9, 73)
        Me.Label57.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(112, 13)
        Me.Label57.TabIndex = 63
        Me.Label57.Text = "Accessory fuctionality:"
        '
        'cboKits
        '
        Me.cboKits.DropDownHeight = 250
        Me.cboKits.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboKits.FormattingEnabled = True
        Me.cboKits.IntegralHeight = False
        Me.cboKits.Location = New System.Drawing.Point(125, 46)
        Me.cboKits.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboKits.MaxLength = 2
        Me.cboKits.Name = "cboKits"
        Me.cboKits.Size = New System.Drawing.Size(101, 21)
        Me.cboKits.TabIndex = 62
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(43, 46)
        Me.Label56.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(78, 13)
        Me.Label56.TabIndex = 61
        Me.Label56.Text = "Stanchion Kits:"
        '
        'cboStanchionHeight
        '
        Me.cboStanchionHeight.DropDownHeight = 250
        Me.cboStanchionHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStanchionHeight.FormattingEnabled = True
        Me.cboStanchionHeight.IntegralHeight = False
        Me.cboStanchionHeight.Items.AddRange(New Object() {"10", "11", "12", "15", "16", "18"})
        Me.cboStanchionHeight.Location = New System.Drawing.Point(67, 17)
        Me.cboStanchionHeight.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboStanchionHeight.MaxLength = 2
        Me.cboStanchionHeight.Name = "cboStanchionHeight"
        Me.cboStanchionHeight.Size = New System.Drawing.Size(54, 21)
        Me.cboStanchionHeight.TabIndex = 60
        Me.cboStanchionHeight.Text = "10"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.Location = New System.Drawing.Point(22, 21)
        Me.Label165.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(41, 13)
        Me.Label165.TabIndex = 59
        Me.Label165.Text = "Height:"
        '
        'grpFuncationOption
        '
        Me.grpFuncationOption.Controls.Add(Me.Kit_H)
        Me.grpFuncationOption.Controls.Add(Me.Kit_G)
        Me.grpFuncationOption.Controls.Add(Me.Kit_Q)
        Me.grpFuncationOption.Controls.Add(Me.Kit_M)
        Me.grpFuncationOption.Controls.Add(Me.Kit_N)
        Me.grpFuncationOption.Controls.Add(Me.Kit_P)
        Me.grpFuncationOption.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFuncationOption.Location = New System.Drawing.Point(1, 100)
        Me.grpFuncationOption.Name = "grpFuncationOption"
        Me.grpFuncationOption.Size = New System.Drawing.Size(235, 328)
        Me.grpFuncationOption.TabIndex = 65
        Me.grpFuncationOption.TabStop = False
        Me.grpFuncationOption.Text = "Stanchion Kit - G, 10'', NO ACCY"
        '
        'Kit_H
        '
        Me.Kit_H.Controls.Add(Me.Label138)
        Me.Kit_H.Controls.Add(Me.Label166)
        Me.Kit_H.Controls.Add(Me.Label195)
        Me.Kit_H.Controls.Add(Me.picKitH_FunctionOption3)
        Me.Kit_H.Controls.Add(Me.picKitH_FunctionOption1)
        Me.Kit_H.Controls.Add(Me.picKitH_FunctionOption2)
        Me.Kit_H.Location = New System.Drawing.Point(1, 15)
        Me.Kit_H.Name = "Kit_H"
        Me.Kit_H.Size = New System.Drawing.Size(230, 310)
        Me.Kit_H.TabIndex = 88
        Me.Kit_H.Tag = "Kit - H"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.BackColor = System.Drawing.Color.White
        Me.Label138.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.ForeColor = System.Drawing.Color.Black
        Me.Label138.Location = New System.Drawing.Point(85, 290)
        Me.Label138.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(50, 14)
        Me.Label138.TabIndex = 64
        Me.Label138.Text = "Dual Left"
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.BackColor = System.Drawing.Color.White
        Me.Label166.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.ForeColor = System.Drawing.Color.Black
        Me.Label166.Location = New System.Drawing.Point(83, 183)
        Me.Label166.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(55, 14)
        Me.Label166.TabIndex = 63
        Me.Label166.Text = "Dual Right"
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.BackColor = System.Drawing.Color.White
        Me.Label195.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label195.ForeColor = System.Drawing.Color.Black
        Me.Label195.Location = New System.Drawing.Point(91, 76)
        Me.Label195.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(38, 14)
        Me.Label195.TabIndex = 62
        Me.Label195.Text = "In Line"
        '
        'picKitH_FunctionOption3
        '
        Me.picKitH_FunctionOption3.BackColor = System.Drawing.Color.White
        Me.picKitH_FunctionOption3.Cursor = System.Windows.Forms.Cursors.Default
        Me.picKitH_FunctionOption3.Image = CType(resources.GetObject("picKitH_FunctionOption3.Image"), System.Drawing.Image)
        Me.picKitH_FunctionOption3.Location = New System.Drawing.Point(61, 230)
        Me.picKitH_FunctionOption3.Name = "picKitH_FunctionOption3"
        Me.picKitH_FunctionOption3.Size = New System.Drawing.Size(98, 60)
        Me.picKitH_FunctionOption3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKitH_FunctionOption3.TabIndex = 45
        Me.picKitH_FunctionOption3.TabStop = False
        Me.picKitH_FunctionOption3.Tag = "H"
        '
        'picKitH_FunctionOption1
        '
        Me.picKitH_FunctionOption1.BackColor = System.Drawing.Color.White
        Me.picKitH_FunctionOption1.Cursor = System.Windows.Forms.Cursors.Default
        Me.picKitH_FunctionOption1.Image = CType(resources.GetObject("picKitH_FunctionOption1.Image"), System.Drawing.Image)
        Me.picKitH_FunctionOption1.Location = New System.Drawing.Point(61, 10)
        Me.picKitH_FunctionOption1.Name = "picKitH_FunctionOption1"
        Me.picKitH_FunctionOption1.Size = New System.Drawing.Size(98, 60)
        Me.picKitH_FunctionOption1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKitH_FunctionOption1.TabIndex = 43
        Me.picKitH_FunctionOption1.TabStop = False
        Me.picKitH_FunctionOption1.Tag = "H"
        '
        'picKitH_FunctionOption2
        '
        Me.picKitH_FunctionOption2.BackColor = System.Drawing.Color.White
        Me.picKitH_FunctionOption2.Cursor = System.Windows.Forms.Cursors.Default
        Me.picKitH_FunctionOption2.Image = CType(resources.GetObject("picKitH_FunctionOption2.Image"), System.Drawing.Image)
        Me.picKitH_FunctionOption2.Location = New System.Drawing.Point(61, 120)
        Me.picKitH_FunctionOption2.Name = "picKitH_FunctionOption2"
        Me.picKitH_FunctionOption2.Size = New System.Drawing.Size(98, 60)
        Me.picKitH_FunctionOption2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKitH_FunctionOption2.TabIndex = 44
        Me.picKitH_FunctionOption2.TabStop = False
        Me.picKitH_FunctionOption2.Tag = "H"
        '
        'Kit_G
        '
        Me.Kit_G.Controls.Add(Me.Label181)
        Me.Kit_G.Controls.Add(Me.picKitG_FunctionOption2)
        Me.Kit_G.Controls.Add(Me.Label180)
        Me.Kit_G.Controls.Add(Me.picKitG_FunctionOption1)
        Me.Kit_G.Controls.Add(Me.Inline)
        Me.Kit_G.Controls.Add(Me.picKitG_FunctionOption3)
        Me.Kit_G.Location = New System.Drawing.Point(1, 15)
        Me.Kit_G.Name = "Kit_G"
        Me.Kit_G.Size = New System.Drawing.Size(230, 310)
        Me.Kit_G.TabIndex = 0
        Me.Kit_G.Tag = "Kit - G"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.BackColor = System.Drawing.Color.White
        Me.Label181.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label181.ForeColor = System.Drawing.Color.Black
        Me.Label181.Location = New System.Drawing.Point(83, 254)
        Me.Label181.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(50, 14)
        Me.Label181.TabIndex = 64
        Me.Label181.Text = "Dual Left"
        '
        'picKitG_FunctionOption2
        '
        Me.picKitG_FunctionOption2.BackColor = System.Drawing.Color.White
        Me.picKitG_FunctionOption2.Cursor = System.Windows.Forms.Cursors.Default
        Me.picKitG_FunctionOption2.Image = CType(resources.GetObject("picKitG_FunctionOption2.Image"), System.Drawing.Image)
        Me.picKitG_FunctionOption2.Location = New System.Drawing.Point(78, 103)
        Me.picKitG_FunctionOption2.Name = "picKitG_FunctionOption2"
        Me.picKitG_FunctionOption2.Size = New System.Drawing.Size(65, 55)
        Me.picKitG_FunctionOption2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKitG_FunctionOption2.TabIndex = 40
        Me.picKitG_FunctionOption2.TabStop = False
        Me.picKitG_FunctionOption2.Tag = "G"
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.BackColor = System.Drawing.Color.White
        Me.Label180.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label180.ForeColor = System.Drawing.Color.Black
        Me.Label180.Location = New System.Drawing.Point(87, 161)
        Me.Label180.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(55, 14)
        Me.Label180.TabIndex = 63
        Me.Label180.Text = "Dual Right"
        '
        'picKitG_FunctionOption1
        '
        Me.picKitG_FunctionOption1.BackColor = System.Drawing.Color.White
        Me.picKitG_FunctionOption1.Cursor = System.Windows.Forms.Cursors.Default
        Me.picKitG_FunctionOption1.Image = CType(resources.GetObject("picKitG_FunctionOption1.Image"), System.Drawing.Image)
        Me.picKitG_FunctionOption1.Location = New System.Drawing.Point(78, 10)
        Me.picKitG_FunctionOption1.Name = "picKitG_FunctionOption1"
        Me.picKitG_FunctionOption1.Size = New System.Drawing.Size(65, 55)
        Me.picKitG_FunctionOption1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKitG_FunctionOption1.TabIndex = 39
        Me.picKitG_FunctionOption1.TabStop = False
        Me.picKitG_FunctionOption1.Tag = "G"
        '
        'Inline
        '
        Me.Inline.AutoSize = True
        Me.Inline.BackColor = System.Drawing.Color.White
        Me.Inline.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Inline.ForeColor = System.Drawing.Color.Black
        Me.Inline.Location = New System.Drawing.Point(91, 69)
        Me.Inline.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Inline.Name = "Inline"
        Me.Inline.Size = New System.Drawing.Size(38, 14)
        Me.Inline.TabIndex = 62
        Me.Inline.Text = "In Line"
        '
        'picKitG_FunctionOption3
        '
        Me.picKitG_FunctionOption3.BackColor = System.Drawing.Color.White
        Me.picKitG_FunctionOption3.Cursor = System.Windows.Forms.Cursors.Default
        Me.picKitG_FunctionOption3.Image = CType(resources.GetObject("picKitG_FunctionOption3.Image"), System.Drawing.Image)
        Me.picKitG_FunctionOption3.Location = New System.Drawing.Point(78, 195)
        Me.picKitG_FunctionOption3.Name = "picKitG_FunctionOption3"
        Me.picKitG_FunctionOption3.Size = New System.Drawing.Size(65, 55)
        Me.picKitG_FunctionOption3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKitG_FunctionOption3.TabIndex = 41
        Me.picKitG_FunctionOption3.TabStop = False
        Me.picKitG_FunctionOption3.Tag = "G"
        '
        'Kit_Q
        '
        Me.Kit_Q.Controls.Add(Me.Label192)
        Me.Kit_Q.Controls.Add(Me.picKitQ_FunctionOption1)
        Me.Kit_Q.Controls.Add(Me.Label193)
        Me.Kit_Q.Controls.Add(Me.picKitQ_FunctionOption2)
        Me.Kit_Q.Controls.Add(Me.Label194)
        Me.Kit_Q.Controls.Add(Me.picKitQ_FunctionOption3)
        Me.Kit_Q.Location = New System.Drawing.Point(1, 15)
        Me.Kit_Q.Name = "Kit_Q"
        Me.Kit_Q.Size = New System.Drawing.Size(230, 310)
        Me.Kit_Q.TabIndex = 91
        Me.Kit_Q.Tag = "Kit - Q"
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.BackColor = System.Drawing.Color.White
        Me.Label192.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label192.ForeColor = System.Drawing.Color.Black
        Me.Label192.Location = New System.Drawing.Point(85, 291)
        Me.Label192.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(50, 14)
        Me.Label192.TabIndex = 67
        Me.Label192.Text = "Dual Left"
        '
        'picKitQ_FunctionOption1
        '
        Me.picKitQ_FunctionOption1.BackColor = System.Drawing.Color.White
        Me.picKitQ_FunctionOption1.Cursor = System.Windows.Forms.Cursors.Default
        Me.picKitQ_FunctionOption1.Image = CType(resources.GetObject("picKitQ_FunctionOption1.Image"), System.Drawing.Image)
        Me.picKitQ_FunctionOption1.Location = New System.Drawing.Point(61, 10)
        Me.picKitQ_FunctionOption1.Name = "picKitQ_FunctionOption1"
        Me.picKitQ_FunctionOption1.Size = New System.Drawing.Size(98, 70)
        Me.picKitQ_FunctionOption1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKitQ_FunctionOption1.TabIndex = 47
        Me.picKitQ_FunctionOption1.TabStop = False
        Me.picKitQ_FunctionOption1.Tag = "Q"
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.BackColor = System.Drawing.Color.White
        Me.Label193.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label193.ForeColor = System.Drawing.Color.Black
        Me.Label193.Location = New System.Drawing.Point(83, 189)
        Me.Label193.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(55, 14)
        Me.Label193.TabIndex = 66
        Me.Label193.Text = "Dual Right"
        '
        'picKitQ_FunctionOption2
        '
        Me.picKitQ_FunctionOption2.BackColor = System.Drawing.Color.White
        Me.picKitQ_FunctionOption2.Cursor = System.Windows.Forms.Cursors.Default
        Me.picKitQ_FunctionOption2.Image = CType(resources.GetObject("picKitQ_FunctionOption2.Image"), System.Drawing.Image)
        Me.picKitQ_FunctionOption2.Location = New System.Drawing.Point(61, 115)
        Me.picKitQ_FunctionOption2.Name = "picKitQ_FunctionOption2"
        Me.picKitQ_FunctionOption2.Size = New System.Drawing.Size(98, 70)
        Me.picKitQ_FunctionOption2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKitQ_FunctionOption2.TabIndex = 4
        Me.picKitQ_FunctionOption2.TabStop = False
        Me.picKitQ_FunctionOption2.Tag = "Q"
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.BackColor = System.Drawing.Color.White
        Me.Label194.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label194.ForeColor = System.Drawing.Color.Black
        Me.Label194.Location = New System.Drawing.Point(91, 85)
        Me.Label194.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(38, 14)
        Me.Label194.TabIndex = 65
        Me.Label194.Text = "In Line"
        '
        'picKitQ_FunctionOption3
        '
        Me.picKitQ_FunctionOption3.BackColor = System.Drawing.Color.White
        Me.picKitQ_FunctionOption3.Cursor = System.Windows.Forms.Cursors.Default
        Me.picKitQ_FunctionOption3.Image = CType(resources.GetObject("picKitQ_FunctionOption3.Image"), System.Drawing.Image)
        Me.picKitQ_FunctionOption3.Location = New System.Drawing.Point(61, 219)
        Me.picKitQ_FunctionOption3.Name = "picKitQ_FunctionOption3"
        Me.picKitQ_FunctionOption3.Size = New System.Drawing.Size(98, 70)
        Me.picKitQ_FunctionOption3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKitQ_FunctionOption3.TabIndex = 48
        Me.picKitQ_FunctionOption3.TabStop = False
        Me.picKitQ_FunctionOption3.Tag = "Q"
        '
        'Kit_M
        '
        Me.Kit_M.Controls.Add(Me.Label197)
        Me.Kit_M.Controls.Add(Me.picKitM_FunctionOption1)
        Me.Kit_M.Location = New System.Drawing.Point(3, 15)
        Me.Kit_M.Name = "Kit_M"
        Me.Kit_M.Size = New System.Drawing.Size(225, 310)
        Me.Kit_M.TabIndex = 89
        Me.Kit_M.Tag = "Kit - M"
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.BackColor = System.Drawing.Color.White
        Me.Label197.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label197.ForeColor = System.Drawing.Color.Black
        Me.Label197.Location = New System.Drawing.Point(91, 71)
        Me.Label197.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(38, 14)
        Me.Label197.TabIndex = 66
        Me.Label197.Text = "In Line"
        '
        'picKitM_FunctionOption1
        '
        Me.picKitM_FunctionOption1.BackColor = System.Drawing.Color.White
        Me.picKitM_FunctionOption1.Cursor = System.Windows.Forms.Cursors.Default
        Me.picKitM_FunctionOption1.Image = CType(resources.GetObject("picKitM_FunctionOption1.Image"), System.Drawing.Image)
        Me.picKitM_FunctionOption1.Location = New System.Drawing.Point(78, 10)
        Me.picKitM_FunctionOption1.Name = "picKitM_FunctionOption1"
        Me.picKitM_FunctionOption1.Size = New System.Drawing.Size(65, 55)
        Me.picKitM_FunctionOption1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKitM_FunctionOption1.TabIndex = 48
        Me.picKitM_FunctionOption1.TabStop = False
        Me.picKitM_FunctionOption1.Tag = "M"
        '
        'Kit_N
        '
        Me.Kit_N.Controls.Add(Me.Label196)
        Me.Kit_N.Controls.Add(Me.picKitN_FunctionOption1)
        Me.Kit_N.Location = New System.Drawing.Point(1, 15)
        Me.Kit_N.Name = "Kit_N"
        Me.Kit_N.Size = New System.Drawing.Size(230, 310)
        Me.Kit_N.TabIndex = 90
        Me.Kit_N.Tag = "Kit - N"
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.BackColor = System.Drawing.Color.White
        Me.Label196.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label196.ForeColor = System.Drawing.Color.Black
        Me.Label196.Location = New System.Drawing.Point(91, 83)
        Me.Label196.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(38, 14)
        Me.Label196.TabIndex = 66
        Me.Label196.Text = "In Line"
        '
        'picKitN_FunctionOption1
        '
        Me.picKitN_FunctionOption1.BackColor = System.Drawing.Color.White
        Me.picKitN_FunctionOption1.Cursor = System.Windows.Forms.Cursors.Default
        Me.picKitN_FunctionOption1.Image = CType(resources.GetObject("picKitN_FunctionOption1.Image"), System.Drawing.Image)
        Me.picKitN_FunctionOption1.Location = New System.Drawing.Point(61, 10)
        Me.picKitN_FunctionOption1.Name = "picKitN_FunctionOption1"
        Me.picKitN_FunctionOption1.Size = New System.Drawing.Size(98, 70)
        Me.picKitN_FunctionOption1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKitN_FunctionOption1.TabIndex = 51
        Me.picKitN_FunctionOption1.TabStop = False
        Me.picKitN_FunctionOption1.Tag = "N"
        '
        'Kit_P
        '
        Me.Kit_P.Controls.Add(Me.lblKitP_FunctionOption1)
        Me.Kit_P.Controls.Add(Me.picKitP_FunctionOption1)
        Me.Kit_P.Controls.Add(Me.Label189)
        Me.Kit_P.Controls.Add(Me.Label190)
        Me.Kit_P.Controls.Add(Me.picKitP_FunctionOption3)
        Me.Kit_P.Controls.Add(Me.picKitP_FunctionOption2)
        Me.Kit_P.Location = New System.Drawing.Point(1, 15)
        Me.Kit_P.Name = "Kit_P"
        Me.Kit_P.Size = New System.Drawing.Size(230, 310)
        Me.Kit_P.TabIndex = 91
        Me.Kit_P.Tag = "Kit - P"
        '
        'lblKitP_FunctionOption1
        '
        Me.lblKitP_FunctionOption1.AutoSize = True
        Me.lblKitP_FunctionOption1.BackColor = System.Drawing.Color.White
        Me.lblKitP_FunctionOption1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKitP_FunctionOption1.ForeColor = System.Drawing.Color.Black
        Me.lblKitP_FunctionOption1.Location = New System.Drawing.Point(91, 69)
        Me.lblKitP_FunctionOption1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblKitP_FunctionOption1.Name = "lblKitP_FunctionOption1"
        Me.lblKitP_FunctionOption1.Size = New System.Drawing.Size(38, 14)
        Me.lblKitP_FunctionOption1.TabIndex = 70
        Me.lblKitP_FunctionOption1.Text = "In Line"
        '
        'picKitP_FunctionOption1
        '
        Me.picKitP_FunctionOption1.BackColor = System.Drawing.Color.White
        Me.picKitP_FunctionOption1.Cursor = System.Windows.Forms.Cursors.Default
        Me.picKitP_FunctionOption1.Image = CType(resources.GetObject("picKitP_FunctionOption1.Image"), System.Drawing.Image)
        Me.picKitP_FunctionOption1.Location = New System.Drawing.Point(78, 10)
        Me.picKitP_FunctionOption1.Name = "picKitP_FunctionOption1"
        Me.picKitP_FunctionOption1.Size = New System.Drawing.Size(65, 55)
        Me.picKitP_FunctionOption1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKitP_FunctionOption1.TabIndex = 47
        Me.picKitP_FunctionOption1.TabStop = False
        Me.picKitP_FunctionOption1.Tag = "P"
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.BackColor = System.Drawing.Color.White
        Me.Label189.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label189.ForeColor = System.Drawing.Color.Black
        Me.Label189.Location = New System.Drawing.Point(83, 264)
        Me.Label189.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(50, 14)
        Me.Label189.TabIndex = 69
        Me.Label189.Text = "Dual Left"
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.BackColor = System.Drawing.Color.White
        Me.Label190.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label190.ForeColor = System.Drawing.Color.Black
        Me.Label190.Location = New System.Drawing.Point(85, 161)
        Me.Label190.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(55, 14)
        Me.Label190.TabIndex = 68
        Me.Label190.Text = "Dual Right"
        '
        'picKitP_FunctionOption3
        '
        Me.picKitP_FunctionOption3.BackColor = System.Drawing.Color.White
        Me.picKitP_FunctionOption3.Cursor = System.Windows.Forms.Cursors.Default
        Me.picKitP_FunctionOption3.Image = CType(resources.GetObject("picKitP_FunctionOption3.Image"), System.Drawing.Image)
        Me.picKitP_FunctionOption3.Location = New System.Drawing.Point(78, 206)
        Me.picKitP_FunctionOption3.Name = "picKitP_FunctionOption3"
        Me.picKitP_FunctionOption3.Size = New System.Drawing.Size(65, 55)
        Me.picKitP_FunctionOption3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKitP_FunctionOption3.TabIndex = 4
        Me.picKitP_FunctionOption3.TabStop = False
        Me.picKitP_FunctionOption3.Tag = "P"
        '
        'picKitP_FunctionOption2
        '
        Me.picKitP_FunctionOption2.BackColor = System.Drawing.Color.White
        Me.picKitP_FunctionOption2.Cursor = System.Windows.Forms.Cursors.Default
        Me.picKitP_FunctionOption2.Image = CType(resources.GetObject("picKitP_FunctionOption2.Image"), System.Drawing.Image)
        Me.picKitP_FunctionOption2.Location = New System.Drawing.Point(78, 103)
        Me.picKitP_FunctionOption2.Name = "picKitP_FunctionOption2"
        Me.picKitP_FunctionOption2.Size = New System.Drawing.Size(65, 55)
        Me.picKitP_FunctionOption2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKitP_FunctionOption2.TabIndex = 48
        Me.picKitP_FunctionOption2.TabStop = False
        Me.picKitP_FunctionOption2.Tag = "P"
        '
        'tabOverhead
        '
        Me.tabOverhead.BackColor = System.Drawing.Color.White
        Me.tabOverhead.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabOverhead.Controls.Add(Me.GroupBox3)
        Me.tabOverhead.Controls.Add(Me.grpSingleSidedSlidingDoor)
        Me.tabOverhead.Controls.Add(Me.grpSinglesidedHingedDoor)
        Me.tabOverhead.Controls.Add(Me.grpSingleSidedOpen)
        Me.tabOverhead.Controls.Add(Me.grpDualSidedOpen)
        Me.tabOverhead.Controls.Add(Me.grpDualSidedSlidingDoor)
        Me.tabOverhead.Location = New System.Drawing.Point(4, 25)
        Me.tabOverhead.Name = "tabOverhead"
        Me.tabOverhead.Size = New System.Drawing.Size(246, 551)
        Me.tabOverhead.TabIndex = 2
        Me.tabOverhead.Text = "Overhead"
        Me.ToolTip.SetToolTip(Me.tabOverhead, "Overhead Storage")
        Me.tabOverhead.ToolTipText = "Overhead Storage"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cboOverheadUnit)
        Me.GroupBox3.Controls.Add(Me.Label173)
        Me.GroupBox3.Controls.Add(Me.cboOverheadWidth)
        Me.GroupBox3.Controls.Add(Me.Label174)
        Me.GroupBox3.Location = New System.Drawing.Point(1, -3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(240, 57)
        Me.GroupBox3.TabIndex = 101
        Me.GroupBox3.TabStop = False
        '
        'cboOverheadUnit
        '
        Me.cboOverheadUnit.DropDownHeight = 250
        Me.cboOverheadUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOverheadUnit.FormattingEnabled = True
        Me.cboOverheadUnit.IntegralHeight = False
        Me.cboOverheadUnit.Location = New System.Drawing.Point(83, 34)
        Me.cboOverheadUnit.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboOverheadUnit.MaxLength = 2
        Me.cboOverheadUnit.Name = "cboOverheadUnit"
        Me.cboOverheadUnit.Size = New System.Drawing.Size(155, 21)
        Me.cboOverheadUnit.Sorted = True
        Me.cboOverheadUnit.TabIndex = 94
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label173.Location = New System.Drawing.Point(5, 14)
        Me.Label173.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(78, 13)
        Me.Label173.TabIndex = 89
        Me.Label173.Text = "Storage Width:"
        '
        'cboOverheadWidth
        '
        Me.cboOverheadWidth.DropDownHeight = 250
        Me.cboOverheadWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOverheadWidth.FormattingEnabled = True
        Me.cboOverheadWidth.IntegralHeight = False
        Me.cboOverheadWidth.Items.AddRange(New Object() {"24", "30", "36", "42", "48", "54", "60", "66", "72"})
        Me.cboOverheadWidth.Location = New System.Drawing.Point(83, 10)
        Me.cboOverheadWidth.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboOverheadWidth.MaxLength = 2
        Me.cboOverheadWidth.Name = "cboOverheadWidth"
        Me.cboOverheadWidth.Size = New System.Drawing.Size(155, 21)
        Me.cboOverheadWidth.TabIndex = 90
        Me.cboOverheadWidth.Text = "24"
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label174.Location = New System.Drawing.Point(14, 38)
        Me.Label174.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(69, 13)
        Me.Label174.TabIndex = 93
        Me.Label174.Text = "Storage Unit:"
        '
        'grpSingleSidedSlidingDoor
        '
        Me.grpSingleSidedSlidingDoor.Controls.Add(Me.Label156)
        Me.grpSingleSidedSlidingDoor.Controls.Add(Me.picSingleSidedDoubleDoor_SlidingRight)
        Me.grpSingleSidedSlidingDoor.Controls.Add(Me.Label153)
        Me.grpSingleSidedSlidingDoor.Controls.Add(Me.picSingleSidedDoubleDoor_SlidingLeft)
        Me.grpSingleSidedSlidingDoor.Controls.Add(Me.Label154)
        Me.grpSingleSidedSlidingDoor.Controls.Add(Me.picSingleSidedSlidingDoor_SlidingRight)
        Me.grpSingleSidedSlidingDoor.Controls.Add(Me.Label155)
        Me.grpSingleSidedSlidingDoor.Controls.Add(Me.picSingleSidedSlidingDoor_SlidingLeft)
        Me.grpSingleSidedSlidingDoor.Location = New System.Drawing.Point(1, 54)
        Me.grpSingleSidedSlidingDoor.Name = "grpSingleSidedSlidingDoor"
        Me.grpSingleSidedSlidingDoor.Size = New System.Drawing.Size(240, 492)
        Me.grpSingleSidedSlidingDoor.TabIndex = 31
        Me.grpSingleSidedSlidingDoor.TabStop = False
        Me.grpSingleSidedSlidingDoor.Text = "Single Sided Sliding Door"
        '
        'Label156
        '
        Me.Label156.Location = New System.Drawing.Point(87, 414)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(85, 31)
        Me.Label156.TabIndex = 39
        Me.Label156.Text = "Double Sliding Door/Right"
        '
        'picSingleSidedDoubleDoor_SlidingRight
        '
        Me.picSingleSidedDoubleDoor_SlidingRight.BackColor = System.Drawing.Color.White
        Me.picSingleSidedDoubleDoor_SlidingRight.Cursor = System.Windows.Forms.Cursors.Default
        Me.picSingleSidedDoubleDoor_SlidingRight.Image = CType(resources.GetObject("picSingleSidedDoubleDoor_SlidingRight.Image"), System.Drawing.Image)
        Me.picSingleSidedDoubleDoor_SlidingRight.Location = New System.Drawing.Point(87, 352)
        Me.picSingleSidedDoubleDoor_SlidingRight.Name = "picSingleSidedDoubleDoor_SlidingRight"
        Me.picSingleSidedDoubleDoor_SlidingRight.Size = New System.Drawing.Size(65, 56)
        Me.picSingleSidedDoubleDoor_SlidingRight.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSingleSidedDoubleDoor_SlidingRight.TabIndex = 38
        Me.picSingleSidedDoubleDoor_SlidingRight.TabStop = False
        Me.picSingleSidedDoubleDoor_SlidingRight.Tag = "3"
        '
        'Label153
        '
        Me.Label153.Location = New System.Drawing.Point(87, 306)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(85, 31)
        Me.Label153.TabIndex = 37
        Me.Label153.Text = "Double Sliding Door/Left"
        '
        'picSingleSidedDoubleDoor_SlidingLeft
        '
        Me.picSingleSidedDoubleDoor_SlidingLeft.BackColor = System.Drawing.Color.White
        Me.picSingleSidedDoubleDoor_SlidingLeft.Cursor = System.Windows.Forms.Cursors.Default
        Me.picSingleSidedDoubleDoor_SlidingLeft.Image = CType(resources.GetObject("picSingleSidedDoubleDoor_SlidingLeft.Image"), System.Drawing.Image)
        Me.picSingleSidedDoubleDoor_SlidingLeft.Location = New System.Drawing.Point(87, 247)
        Me.picSingleSidedDoubleDoor_SlidingLeft.Name = "picSingleSidedDoubleDoor_SlidingLeft"
        Me.picSingleSidedDoubleDoor_SlidingLeft.Size = New System.Drawing.Size(65, 56)
        Me.picSingleSidedDoubleDoor_SlidingLeft.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSingleSidedDoubleDoor_SlidingLeft.TabIndex = 36
        Me.picSingleSidedDoubleDoor_SlidingLeft.TabStop = False
        Me.picSingleSidedDoubleDoor_SlidingLeft.Tag = "3"
        '
        'Label154
        '
        Me.Label154.Location = New System.Drawing.Point(87, 201)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(85, 31)
        Me.Label154.TabIndex = 35
        Me.Label154.Text = "Sliding Door/Right"
        '
        'picSingleSidedSlidingDoor_SlidingRight
        '
        Me.picSingleSidedSlidingDoor_SlidingRight.BackColor = System.Drawing.Color.White
        Me.picSingleSidedSlidingDoor_SlidingRight.Cursor = System.Windows.Forms.Cursors.Default
        Me.picSingleSidedSlidingDoor_SlidingRight.Image = CType(resources.GetObject("picSingleSidedSlidingDoor_SlidingRight.Image"), System.Drawing.Image)
        Me.picSingleSidedSlidingDoor_SlidingRight.Location = New System.Drawing.Point(87, 142)
        Me.picSingleSidedSlidingDoor_SlidingRight.Name = "picSingleSidedSlidingDoor_SlidingRight"
        Me.picSingleSidedSlidingDoor_SlidingRight.Size = New System.Drawing.Size(65, 56)
        Me.picSingleSidedSlidingDoor_SlidingRight.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSingleSidedSlidingDoor_SlidingRight.TabIndex = 34
        Me.picSingleSidedSlidingDoor_SlidingRight.TabStop = False
        Me.picSingleSidedSlidingDoor_SlidingRight.Tag = "3"
        '
        'Label155
        '
        Me.Label155.Location = New System.Drawing.Point(87, 96)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(85, 31)
        Me.Label155.TabIndex = 33
        Me.Label155.Text = "Sliding Door/Left"
        '
        'picSingleSidedSlidingDoor_SlidingLeft
        '
        Me.picSingleSidedSlidingDoor_SlidingLeft.BackColor = System.Drawing.Color.White
        Me.picSingleSidedSlidingDoor_SlidingLeft.Cursor = System.Windows.Forms.Cursors.Default
        Me.picSingleSidedSlidingDoor_SlidingLeft.Image = CType(resources.GetObject("picSingleSidedSlidingDoor_SlidingLeft.Image"), System.Drawing.Image)
        Me.picSingleSidedSlidingDoor_SlidingLeft.Location = New System.Drawing.Point(87, 37)
        Me.picSingleSidedSlidingDoor_SlidingLeft.Name = "picSingleSidedSlidingDoor_SlidingLeft"
        Me.picSingleSidedSlidingDoor_SlidingLeft.Size = New System.Drawing.Size(65, 56)
        Me.picSingleSidedSlidingDoor_SlidingLeft.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSingleSidedSlidingDoor_SlidingLeft.TabIndex = 32
        Me.picSingleSidedSlidingDoor_SlidingLeft.TabStop = False
        Me.picSingleSidedSlidingDoor_SlidingLeft.Tag = "3"
        '
        'grpSinglesidedHingedDoor
        '
        Me.grpSinglesidedHingedDoor.Controls.Add(Me.Label152)
        Me.grpSinglesidedHingedDoor.Controls.Add(Me.Label151)
        Me.grpSinglesidedHingedDoor.Controls.Add(Me.PicSingleSidedHingedDoor_OpenLeft)
        Me.grpSinglesidedHingedDoor.Controls.Add(Me.Label158)
        Me.grpSinglesidedHingedDoor.Controls.Add(Me.PicSingleSidedHingedDoor_OpenRight)
        Me.grpSinglesidedHingedDoor.Controls.Add(Me.PicSingleSidedHingedDoor_Full)
        Me.grpSinglesidedHingedDoor.Location = New System.Drawing.Point(1, 54)
        Me.grpSinglesidedHingedDoor.Name = "grpSinglesidedHingedDoor"
        Me.grpSinglesidedHingedDoor.Size = New System.Drawing.Size(240, 492)
        Me.grpSinglesidedHingedDoor.TabIndex = 32
        Me.grpSinglesidedHingedDoor.TabStop = False
        Me.grpSinglesidedHingedDoor.Text = "Single Sided Hinged Door"
        '
        'Label152
        '
        Me.Label152.Location = New System.Drawing.Point(87, 306)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(62, 26)
        Me.Label152.TabIndex = 29
        Me.Label152.Text = "Full Hinged Door"
        '
        'Label151
        '
        Me.Label151.Location = New System.Drawing.Point(87, 201)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(74, 41)
        Me.Label151.TabIndex = 27
        Me.Label151.Text = "Hinged Door / Open Left"
        '
        'PicSingleSidedHingedDoor_OpenLeft
        '
        Me.PicSingleSidedHingedDoor_OpenLeft.BackColor = System.Drawing.Color.White
        Me.PicSingleSidedHingedDoor_OpenLeft.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicSingleSidedHingedDoor_OpenLeft.Image = CType(resources.GetObject("PicSingleSidedHingedDoor_OpenLeft.Image"), System.Drawing.Image)
        Me.PicSingleSidedHingedDoor_OpenLeft.Location = New System.Drawing.Point(87, 142)
        Me.PicSingleSidedHingedDoor_OpenLeft.Name = "PicSingleSidedHingedDoor_OpenLeft"
        Me.PicSingleSidedHingedDoor_OpenLeft.Size = New System.Drawing.Size(65, 56)
        Me.PicSingleSidedHingedDoor_OpenLeft.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicSingleSidedHingedDoor_OpenLeft.TabIndex = 26
        Me.PicSingleSidedHingedDoor_OpenLeft.TabStop = False
        Me.PicSingleSidedHingedDoor_OpenLeft.Tag = "3"
        '
        'Label158
        '
        Me.Label158.Location = New System.Drawing.Point(87, 96)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(85, 31)
        Me.Label158.TabIndex = 25
        Me.Label158.Text = "Hinged Door / Open Right"
        '
        'PicSingleSidedHingedDoor_OpenRight
        '
        Me.PicSingleSidedHingedDoor_OpenRight.BackColor = System.Drawing.Color.White
        Me.PicSingleSidedHingedDoor_OpenRight.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicSingleSidedHingedDoor_OpenRight.Image = CType(resources.GetObject("PicSingleSidedHingedDoor_OpenRight.Image"), System.Drawing.Image)
        Me.PicSingleSidedHingedDoor_OpenRight.Location = New System.Drawing.Point(87, 37)

    End Sub

End Class
