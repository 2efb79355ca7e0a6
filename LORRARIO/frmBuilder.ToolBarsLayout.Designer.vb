Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    ''' <summary>
    ''' Part 2 of the designer code: the wood-set labels, the group tabs, the status bar, the tile
    ''' menu, the tool bar, the group panel and the stack-on pages. Part 3 goes on with Label63.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuilder))
        Me.Label78.Size = New System.Drawing.Size(54, 14)
        Me.Label78.TabIndex = 41
        Me.Label78.Text = "58"" Wood"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label77.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label77.Location = New System.Drawing.Point(178, 143)
        Me.Label77.Name = "Label77"
        Me.Label77.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label77.Size = New System.Drawing.Size(54, 14)
        Me.Label77.TabIndex = 40
        Me.Label77.Text = "64"" Wood"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label80.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label80.Location = New System.Drawing.Point(311, 163)
        Me.Label80.Name = "Label80"
        Me.Label80.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label80.Size = New System.Drawing.Size(54, 14)
        Me.Label80.TabIndex = 45
        Me.Label80.Text = "74"" Wood"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label76.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label76.Location = New System.Drawing.Point(45, 111)
        Me.Label76.Name = "Label76"
        Me.Label76.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label76.Size = New System.Drawing.Size(54, 14)
        Me.Label76.TabIndex = 39
        Me.Label76.Text = "48"" Wood"
        '
        'Ex_WoodSet8
        '
        Me.Ex_WoodSet8.Image = CType(resources.GetObject("Ex_WoodSet8.Image"), System.Drawing.Image)
        Me.Ex_WoodSet8.Location = New System.Drawing.Point(281, 15)
        Me.Ex_WoodSet8.Name = "Ex_WoodSet8"
        Me.Ex_WoodSet8.Size = New System.Drawing.Size(115, 148)
        Me.Ex_WoodSet8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ex_WoodSet8.TabIndex = 44
        Me.Ex_WoodSet8.TabStop = False
        Me.Ex_WoodSet8.Tag = "8"
        '
        'lblFrame7OPT
        '
        Me.lblFrame7OPT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFrame7OPT.ContextMenuStrip = Me.mnuPopupPanel
        Me.lblFrame7OPT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFrame7OPT.Image = CType(resources.GetObject("lblFrame7OPT.Image"), System.Drawing.Image)
        Me.lblFrame7OPT.Location = New System.Drawing.Point(80, 0)
        Me.lblFrame7OPT.Name = "lblFrame7OPT"
        Me.lblFrame7OPT.Size = New System.Drawing.Size(10, 10)
        Me.lblFrame7OPT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblFrame7OPT.TabIndex = 165
        Me.lblFrame7OPT.TabStop = False
        Me.lblFrame7OPT.Tag = "7"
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
        '
        'lblTopcapIndicator
        '
        Me.lblTopcapIndicator.AutoSize = True
        Me.lblTopcapIndicator.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTopcapIndicator.ForeColor = System.Drawing.Color.Blue
        Me.lblTopcapIndicator.Location = New System.Drawing.Point(45, 1)
        Me.lblTopcapIndicator.Name = "lblTopcapIndicator"
        Me.lblTopcapIndicator.Size = New System.Drawing.Size(31, 12)
        Me.lblTopcapIndicator.TabIndex = 164
        Me.lblTopcapIndicator.Text = "None"
        '
        'lblNRCPartnumber
        '
        Me.lblNRCPartnumber.AutoSize = True
        Me.lblNRCPartnumber.ContextMenuStrip = Me.mnuPopupPanel
        Me.lblNRCPartnumber.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNRCPartnumber.ForeColor = System.Drawing.Color.Black
        Me.lblNRCPartnumber.Location = New System.Drawing.Point(0, 0)
        Me.lblNRCPartnumber.Name = "lblNRCPartnumber"
        Me.lblNRCPartnumber.Size = New System.Drawing.Size(0, 12)
        Me.lblNRCPartnumber.TabIndex = 170
        Me.lblNRCPartnumber.Tag = "0"
        '
        'lblSCrossBar7
        '
        Me.lblSCrossBar7.BackColor = System.Drawing.Color.Red
        Me.lblSCrossBar7.Location = New System.Drawing.Point(0, 0)
        Me.lblSCrossBar7.Name = "lblSCrossBar7"
        Me.lblSCrossBar7.Size = New System.Drawing.Size(246, 3)
        Me.lblSCrossBar7.TabIndex = 156
        Me.lblSCrossBar7.Tag = "7"
        Me.lblSCrossBar7.Visible = False
        '
        'lblSCrossBar4
        '
        Me.lblSCrossBar4.BackColor = System.Drawing.Color.Red
        Me.lblSCrossBar4.Location = New System.Drawing.Point(0, 0)
        Me.lblSCrossBar4.Name = "lblSCrossBar4"
        Me.lblSCrossBar4.Size = New System.Drawing.Size(246, 3)
        Me.lblSCrossBar4.TabIndex = 153
        Me.lblSCrossBar4.Tag = "4"
        Me.lblSCrossBar4.Visible = False
        '
        'lblSCrossBar5
        '
        Me.lblSCrossBar5.BackColor = System.Drawing.Color.Red
        Me.lblSCrossBar5.Location = New System.Drawing.Point(0, 0)
        Me.lblSCrossBar5.Name = "lblSCrossBar5"
        Me.lblSCrossBar5.Size = New System.Drawing.Size(246, 3)
        Me.lblSCrossBar5.TabIndex = 154
        Me.lblSCrossBar5.Tag = "5"
        Me.lblSCrossBar5.Visible = False
        '
        'lblSCrossBar6
        '
        Me.lblSCrossBar6.BackColor = System.Drawing.Color.Red
        Me.lblSCrossBar6.Location = New System.Drawing.Point(0, 0)
        Me.lblSCrossBar6.Name = "lblSCrossBar6"
        Me.lblSCrossBar6.Size = New System.Drawing.Size(246, 3)
        Me.lblSCrossBar6.TabIndex = 155
        Me.lblSCrossBar6.Tag = "6"
        Me.lblSCrossBar6.Visible = False
        '
        'lblSCrossBar3
        '
        Me.lblSCrossBar3.BackColor = System.Drawing.Color.Red
        Me.lblSCrossBar3.Location = New System.Drawing.Point(0, 0)
        Me.lblSCrossBar3.Name = "lblSCrossBar3"
        Me.lblSCrossBar3.Size = New System.Drawing.Size(246, 3)
        Me.lblSCrossBar3.TabIndex = 152
        Me.lblSCrossBar3.Tag = "3"
        Me.lblSCrossBar3.Visible = False
        '
        'lblSCrossBar2
        '
        Me.lblSCrossBar2.BackColor = System.Drawing.Color.Red
        Me.lblSCrossBar2.Location = New System.Drawing.Point(0, 0)
        Me.lblSCrossBar2.Name = "lblSCrossBar2"
        Me.lblSCrossBar2.Size = New System.Drawing.Size(246, 3)
        Me.lblSCrossBar2.TabIndex = 151
        Me.lblSCrossBar2.Tag = "2"
        Me.lblSCrossBar2.Visible = False
        '
        'lblNumberOfStack
        '
        Me.lblNumberOfStack.AutoSize = True
        Me.lblNumberOfStack.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.lblNumberOfStack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumberOfStack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblNumberOfStack.Location = New System.Drawing.Point(320, 6)
        Me.lblNumberOfStack.Name = "lblNumberOfStack"
        Me.lblNumberOfStack.Size = New System.Drawing.Size(21, 14)
        Me.lblNumberOfStack.TabIndex = 30
        Me.lblNumberOfStack.Text = "(0)"
        Me.ToolTip.SetToolTip(Me.lblNumberOfStack, "Number of Stack-Ons")
        '
        'lblFrame0PN
        '
        Me.lblFrame0PN.AutoSize = True
        Me.lblFrame0PN.ContextMenuStrip = Me.mnuPopupPanel
        Me.lblFrame0PN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrame0PN.ForeColor = System.Drawing.Color.Black
        Me.lblFrame0PN.Location = New System.Drawing.Point(0, 0)
        Me.lblFrame0PN.Name = "lblFrame0PN"
        Me.lblFrame0PN.Size = New System.Drawing.Size(32, 14)
        Me.lblFrame0PN.TabIndex = 168
        Me.lblFrame0PN.Tag = "0"
        Me.lblFrame0PN.Text = "None"
        '
        'TabG_0
        '
        Me.TabG_0.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_0.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_0.FlatAppearance.BorderSize = 2
        Me.TabG_0.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabG_0.Location = New System.Drawing.Point(364, 0)
        Me.TabG_0.Name = "TabG_0"
        Me.TabG_0.Size = New System.Drawing.Size(42, 28)
        Me.TabG_0.TabIndex = 1
        Me.TabG_0.Tag = "0"
        Me.TabG_0.Text = "Open"
        Me.TabG_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip.SetToolTip(Me.TabG_0, "Open and Glazed Pads")
        Me.TabG_0.UseVisualStyleBackColor = True
        '
        'TabG_1
        '
        Me.TabG_1.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_1.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_1.FlatAppearance.BorderSize = 2
        Me.TabG_1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabG_1.Location = New System.Drawing.Point(406, 0)
        Me.TabG_1.Name = "TabG_1"
        Me.TabG_1.Size = New System.Drawing.Size(42, 28)
        Me.TabG_1.TabIndex = 2
        Me.TabG_1.Tag = "1"
        Me.TabG_1.Text = "Fabric"
        Me.TabG_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip.SetToolTip(Me.TabG_1, "Fabric and Acoustic Pads")
        Me.TabG_1.UseVisualStyleBackColor = True
        '
        'TabG_2
        '
        Me.TabG_2.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_2.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_2.FlatAppearance.BorderSize = 2
        Me.TabG_2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabG_2.Location = New System.Drawing.Point(448, 0)
        Me.TabG_2.Name = "TabG_2"
        Me.TabG_2.Size = New System.Drawing.Size(42, 28)
        Me.TabG_2.TabIndex = 3
        Me.TabG_2.Tag = "2"
        Me.TabG_2.Text = "Perf"
        Me.TabG_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip.SetToolTip(Me.TabG_2, "Perforated Pads")
        Me.TabG_2.UseVisualStyleBackColor = True
        '
        'TabG_3
        '
        Me.TabG_3.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_3.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_3.FlatAppearance.BorderSize = 2
        Me.TabG_3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabG_3.Location = New System.Drawing.Point(490, 0)
        Me.TabG_3.Name = "TabG_3"
        Me.TabG_3.Size = New System.Drawing.Size(42, 28)
        Me.TabG_3.TabIndex = 4
        Me.TabG_3.Tag = "3"
        Me.TabG_3.Text = "Paint"
        Me.TabG_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip.SetToolTip(Me.TabG_3, "Painted Pads")
        Me.TabG_3.UseVisualStyleBackColor = True
        '
        'TabG_4
        '
        Me.TabG_4.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_4.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_4.FlatAppearance.BorderSize = 2
        Me.TabG_4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabG_4.Location = New System.Drawing.Point(532, 0)
        Me.TabG_4.Name = "TabG_4"
        Me.TabG_4.Size = New System.Drawing.Size(42, 28)
        Me.TabG_4.TabIndex = 5
        Me.TabG_4.Tag = "4"
        Me.TabG_4.Text = "Tech"
        Me.TabG_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip.SetToolTip(Me.TabG_4, "Technology Pads")
        Me.TabG_4.UseVisualStyleBackColor = True
        '
        'TabG_5
        '
        Me.TabG_5.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_5.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_5.FlatAppearance.BorderSize = 2
        Me.TabG_5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabG_5.Location = New System.Drawing.Point(574, 0)
        Me.TabG_5.Name = "TabG_5"
        Me.TabG_5.Size = New System.Drawing.Size(42, 28)
        Me.TabG_5.TabIndex = 6
        Me.TabG_5.Tag = "5"
        Me.TabG_5.Text = "Stack"
        Me.TabG_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip.SetToolTip(Me.TabG_5, "Stack-Ons, Toppers and Canopies")
        Me.TabG_5.UseVisualStyleBackColor = True
        '
        'TabG_6
        '
        Me.TabG_6.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_6.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_6.FlatAppearance.BorderSize = 2
        Me.TabG_6.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabG_6.Location = New System.Drawing.Point(616, 0)
        Me.TabG_6.Name = "TabG_6"
        Me.TabG_6.Size = New System.Drawing.Size(42, 28)
        Me.TabG_6.TabIndex = 7
        Me.TabG_6.Tag = "6"
        Me.TabG_6.Text = "Glass"
        Me.TabG_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip.SetToolTip(Me.TabG_6, "Glazed Panel Frame")
        Me.TabG_6.UseVisualStyleBackColor = True
        '
        'TabG_7
        '
        Me.TabG_7.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_7.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_7.FlatAppearance.BorderSize = 2
        Me.TabG_7.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabG_7.Location = New System.Drawing.Point(658, 0)
        Me.TabG_7.Name = "TabG_7"
        Me.TabG_7.Size = New System.Drawing.Size(42, 28)
        Me.TabG_7.TabIndex = 8
        Me.TabG_7.Tag = "7"
        Me.TabG_7.Text = "Door"
        Me.TabG_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip.SetToolTip(Me.TabG_7, "Door Panel Frame")
        Me.TabG_7.UseVisualStyleBackColor = True
        '
        'TabG_8
        '
        Me.TabG_8.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_8.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_8.FlatAppearance.BorderSize = 2
        Me.TabG_8.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabG_8.Location = New System.Drawing.Point(364, 28)
        Me.TabG_8.Name = "TabG_8"
        Me.TabG_8.Size = New System.Drawing.Size(42, 28)
        Me.TabG_8.TabIndex = 9
        Me.TabG_8.Tag = "8"
        Me.TabG_8.Text = "OffMod"
        Me.TabG_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip.SetToolTip(Me.TabG_8, "Off-Modular Pads")
        Me.TabG_8.UseVisualStyleBackColor = True
        '
        'TabG_9
        '
        Me.TabG_9.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_9.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_9.FlatAppearance.BorderSize = 2
        Me.TabG_9.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabG_9.Location = New System.Drawing.Point(406, 28)
        Me.TabG_9.Name = "TabG_9"
        Me.TabG_9.Size = New System.Drawing.Size(42, 28)
        Me.TabG_9.TabIndex = 10
        Me.TabG_9.Tag = "9"
        Me.TabG_9.Text = "Mono"
        Me.TabG_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip.SetToolTip(Me.TabG_9, "Monolithic Removable Pads")
        Me.TabG_9.UseVisualStyleBackColor = True
        '
        'TabG_10
        '
        Me.TabG_10.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_10.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_10.FlatAppearance.BorderSize = 2
        Me.TabG_10.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabG_10.Location = New System.Drawing.Point(448, 28)
        Me.TabG_10.Name = "TabG_10"
        Me.TabG_10.Size = New System.Drawing.Size(42, 28)
        Me.TabG_10.TabIndex = 11
        Me.TabG_10.Tag = "10"
        Me.TabG_10.Text = "Slat"
        Me.TabG_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip.SetToolTip(Me.TabG_10, "Slat and Fabric Hard Pads")
        Me.TabG_10.UseVisualStyleBackColor = True
        '
        'TabG_11
        '
        Me.TabG_11.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_11.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_11.FlatAppearance.BorderSize = 2
        Me.TabG_11.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabG_11.Location = New System.Drawing.Point(490, 28)
        Me.TabG_11.Name = "TabG_11"
        Me.TabG_11.Size = New System.Drawing.Size(42, 28)
        Me.TabG_11.TabIndex = 12
        Me.TabG_11.Tag = "11"
        Me.TabG_11.Text = "Trans"
        Me.TabG_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip.SetToolTip(Me.TabG_11, "Translucent Pads")
        Me.TabG_11.UseVisualStyleBackColor = True
        '
        'TabG_12
        '
        Me.TabG_12.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_12.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_12.FlatAppearance.BorderSize = 2
        Me.TabG_12.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabG_12.Location = New System.Drawing.Point(532, 28)
        Me.TabG_12.Name = "TabG_12"
        Me.TabG_12.Size = New System.Drawing.Size(42, 28)
        Me.TabG_12.TabIndex = 13
        Me.TabG_12.Tag = "12"
        Me.TabG_12.Text = "Marker"
        Me.TabG_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip.SetToolTip(Me.TabG_12, "Markerboard Pads")
        Me.TabG_12.UseVisualStyleBackColor = True
        '
        'TabG_13
        '
        Me.TabG_13.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_13.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_13.FlatAppearance.BorderSize = 2
        Me.TabG_13.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabG_13.Location = New System.Drawing.Point(574, 28)
        Me.TabG_13.Name = "TabG_13"
        Me.TabG_13.Size = New System.Drawing.Size(42, 28)
        Me.TabG_13.TabIndex = 14
        Me.TabG_13.Tag = "13"
        Me.TabG_13.Text = "Wood"
        Me.TabG_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip.SetToolTip(Me.TabG_13, "Wood Pads and Wood Pad Sets")
        Me.TabG_13.UseVisualStyleBackColor = True
        '
        'TabG_14
        '
        Me.TabG_14.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_14.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_14.FlatAppearance.BorderSize = 2
        Me.TabG_14.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabG_14.Location = New System.Drawing.Point(616, 28)
        Me.TabG_14.Name = "TabG_14"
        Me.TabG_14.Size = New System.Drawing.Size(42, 28)
        Me.TabG_14.TabIndex = 15
        Me.TabG_14.Tag = "14"
        Me.TabG_14.Text = "Base"
        Me.TabG_14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip.SetToolTip(Me.TabG_14, "Base Frames")
        Me.TabG_14.UseVisualStyleBackColor = True
        '
        'TabG_15
        '
        Me.TabG_15.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_15.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_15.FlatAppearance.BorderSize = 2
        Me.TabG_15.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabG_15.Location = New System.Drawing.Point(658, 28)
        Me.TabG_15.Name = "TabG_15"
        Me.TabG_15.Size = New System.Drawing.Size(42, 28)
        Me.TabG_15.TabIndex = 16
        Me.TabG_15.Tag = "15"
        Me.TabG_15.Text = "Spec"
        Me.TabG_15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip.SetToolTip(Me.TabG_15, "Special Pads")
        Me.TabG_15.UseVisualStyleBackColor = True
        '
        'StatusBar
        '
        Me.StatusBar.AllowMerge = False
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel0, Me.ToolStripStatusLabel7, Me.ToolStripStatusLabel8, Me.picStatusBarColor, Me.ToolStripStatusLabel1})
        Me.StatusBar.Location = New System.Drawing.Point(0, 431)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(868, 24)
        Me.StatusBar.SizingGrip = False
        Me.StatusBar.Stretch = False
        Me.StatusBar.TabIndex = 72
        '
        'ToolStripStatusLabel0
        '
        Me.ToolStripStatusLabel0.AutoSize = False
        Me.ToolStripStatusLabel0.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel0.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabel0.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripStatusLabel0.Name = "ToolStripStatusLabel0"
        Me.ToolStripStatusLabel0.Size = New System.Drawing.Size(560, 19)
        Me.ToolStripStatusLabel0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.AutoSize = False
        Me.ToolStripStatusLabel7.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel7.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabel7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(100, 19)
        Me.ToolStripStatusLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.AutoSize = False
        Me.ToolStripStatusLabel8.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel8.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabel8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(100, 19)
        Me.ToolStripStatusLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picStatusBarColor
        '
        Me.picStatusBarColor.AutoSize = False
        Me.picStatusBarColor.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.picStatusBarColor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.picStatusBarColor.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.picStatusBarColor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.picStatusBarColor.Name = "picStatusBarColor"
        Me.picStatusBarColor.Size = New System.Drawing.Size(20, 19)
        Me.picStatusBarColor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.picStatusBarColor.ToolTipText = "Default pad colour (click to change)"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(70, 19)
        Me.ToolStripStatusLabel1.Spring = True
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
        'Timer
        '
        Me.Timer.Interval = 500
        '
        'MnuToolBar
        '
        Me.MnuToolBar.AutoSize = False
        Me.MnuToolBar.Dock = System.Windows.Forms.DockStyle.None
        Me.MnuToolBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btNew, Me.btOpen, Me.btSave, Me.ToolStripSeparator13, Me.btPrint, Me.btPrintPreview, Me.ToolStripSeparator14, Me.btPN, Me.btCatalogView, Me.btGraphic, Me.btKit, Me.ToolStripSeparator15, Me.btOnTop, Me.btStatus, Me.btToolTip, Me.ToolStripSeparator16, Me.btHelp, Me.btExit})
        Me.MnuToolBar.Location = New System.Drawing.Point(0, 24)
        Me.MnuToolBar.Name = "MnuToolBar"
        Me.MnuToolBar.Size = New System.Drawing.Size(868, 25)
        Me.MnuToolBar.TabIndex = 71
        '
        'btNew
        '
        Me.btNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btNew.Image = CType(resources.GetObject("btNew.Image"), System.Drawing.Image)
        Me.btNew.ImageTransparentColor = System.Drawing.Color.White
        Me.btNew.Name = "btNew"
        Me.btNew.Size = New System.Drawing.Size(23, 22)
        Me.btNew.Tag = "New"
        Me.btNew.ToolTipText = "New panel type"
        '
        'btOpen
        '
        Me.btOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btOpen.Image = CType(resources.GetObject("btOpen.Image"), System.Drawing.Image)
        Me.btOpen.ImageTransparentColor = System.Drawing.Color.White
        Me.btOpen.Name = "btOpen"
        Me.btOpen.Size = New System.Drawing.Size(23, 22)
        Me.btOpen.Tag = "Open"
        Me.btOpen.ToolTipText = "Open panel type"
        '
        'btSave
        '
        Me.btSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btSave.Image = CType(resources.GetObject("btSave.Image"), System.Drawing.Image)
        Me.btSave.ImageTransparentColor = System.Drawing.Color.White
        Me.btSave.Name = "btSave"
        Me.btSave.Size = New System.Drawing.Size(23, 22)
        Me.btSave.Tag = "Save"
        Me.btSave.ToolTipText = "Save panel type"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 25)
        '
        'btPrint
        '
        Me.btPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btPrint.Image = CType(resources.GetObject("btPrint.Image"), System.Drawing.Image)
        Me.btPrint.ImageTransparentColor = System.Drawing.Color.White
        Me.btPrint.Name = "btPrint"
        Me.btPrint.Size = New System.Drawing.Size(23, 22)
        Me.btPrint.Tag = "Print"
        Me.btPrint.ToolTipText = "Print.."
        '
        'btPrintPreview
        '
        Me.btPrintPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btPrintPreview.Image = CType(resources.GetObject("btPrintPreview.Image"), System.Drawing.Image)
        Me.btPrintPreview.ImageTransparentColor = System.Drawing.Color.White
        Me.btPrintPreview.Name = "btPrintPreview"
        Me.btPrintPreview.Size = New System.Drawing.Size(23, 22)
        Me.btPrintPreview.Tag = "Preview"
        Me.btPrintPreview.ToolTipText = "Preview Panel Type"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 25)
        '
        'btPN
        '
        Me.btPN.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btPN.Image = CType(resources.GetObject("btPN.Image"), System.Drawing.Image)
        Me.btPN.ImageTransparentColor = System.Drawing.Color.White
        Me.btPN.Name = "btPN"
        Me.btPN.Size = New System.Drawing.Size(23, 22)
        Me.btPN.Tag = "PN"
        Me.btPN.ToolTipText = "Show Part Numbers"
        '
        'btCatalogView
        '
        Me.btCatalogView.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btCatalogView.Image = CType(resources.GetObject("btCatalogView.Image"), System.Drawing.Image)
        Me.btCatalogView.ImageTransparentColor = System.Drawing.Color.White
        Me.btCatalogView.Name = "btCatalogView"
        Me.btCatalogView.Size = New System.Drawing.Size(23, 22)
        Me.btCatalogView.Tag = "Catalog"
        Me.btCatalogView.ToolTipText = "Catalog View"
        '
        'btGraphic
        '
        Me.btGraphic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btGraphic.Image = CType(resources.GetObject("btGraphic.Image"), System.Drawing.Image)
        Me.btGraphic.ImageTransparentColor = System.Drawing.Color.White
        Me.btGraphic.Name = "btGraphic"
        Me.btGraphic.Size = New System.Drawing.Size(23, 22)
        Me.btGraphic.Tag = "Graph"
        Me.btGraphic.ToolTipText = "Show Pad Graphic"
        '
        'btKit
        '
        Me.btKit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btKit.Image = CType(resources.GetObject("btKit.Image"), System.Drawing.Image)
        Me.btKit.ImageTransparentColor = System.Drawing.Color.White
        Me.btKit.Name = "btKit"
        Me.btKit.Size = New System.Drawing.Size(23, 22)
        Me.btKit.Tag = "Kit"
        Me.btKit.ToolTipText = "Show Kit Part Numbers"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 25)
        '
        'btOnTop
        '
        Me.btOnTop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btOnTop.Image = CType(resources.GetObject("btOnTop.Image"), System.Drawing.Image)
        Me.btOnTop.ImageTransparentColor = System.Drawing.Color.White
        Me.btOnTop.Name = "btOnTop"
        Me.btOnTop.Size = New System.Drawing.Size(23, 22)
        Me.btOnTop.Tag = "OnTop"
        Me.btOnTop.ToolTipText = "Always on Top"
        '
        'btStatus
        '
        Me.btStatus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btStatus.Image = CType(resources.GetObject("btStatus.Image"), System.Drawing.Image)
        Me.btStatus.ImageTransparentColor = System.Drawing.Color.White
        Me.btStatus.Name = "btStatus"
        Me.btStatus.Size = New System.Drawing.Size(23, 22)
        Me.btStatus.Tag = "Status"
        Me.btStatus.ToolTipText = "Show Status Bar"
        '
        'btToolTip
        '
        Me.btToolTip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btToolTip.Image = CType(resources.GetObject("btToolTip.Image"), System.Drawing.Image)
        Me.btToolTip.ImageTransparentColor = System.Drawing.Color.White
        Me.btToolTip.Name = "btToolTip"
        Me.btToolTip.Size = New System.Drawing.Size(23, 22)
        Me.btToolTip.Tag = "ToolTip"
        Me.btToolTip.ToolTipText = "Show Tool Tips"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 25)
        '
        'btHelp
        '
        Me.btHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btHelp.Image = CType(resources.GetObject("btHelp.Image"), System.Drawing.Image)
        Me.btHelp.ImageTransparentColor = System.Drawing.Color.White
        Me.btHelp.Name = "btHelp"
        Me.btHelp.Size = New System.Drawing.Size(23, 22)
        Me.btHelp.Tag = "Help"
        Me.btHelp.ToolTipText = "About PanelBuilder"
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
        'pnlGroup
        '
        Me.pnlGroup.Controls.Add(Me.pnlDesign)
        Me.pnlGroup.Controls.Add(Me.Label1)
        Me.pnlGroup.Controls.Add(Me.TabG_0)
        Me.pnlGroup.Controls.Add(Me.TabG_1)
        Me.pnlGroup.Controls.Add(Me.TabG_2)
        Me.pnlGroup.Controls.Add(Me.TabG_3)
        Me.pnlGroup.Controls.Add(Me.TabG_4)
        Me.pnlGroup.Controls.Add(Me.TabG_5)
        Me.pnlGroup.Controls.Add(Me.TabG_6)
        Me.pnlGroup.Controls.Add(Me.TabG_7)
        Me.pnlGroup.Controls.Add(Me.TabG_8)
        Me.pnlGroup.Controls.Add(Me.TabG_9)
        Me.pnlGroup.Controls.Add(Me.TabG_10)
        Me.pnlGroup.Controls.Add(Me.TabG_11)
        Me.pnlGroup.Controls.Add(Me.TabG_12)
        Me.pnlGroup.Controls.Add(Me.TabG_13)
        Me.pnlGroup.Controls.Add(Me.TabG_14)
        Me.pnlGroup.Controls.Add(Me.TabG_15)
        Me.pnlGroup.Controls.Add(Me.Tab_Page0)
        Me.pnlGroup.Controls.Add(Me.Tab_Page1)
        Me.pnlGroup.Controls.Add(Me.Tab_Page2)
        Me.pnlGroup.Controls.Add(Me.Tab_Page3)
        Me.pnlGroup.Controls.Add(Me.Tab_Page4)
        Me.pnlGroup.Controls.Add(Me.Tab_Page5)
        Me.pnlGroup.Controls.Add(Me.Tab_Page6)
        Me.pnlGroup.Controls.Add(Me.Tab_Page7)
        Me.pnlGroup.Controls.Add(Me.Tab_Page8)
        Me.pnlGroup.Controls.Add(Me.Tab_Page9)
        Me.pnlGroup.Controls.Add(Me.Tab_Page10)
        Me.pnlGroup.Controls.Add(Me.Tab_Page11)
        Me.pnlGroup.Controls.Add(Me.Tab_Page12)
        Me.pnlGroup.Controls.Add(Me.Tab_Page13)
        Me.pnlGroup.Controls.Add(Me.Tab_Page14)
        Me.pnlGroup.Controls.Add(Me.Tab_Page15)
        Me.pnlGroup.Controls.Add(Me.FlowLayoutPanel1)
        Me.pnlGroup.Location = New System.Drawing.Point(0, 49)
        Me.pnlGroup.Name = "pnlGroup"
        Me.pnlGroup.Size = New System.Drawing.Size(868, 382)
        Me.pnlGroup.TabIndex = 73
        '
        'Tab_Page5
        '
        Me.Tab_Page5.Controls.Add(Me.TabPage19)
        Me.Tab_Page5.Controls.Add(Me.TabPage22)
        Me.Tab_Page5.Controls.Add(Me.TabPage23)
        Me.Tab_Page5.Location = New System.Drawing.Point(366, 57)
        Me.Tab_Page5.Name = "Tab_Page5"
        Me.Tab_Page5.SelectedIndex = 0
        Me.Tab_Page5.Size = New System.Drawing.Size(290, 319)
        Me.Tab_Page5.TabIndex = 68
        Me.Tab_Page5.Tag = "5"
        '
        'TabPage19
        '
        Me.TabPage19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage19.Controls.Add(Me.lblStackOn_Indicator0)
        Me.TabPage19.Controls.Add(Me.lblStackOn_Indicator1)
        Me.TabPage19.Controls.Add(Me.lblStackOn_Indicator2)
        Me.TabPage19.Controls.Add(Me.Label61)
        Me.TabPage19.Controls.Add(Me.Label60)
        Me.TabPage19.Controls.Add(Me.Expl_Stackon2)
        Me.TabPage19.Controls.Add(Me.Expl_Stackon0)
        Me.TabPage19.Controls.Add(Me.Expl_Stackon1)
        Me.TabPage19.Controls.Add(Me.Label57)
        Me.TabPage19.Location = New System.Drawing.Point(4, 22)
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.Size = New System.Drawing.Size(282, 293)
        Me.TabPage19.TabIndex = 0
        Me.TabPage19.Text = "Stack-On"
        Me.TabPage19.UseVisualStyleBackColor = True
        '
        'lblStackOn_Indicator0
        '
        Me.lblStackOn_Indicator0.AutoSize = True
        Me.lblStackOn_Indicator0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStackOn_Indicator0.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblStackOn_Indicator0.Location = New System.Drawing.Point(133, 35)
        Me.lblStackOn_Indicator0.Name = "lblStackOn_Indicator0"
        Me.lblStackOn_Indicator0.Size = New System.Drawing.Size(13, 13)
        Me.lblStackOn_Indicator0.TabIndex = 47
        Me.lblStackOn_Indicator0.Tag = "0"
        Me.lblStackOn_Indicator0.Text = "0"
        '
        'lblStackOn_Indicator1
        '
        Me.lblStackOn_Indicator1.AutoSize = True
        Me.lblStackOn_Indicator1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStackOn_Indicator1.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblStackOn_Indicator1.Location = New System.Drawing.Point(133, 108)
        Me.lblStackOn_Indicator1.Name = "lblStackOn_Indicator1"
        Me.lblStackOn_Indicator1.Size = New System.Drawing.Size(13, 13)
        Me.lblStackOn_Indicator1.TabIndex = 46
        Me.lblStackOn_Indicator1.Tag = "1"
        Me.lblStackOn_Indicator1.Text = "0"
        '
        'lblStackOn_Indicator2
        '
        Me.lblStackOn_Indicator2.AutoSize = True
        Me.lblStackOn_Indicator2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStackOn_Indicator2.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblStackOn_Indicator2.Location = New System.Drawing.Point(133, 180)
        Me.lblStackOn_Indicator2.Name = "lblStackOn_Indicator2"
        Me.lblStackOn_Indicator2.Size = New System.Drawing.Size(13, 13)
        Me.lblStackOn_Indicator2.TabIndex = 48
        Me.lblStackOn_Indicator2.Tag = "2"
        Me.lblStackOn_Indicator2.Text = "0"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label61.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label61.Location = New System.Drawing.Point(104, 72)
        Me.Label61.Name = "Label61"
        Me.Label61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label61.Size = New System.Drawing.Size(75, 14)
        Me.Label61.TabIndex = 45
        Me.Label61.Text = "10"" Stack-On"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label60.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label60.Location = New System.Drawing.Point(104, 144)
        Me.Label60.Name = "Label60"
        Me.Label60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label60.Size = New System.Drawing.Size(75, 14)
        Me.Label60.TabIndex = 43
        Me.Label60.Text = "16"" Stack-On"
        '
        'Expl_Stackon2
        '
        Me.Expl_Stackon2.Image = CType(resources.GetObject("Expl_Stackon2.Image"), System.Drawing.Image)
        Me.Expl_Stackon2.Location = New System.Drawing.Point(115, 197)
        Me.Expl_Stackon2.Name = "Expl_Stackon2"
        Me.Expl_Stackon2.Size = New System.Drawing.Size(49, 16)
        Me.Expl_Stackon2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Expl_Stackon2.TabIndex = 49
        Me.Expl_Stackon2.TabStop = False
        Me.Expl_Stackon2.Tag = "2"
        '
        'Expl_Stackon0
        '
        Me.Expl_Stackon0.Image = CType(resources.GetObject("Expl_Stackon0.Image"), System.Drawing.Image)
        Me.Expl_Stackon0.Location = New System.Drawing.Point(115, 53)
        Me.Expl_Stackon0.Name = "Expl_Stackon0"
        Me.Expl_Stackon0.Size = New System.Drawing.Size(49, 16)
        Me.Expl_Stackon0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Expl_Stackon0.TabIndex = 44
        Me.Expl_Stackon0.TabStop = False
        Me.Expl_Stackon0.Tag = "0"
        '
        'Expl_Stackon1
        '
        Me.Expl_Stackon1.Image = CType(resources.GetObject("Expl_Stackon1.Image"), System.Drawing.Image)
        Me.Expl_Stackon1.Location = New System.Drawing.Point(115, 125)
        Me.Expl_Stackon1.Name = "Expl_Stackon1"
        Me.Expl_Stackon1.Size = New System.Drawing.Size(49, 16)
        Me.Expl_Stackon1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Expl_Stackon1.TabIndex = 42
        Me.Expl_Stackon1.TabStop = False
        Me.Expl_Stackon1.Tag = "1"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label57.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label57.Location = New System.Drawing.Point(104, 216)
        Me.Label57.Name = "Label57"
        Me.Label57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label57.Size = New System.Drawing.Size(75, 14)
        Me.Label57.TabIndex = 50
        Me.Label57.Text = "24"" Stack-On"
        '
        'TabPage22
        '
        Me.TabPage22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage22.Controls.Add(Me.lblStackOn_Indicator4)
        Me.TabPage22.Controls.Add(Me.lblStackOn_Indicator3)
        Me.TabPage22.Controls.Add(Me.Label63)
        Me.TabPage22.Controls.Add(Me.Label62)
        Me.TabPage22.Controls.Add(Me.Expl_Stackon3)
        Me.TabPage22.Controls.Add(Me.Expl_Stackon4)
        Me.TabPage22.Location = New System.Drawing.Point(4, 22)
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.Size = New System.Drawing.Size(282, 293)
        Me.TabPage22.TabIndex = 1
        Me.TabPage22.Text = "Topper"
        Me.TabPage22.UseVisualStyleBackColor = True
        '
        'lblStackOn_Indicator4
        '
        Me.lblStackOn_Indicator4.AutoSize = True
        Me.lblStackOn_Indicator4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStackOn_Indicator4.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblStackOn_Indicator4.Location = New System.Drawing.Point(133, 108)
        Me.lblStackOn_Indicator4.Name = "lblStackOn_Indicator4"
        Me.lblStackOn_Indicator4.Size = New System.Drawing.Size(13, 13)
        Me.lblStackOn_Indicator4.TabIndex = 43
        Me.lblStackOn_Indicator4.Tag = "4"
        Me.lblStackOn_Indicator4.Text = "0"
        '
        'lblStackOn_Indicator3
        '
        Me.lblStackOn_Indicator3.AutoSize = True
        Me.lblStackOn_Indicator3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStackOn_Indicator3.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblStackOn_Indicator3.Location = New System.Drawing.Point(133, 35)
        Me.lblStackOn_Indicator3.Name = "lblStackOn_Indicator3"
        Me.lblStackOn_Indicator3.Size = New System.Drawing.Size(13, 13)
        Me.lblStackOn_Indicator3.TabIndex = 42
        Me.lblStackOn_Indicator3.Tag = "3"
        Me.lblStackOn_Indicator3.Text = "0"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label63.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
    End Sub
End Class
