Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuilder))
        Me.InsidePanel_0.BackgroundImage = CType(resources.GetObject("InsidePanel_0.BackgroundImage"), System.Drawing.Image)
        Me.InsidePanel_0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.InsidePanel_0.ContextMenuStrip = Me.mnuPopupPanel
        Me.InsidePanel_0.Controls.Add(Me.lblBeltlinePower4)
        Me.InsidePanel_0.Controls.Add(Me.lblBeltlinePower3)
        Me.InsidePanel_0.Controls.Add(Me.MarkInside_1)
        Me.InsidePanel_0.Controls.Add(Me.MarkInside_2)
        Me.InsidePanel_0.Controls.Add(Me.MarkInside_3)
        Me.InsidePanel_0.Controls.Add(Me.MarkInside_4)
        Me.InsidePanel_0.Controls.Add(Me.MarkInside_5)
        Me.InsidePanel_0.Controls.Add(Me.MarkInside_6)
        Me.InsidePanel_0.Controls.Add(Me.MarkInside_7)
        Me.InsidePanel_0.Controls.Add(Me.MarkInside_8)
        Me.InsidePanel_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InsidePanel_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.InsidePanel_0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.InsidePanel_0.Location = New System.Drawing.Point(125, 94)
        Me.InsidePanel_0.Name = "InsidePanel_0"
        Me.InsidePanel_0.Size = New System.Drawing.Size(118, 216)
        Me.InsidePanel_0.TabIndex = 6
        Me.InsidePanel_0.Tag = "0"
        Me.InsidePanel_0.Visible = False
        '
        'lblBeltlinePower4
        '
        Me.lblBeltlinePower4.BackColor = System.Drawing.Color.Black
        Me.lblBeltlinePower4.Controls.Add(Me.Label139)
        Me.lblBeltlinePower4.Controls.Add(Me.Label140)
        Me.lblBeltlinePower4.Location = New System.Drawing.Point(95, 112)
        Me.lblBeltlinePower4.Name = "lblBeltlinePower4"
        Me.lblBeltlinePower4.Size = New System.Drawing.Size(16, 8)
        Me.lblBeltlinePower4.TabIndex = 159
        '
        'Label139
        '
        Me.Label139.BackColor = System.Drawing.Color.DarkGray
        Me.Label139.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label139.Location = New System.Drawing.Point(10, 2)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(4, 4)
        Me.Label139.TabIndex = 153
        Me.ToolTip.SetToolTip(Me.Label139, "Single Gang")
        '
        'Label140
        '
        Me.Label140.BackColor = System.Drawing.Color.DarkGray
        Me.Label140.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label140.Location = New System.Drawing.Point(2, 2)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(6, 4)
        Me.Label140.TabIndex = 152
        Me.ToolTip.SetToolTip(Me.Label140, "Single Gang")
        '
        'lblBeltlinePower3
        '
        Me.lblBeltlinePower3.BackColor = System.Drawing.Color.Black
        Me.lblBeltlinePower3.Controls.Add(Me.Label141)
        Me.lblBeltlinePower3.Controls.Add(Me.Label142)
        Me.lblBeltlinePower3.Location = New System.Drawing.Point(6, 112)
        Me.lblBeltlinePower3.Name = "lblBeltlinePower3"
        Me.lblBeltlinePower3.Size = New System.Drawing.Size(16, 8)
        Me.lblBeltlinePower3.TabIndex = 158
        '
        'Label141
        '
        Me.Label141.BackColor = System.Drawing.Color.DarkGray
        Me.Label141.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label141.Location = New System.Drawing.Point(10, 2)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(3, 4)
        Me.Label141.TabIndex = 153
        Me.ToolTip.SetToolTip(Me.Label141, "Single Gang")
        '
        'Label142
        '
        Me.Label142.BackColor = System.Drawing.Color.DarkGray
        Me.Label142.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label142.Location = New System.Drawing.Point(2, 2)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(6, 4)
        Me.Label142.TabIndex = 152
        Me.ToolTip.SetToolTip(Me.Label142, "Single Gang")
        '
        'MarkInside_3
        '
        Me.MarkInside_3.BackColor = System.Drawing.Color.Black
        Me.MarkInside_3.Location = New System.Drawing.Point(4, 144)
        Me.MarkInside_3.Name = "MarkInside_3"
        Me.MarkInside_3.Size = New System.Drawing.Size(4, 1)
        Me.MarkInside_3.TabIndex = 16
        '
        'MarkInside_4
        '
        Me.MarkInside_4.BackColor = System.Drawing.Color.Black
        Me.MarkInside_4.Location = New System.Drawing.Point(4, 120)
        Me.MarkInside_4.Name = "MarkInside_4"
        Me.MarkInside_4.Size = New System.Drawing.Size(4, 1)
        Me.MarkInside_4.TabIndex = 15
        '
        'MarkInside_5
        '
        Me.MarkInside_5.BackColor = System.Drawing.Color.Black
        Me.MarkInside_5.Location = New System.Drawing.Point(4, 96)
        Me.MarkInside_5.Name = "MarkInside_5"
        Me.MarkInside_5.Size = New System.Drawing.Size(4, 1)
        Me.MarkInside_5.TabIndex = 14
        '
        'MarkInside_6
        '
        Me.MarkInside_6.BackColor = System.Drawing.Color.Black
        Me.MarkInside_6.Location = New System.Drawing.Point(4, 72)
        Me.MarkInside_6.Name = "MarkInside_6"
        Me.MarkInside_6.Size = New System.Drawing.Size(4, 1)
        Me.MarkInside_6.TabIndex = 13
        '
        'MarkInside_7
        '
        Me.MarkInside_7.BackColor = System.Drawing.Color.Black
        Me.MarkInside_7.Location = New System.Drawing.Point(4, 48)
        Me.MarkInside_7.Name = "MarkInside_7"
        Me.MarkInside_7.Size = New System.Drawing.Size(4, 1)
        Me.MarkInside_7.TabIndex = 12
        '
        'MarkInside_8
        '
        Me.MarkInside_8.BackColor = System.Drawing.Color.Black
        Me.MarkInside_8.Location = New System.Drawing.Point(4, 24)
        Me.MarkInside_8.Name = "MarkInside_8"
        Me.MarkInside_8.Size = New System.Drawing.Size(4, 1)
        Me.MarkInside_8.TabIndex = 11
        '
        'OutsidePanel_1
        '
        Me.OutsidePanel_1.BackColor = System.Drawing.Color.White
        Me.OutsidePanel_1.BackgroundImage = CType(resources.GetObject("OutsidePanel_1.BackgroundImage"), System.Drawing.Image)
        Me.OutsidePanel_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.OutsidePanel_1.Controls.Add(Me.OutsideStackOn_0)
        Me.OutsidePanel_1.Controls.Add(Me.OutsideStackOn_1)
        Me.OutsidePanel_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.OutsidePanel_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutsidePanel_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OutsidePanel_1.Location = New System.Drawing.Point(0, 50)
        Me.OutsidePanel_1.Name = "OutsidePanel_1"
        Me.OutsidePanel_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OutsidePanel_1.Size = New System.Drawing.Size(118, 72)
        Me.OutsidePanel_1.TabIndex = 152
        Me.OutsidePanel_1.Tag = "1"
        Me.OutsidePanel_1.Visible = False
        '
        'OutsideStackOn_0
        '
        Me.OutsideStackOn_0.BackColor = System.Drawing.Color.Black
        Me.OutsideStackOn_0.Location = New System.Drawing.Point(4, 48)
        Me.OutsideStackOn_0.Name = "OutsideStackOn_0"
        Me.OutsideStackOn_0.Size = New System.Drawing.Size(4, 1)
        Me.OutsideStackOn_0.TabIndex = 8
        '
        'OutsideStackOn_1
        '
        Me.OutsideStackOn_1.BackColor = System.Drawing.Color.Black
        Me.OutsideStackOn_1.Location = New System.Drawing.Point(4, 24)
        Me.OutsideStackOn_1.Name = "OutsideStackOn_1"
        Me.OutsideStackOn_1.Size = New System.Drawing.Size(4, 1)
        Me.OutsideStackOn_1.TabIndex = 7
        '
        'PanelTypeTooBar
        '
        Me.PanelTypeTooBar.AutoSize = False
        Me.PanelTypeTooBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelTypeTooBar.Dock = System.Windows.Forms.DockStyle.None
        Me.PanelTypeTooBar.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.PanelTypeTooBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnOpenPanelType, Me.btnSavePanelType, Me.btnPreviewPanelType, Me.ToolStripButton1, Me.mnuDeleteType, Me.mnuRefreshType})
        Me.PanelTypeTooBar.Location = New System.Drawing.Point(0, 84)
        Me.PanelTypeTooBar.Name = "PanelTypeTooBar"
        Me.PanelTypeTooBar.Size = New System.Drawing.Size(162, 22)
        Me.PanelTypeTooBar.TabIndex = 66
        '
        'C1DockingTab
        '
        Me.C1DockingTab.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.C1DockingTab.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1DockingTab.Controls.Add(Me.c1dtpPanelTypes)
        Me.C1DockingTab.Controls.Add(Me.c1dtpProperties)
        Me.C1DockingTab.Indent = 2
        Me.C1DockingTab.Location = New System.Drawing.Point(3, 109)
        Me.C1DockingTab.Name = "C1DockingTab"
        Me.C1DockingTab.Padding = New System.Drawing.Point(3, 0)
        Me.C1DockingTab.SelectedTabBold = True
        Me.C1DockingTab.Size = New System.Drawing.Size(158, 333)
        Me.C1DockingTab.TabIndex = 0
        Me.C1DockingTab.TabSizeMode = C1.Win.C1Command.TabSizeModeEnum.Fit
        Me.C1DockingTab.TabsSpacing = 5
        Me.C1DockingTab.TabStyle = C1.Win.C1Command.TabStyleEnum.Office2007
        Me.C1DockingTab.VisualStyle = C1.Win.C1Command.VisualStyle.Office2010Blue
        Me.C1DockingTab.VisualStyleBase = C1.Win.C1Command.VisualStyle.Office2010Blue
        '
        'pnlProperty
        '
        Me.pnlProperty.BackColor = System.Drawing.Color.Transparent
        Me.pnlProperty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlProperty.Controls.Add(Me.Label79)
        Me.pnlProperty.Controls.Add(Me.cboTypes)
        Me.pnlProperty.Controls.Add(Me.Label96)
        Me.pnlProperty.Controls.Add(Me.txtPanelTypeDescription)
        Me.pnlProperty.Controls.Add(Me.PanelTypeTooBar)
        Me.pnlProperty.Controls.Add(Me.C1DockingTab)
        Me.pnlProperty.Location = New System.Drawing.Point(709, 3)
        Me.pnlProperty.Name = "pnlProperty"
        Me.pnlProperty.Size = New System.Drawing.Size(164, 447)
        Me.pnlProperty.TabIndex = 223
        '
        'pnlGroup
        '
        Me.pnlGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlGroup.Controls.Add(Me.pnlProperty)
        Me.pnlGroup.Controls.Add(Me.pnlDesign)
        Me.pnlGroup.Controls.Add(Me.TabG_12)
        Me.pnlGroup.Controls.Add(Me.TabG_13)
        Me.pnlGroup.Controls.Add(Me.TabG_11)
        Me.pnlGroup.Controls.Add(Me.TabG_2)
        Me.pnlGroup.Controls.Add(Me.TabG_1)
        Me.pnlGroup.Controls.Add(Me.TabG_9)
        Me.pnlGroup.Controls.Add(Me.TabG_6)
        Me.pnlGroup.Controls.Add(Me.TabG_7)
        Me.pnlGroup.Controls.Add(Me.TabG_5)
        Me.pnlGroup.Controls.Add(Me.TabG_4)
        Me.pnlGroup.Controls.Add(Me.TabG_0)
        Me.pnlGroup.Controls.Add(Me.TabG_10)
        Me.pnlGroup.Controls.Add(Me.TabG_8)
        Me.pnlGroup.Controls.Add(Me.TabG_3)
        Me.pnlGroup.Controls.Add(Me.Label1)
        Me.pnlGroup.Controls.Add(Me.Tab_Page5)
        Me.pnlGroup.Controls.Add(Me.Tab_Page7)
        Me.pnlGroup.Controls.Add(Me.Tab_Page13)
        Me.pnlGroup.Controls.Add(Me.Tab_Page11)
        Me.pnlGroup.Controls.Add(Me.Tab_Page0)
        Me.pnlGroup.Controls.Add(Me.Tab_Page12)
        Me.pnlGroup.Controls.Add(Me.Tab_Page10)
        Me.pnlGroup.Controls.Add(Me.Tab_Page1)
        Me.pnlGroup.Controls.Add(Me.Tab_Page2)
        Me.pnlGroup.Controls.Add(Me.Tab_Page3)
        Me.pnlGroup.Controls.Add(Me.Tab_Page4)
        Me.pnlGroup.Controls.Add(Me.Tab_Page9)
        Me.pnlGroup.Controls.Add(Me.Tab_Page8)
        Me.pnlGroup.Controls.Add(Me.Tab_Page6)
        Me.pnlGroup.Location = New System.Drawing.Point(1, 50)
        Me.pnlGroup.Name = "pnlGroup"
        Me.pnlGroup.Size = New System.Drawing.Size(893, 485)
        Me.pnlGroup.TabIndex = 95
        '
        'pnlDesign
        '
        Me.pnlDesign.BackColor = System.Drawing.Color.White
        Me.pnlDesign.Controls.Add(Me.lblPanelTypeName)
        Me.pnlDesign.Controls.Add(Me.pnlType)
        Me.pnlDesign.Controls.Add(Me.picHeightBox)
        Me.pnlDesign.Controls.Add(Me.pnlPartnumber0)
        Me.pnlDesign.Controls.Add(Me.pnlPartnumber2)
        Me.pnlDesign.Controls.Add(Me.pnlPartnumber1)
        Me.pnlDesign.Location = New System.Drawing.Point(7, 7)
        Me.pnlDesign.Name = "pnlDesign"
        Me.pnlDesign.Size = New System.Drawing.Size(363, 436)
        Me.pnlDesign.TabIndex = 52
        '
        'lblPanelTypeName
        '
        Me.lblPanelTypeName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPanelTypeName.ForeColor = System.Drawing.Color.Black
        Me.lblPanelTypeName.Location = New System.Drawing.Point(0, 40)
        Me.lblPanelTypeName.Name = "lblPanelTypeName"
        Me.lblPanelTypeName.Size = New System.Drawing.Size(362, 14)
        Me.lblPanelTypeName.TabIndex = 173
        Me.lblPanelTypeName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip.SetToolTip(Me.lblPanelTypeName, "Panel Type Name")
        '
        'pnlPartnumber0
        '
        Me.pnlPartnumber0.ContextMenuStrip = Me.mnuPopupPanel
        Me.pnlPartnumber0.Controls.Add(Me.lblFrame0PN)
        Me.pnlPartnumber0.Controls.Add(Me.lblFrame0OPT)
        Me.pnlPartnumber0.Location = New System.Drawing.Point(252, 326)
        Me.pnlPartnumber0.Name = "pnlPartnumber0"
        Me.pnlPartnumber0.Size = New System.Drawing.Size(110, 13)
        Me.pnlPartnumber0.TabIndex = 170
        Me.pnlPartnumber0.Tag = "0"
        Me.ToolTip.SetToolTip(Me.pnlPartnumber0, "Base Frame Part Number")
        Me.pnlPartnumber0.Visible = False
        '
        'lblFrame0PN
        '
        Me.lblFrame0PN.AutoSize = True
        Me.lblFrame0PN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrame0PN.ForeColor = System.Drawing.Color.Black
        Me.lblFrame0PN.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFrame0PN.Location = New System.Drawing.Point(0, 0)
        Me.lblFrame0PN.Name = "lblFrame0PN"
        Me.lblFrame0PN.Size = New System.Drawing.Size(27, 12)
        Me.lblFrame0PN.TabIndex = 167
        Me.lblFrame0PN.Tag = "0"
        Me.lblFrame0PN.Text = "None"
        Me.ToolTip.SetToolTip(Me.lblFrame0PN, "Base Frame Part Number")
        '
        'lblFrame0OPT
        '
        Me.lblFrame0OPT.ContextMenuStrip = Me.mnuPopupPanel
        Me.lblFrame0OPT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFrame0OPT.Image = CType(resources.GetObject("lblFrame0OPT.Image"), System.Drawing.Image)
        Me.lblFrame0OPT.Location = New System.Drawing.Point(100, 0)
        Me.lblFrame0OPT.Name = "lblFrame0OPT"
        Me.lblFrame0OPT.Size = New System.Drawing.Size(10, 10)
        Me.lblFrame0OPT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblFrame0OPT.TabIndex = 169
        Me.lblFrame0OPT.TabStop = False
        Me.lblFrame0OPT.Tag = "0"
        '
        'pnlPartnumber2
        '
        Me.pnlPartnumber2.ContextMenuStrip = Me.mnuPopupPanel
        Me.pnlPartnumber2.Controls.Add(Me.lblFrame2OPT)
        Me.pnlPartnumber2.Controls.Add(Me.lblFrame2PN)
        Me.pnlPartnumber2.Location = New System.Drawing.Point(252, 202)
        Me.pnlPartnumber2.Name = "pnlPartnumber2"
        Me.pnlPartnumber2.Size = New System.Drawing.Size(110, 13)
        Me.pnlPartnumber2.TabIndex = 172
        Me.pnlPartnumber2.Tag = "2"
        Me.ToolTip.SetToolTip(Me.pnlPartnumber2, "Stacking Frame Part Number")
        Me.pnlPartnumber2.Visible = False
        '
        'lblFrame2OPT
        '
        Me.lblFrame2OPT.ContextMenuStrip = Me.mnuPopupPanel
        Me.lblFrame2OPT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFrame2OPT.Image = CType(resources.GetObject("lblFrame2OPT.Image"), System.Drawing.Image)
        Me.lblFrame2OPT.Location = New System.Drawing.Point(100, 0)
        Me.lblFrame2OPT.Name = "lblFrame2OPT"
        Me.lblFrame2OPT.Size = New System.Drawing.Size(10, 10)
        Me.lblFrame2OPT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblFrame2OPT.TabIndex = 163
        Me.lblFrame2OPT.TabStop = False
        Me.lblFrame2OPT.Tag = "2"
        '
        'lblFrame2PN
        '
        Me.lblFrame2PN.AutoSize = True
        Me.lblFrame2PN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrame2PN.ForeColor = System.Drawing.Color.Black
        Me.lblFrame2PN.Location = New System.Drawing.Point(0, 0)
        Me.lblFrame2PN.Name = "lblFrame2PN"
        Me.lblFrame2PN.Size = New System.Drawing.Size(27, 12)
        Me.lblFrame2PN.TabIndex = 161
        Me.lblFrame2PN.Tag = "2"
        Me.lblFrame2PN.Text = "None"
        Me.ToolTip.SetToolTip(Me.lblFrame2PN, "Stacking Frame Part Number")
        '
        'pnlPartnumber1
        '
        Me.pnlPartnumber1.ContextMenuStrip = Me.mnuPopupPanel
        Me.pnlPartnumber1.Controls.Add(Me.lblFrame1OPT)
        Me.pnlPartnumber1.Controls.Add(Me.lblFrame1PN)
        Me.pnlPartnumber1.Location = New System.Drawing.Point(252, 241)
        Me.pnlPartnumber1.Name = "pnlPartnumber1"
        Me.pnlPartnumber1.Size = New System.Drawing.Size(110, 13)
        Me.pnlPartnumber1.TabIndex = 171
        Me.pnlPartnumber1.Tag = "1"
        Me.ToolTip.SetToolTip(Me.pnlPartnumber1, "Stacking Frame Part Number")
        Me.pnlPartnumber1.Visible = False
        '
        'lblFrame1OPT
        '
        Me.lblFrame1OPT.ContextMenuStrip = Me.mnuPopupPanel
        Me.lblFrame1OPT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFrame1OPT.Image = CType(resources.GetObject("lblFrame1OPT.Image"), System.Drawing.Image)
        Me.lblFrame1OPT.Location = New System.Drawing.Point(100, 0)
        Me.lblFrame1OPT.Name = "lblFrame1OPT"
        Me.lblFrame1OPT.Size = New System.Drawing.Size(10, 10)
        Me.lblFrame1OPT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblFrame1OPT.TabIndex = 166
        Me.lblFrame1OPT.TabStop = False
        Me.lblFrame1OPT.Tag = "1"
        '
        'lblFrame1PN
        '
        Me.lblFrame1PN.AutoSize = True
        Me.lblFrame1PN.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrame1PN.ForeColor = System.Drawing.Color.Black
        Me.lblFrame1PN.Location = New System.Drawing.Point(0, 0)
        Me.lblFrame1PN.Name = "lblFrame1PN"
        Me.lblFrame1PN.Size = New System.Drawing.Size(27, 12)
        Me.lblFrame1PN.TabIndex = 164
        Me.lblFrame1PN.Tag = "1"
        Me.lblFrame1PN.Text = "None"
        Me.ToolTip.SetToolTip(Me.lblFrame1PN, "Stacking Frame Part Number")
        '
        'TabG_12
        '
        Me.TabG_12.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_12.BackColor = System.Drawing.SystemColors.Control
        Me.TabG_12.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_12.FlatAppearance.BorderSize = 3
        Me.TabG_12.Image = CType(resources.GetObject("TabG_12.Image"), System.Drawing.Image)
        Me.TabG_12.Location = New System.Drawing.Point(670, 374)
        Me.TabG_12.Name = "TabG_12"
        Me.TabG_12.Size = New System.Drawing.Size(35, 72)
        Me.TabG_12.TabIndex = 49
        Me.TabG_12.Tag = "12"
        Me.ToolTip.SetToolTip(Me.TabG_12, "Glass Panels")
        Me.TabG_12.UseVisualStyleBackColor = False
        Me.TabG_12.Visible = False
        '
        'TabG_8
        '
        Me.TabG_8.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_8.BackgroundImage = CType(resources.GetObject("TabG_8.BackgroundImage"), System.Drawing.Image)
        Me.TabG_8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TabG_8.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_8.FlatAppearance.BorderSize = 3
        Me.TabG_8.Location = New System.Drawing.Point(640, 30)
        Me.TabG_8.Name = "TabG_8"
        Me.TabG_8.Size = New System.Drawing.Size(65, 30)
        Me.TabG_8.TabIndex = 5
        Me.TabG_8.Tag = "8"
        Me.ToolTip.SetToolTip(Me.TabG_8, "Special Tiles")
        Me.TabG_8.UseVisualStyleBackColor = True
        '
        'TabG_3
        '
        Me.TabG_3.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_3.BackgroundImage = CType(resources.GetObject("TabG_3.BackgroundImage"), System.Drawing.Image)
        Me.TabG_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TabG_3.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_3.FlatAppearance.BorderSize = 3
        Me.TabG_3.Location = New System.Drawing.Point(376, 30)
        Me.TabG_3.Name = "TabG_3"
        Me.TabG_3.Size = New System.Drawing.Size(65, 30)
        Me.TabG_3.TabIndex = 4
        Me.TabG_3.Tag = "3"
        Me.ToolTip.SetToolTip(Me.TabG_3, "Markerboard Tiles")
        Me.TabG_3.UseVisualStyleBackColor = True
        '
        'Tab_Page6
        '
        Me.Tab_Page6.Controls.Add(Me.TabPage13)
        Me.Tab_Page6.Location = New System.Drawing.Point(376, 61)
        Me.Tab_Page6.Name = "Tab_Page6"
        Me.Tab_Page6.Padding = New System.Drawing.Point(109, 3)
        Me.Tab_Page6.SelectedIndex = 0
        Me.Tab_Page6.Size = New System.Drawing.Size(292, 390)
        Me.Tab_Page6.TabIndex = 38
        Me.Tab_Page6.TabStop = False
        '
        'TabPage13
        '
        Me.TabPage13.AutoScroll = True
        Me.TabPage13.BackColor = System.Drawing.Color.White
        Me.TabPage13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage13.Controls.Add(Me.Label98)
        Me.TabPage13.Controls.Add(Me.PictureBox2)
        Me.TabPage13.Controls.Add(Me.Label12)
        Me.TabPage13.Controls.Add(Me.Label11)
        Me.TabPage13.Controls.Add(Me.Label7)
        Me.TabPage13.Controls.Add(Me.Label6)
        Me.TabPage13.Controls.Add(Me.Label5)
        Me.TabPage13.Controls.Add(Me.Label4)
        Me.TabPage13.Controls.Add(Me.Label3)
        Me.TabPage13.Controls.Add(Me.lblStackNumber_2)
        Me.TabPage13.Controls.Add(Me.lblStackNumber_1)
        Me.TabPage13.Controls.Add(Me.lblStackNumber_0)
        Me.TabPage13.Controls.Add(Me.Ex_AddFrame_2)
        Me.TabPage13.Controls.Add(Me.Ex_AddFrame_1)
        Me.TabPage13.Controls.Add(Me.Ex_AddFrame_0)
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage13.Size = New System.Drawing.Size(284, 364)
        Me.TabPage13.TabIndex = 0
        Me.TabPage13.Text = "Stack Frames"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label98.Location = New System.Drawing.Point(204, 106)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(13, 13)
        Me.Label98.TabIndex = 14
        Me.Label98.Text = "0"
        Me.Label98.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(192, 125)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 13
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Tag = "2"
        Me.PictureBox2.Visible = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Silver
        Me.Label12.Location = New System.Drawing.Point(174, 45)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(1, 268)
        Me.Label12.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Silver
        Me.Label11.Location = New System.Drawing.Point(86, 45)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(1, 268)
        Me.Label11.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Silver
        Me.Label7.Location = New System.Drawing.Point(12, 87)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(250, 1)
        Me.Label7.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 194)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Glass Stack"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 125)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Stack Frame"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(190, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 36)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "24""  H (610mm)"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(100, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 36)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "16""  H (457mm)"
        '
        'lblStackNumber_2
        '
        Me.lblStackNumber_2.AutoSize = True
        Me.lblStackNumber_2.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblStackNumber_2.Location = New System.Drawing.Point(204, 175)
        Me.lblStackNumber_2.Name = "lblStackNumber_2"
        Me.lblStackNumber_2.Size = New System.Drawing.Size(13, 13)
        Me.lblStackNumber_2.TabIndex = 5
        Me.lblStackNumber_2.Text = "0"
        '
        'lblStackNumber_1
        '
        Me.lblStackNumber_1.AutoSize = True
        Me.lblStackNumber_1.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblStackNumber_1.Location = New System.Drawing.Point(128, 175)
        Me.lblStackNumber_1.Name = "lblStackNumber_1"
        Me.lblStackNumber_1.Size = New System.Drawing.Size(13, 13)
        Me.lblStackNumber_1.TabIndex = 4
        Me.lblStackNumber_1.Text = "0"
        '
        'lblStackNumber_0
        '
        Me.lblStackNumber_0.AutoSize = True
        Me.lblStackNumber_0.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblStackNumber_0.Location = New System.Drawing.Point(128, 105)
        Me.lblStackNumber_0.Name = "lblStackNumber_0"
        Me.lblStackNumber_0.Size = New System.Drawing.Size(13, 13)
        Me.lblStackNumber_0.TabIndex = 3
        Me.lblStackNumber_0.Text = "0"
        '
        'Ex_AddFrame_2
        '
        Me.Ex_AddFrame_2.BackColor = System.Drawing.Color.White
        Me.Ex_AddFrame_2.Image = CType(resources.GetObject("Ex_AddFrame_2.Image"), System.Drawing.Image)
        Me.Ex_AddFrame_2.Location = New System.Drawing.Point(192, 194)
        Me.Ex_AddFrame_2.Name = "Ex_AddFrame_2"
        Me.Ex_AddFrame_2.Size = New System.Drawing.Size(36, 36)
        Me.Ex_AddFrame_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_AddFrame_2.TabIndex = 2
        Me.Ex_AddFrame_2.TabStop = False
        Me.Ex_AddFrame_2.Tag = "2"
        '
        'Ex_AddFrame_1
        '
        Me.Ex_AddFrame_1.BackColor = System.Drawing.Color.White
        Me.Ex_AddFrame_1.Image = CType(resources.GetObject("Ex_AddFrame_1.Image"), System.Drawing.Image)
        Me.Ex_AddFrame_1.Location = New System.Drawing.Point(116, 194)
        Me.Ex_AddFrame_1.Name = "Ex_AddFrame_1"
        Me.Ex_AddFrame_1.Size = New System.Drawing.Size(36, 24)
        Me.Ex_AddFrame_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_AddFrame_1.TabIndex = 1
        Me.Ex_AddFrame_1.TabStop = False
        Me.Ex_AddFrame_1.Tag = "1"
        '
        'Ex_AddFrame_0
        '
        Me.Ex_AddFrame_0.BackColor = System.Drawing.Color.White
        Me.Ex_AddFrame_0.Image = CType(resources.GetObject("Ex_AddFrame_0.Image"), System.Drawing.Image)
        Me.Ex_AddFrame_0.Location = New System.Drawing.Point(116, 125)
        Me.Ex_AddFrame_0.Name = "Ex_AddFrame_0"
        Me.Ex_AddFrame_0.Size = New System.Drawing.Size(36, 24)
        Me.Ex_AddFrame_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_AddFrame_0.TabIndex = 0
        Me.Ex_AddFrame_0.TabStop = False
        Me.Ex_AddFrame_0.Tag = "0"
        '
        'Tab_Page7
        '
        Me.Tab_Page7.Controls.Add(Me.tbglasspanel)
        Me.Tab_Page7.Controls.Add(Me.tbglassNRW)
        Me.Tab_Page7.Location = New System.Drawing.Point(376, 61)
        Me.Tab_Page7.Name = "Tab_Page7"
        Me.Tab_Page7.Padding = New System.Drawing.Point(16, 3)
        Me.Tab_Page7.SelectedIndex = 0
        Me.Tab_Page7.Size = New System.Drawing.Size(292, 390)
        Me.Tab_Page7.TabIndex = 39
        Me.Tab_Page7.TabStop = False
        Me.Tab_Page7.Tag = "7"
        '
        'tbglasspanel
        '
        Me.tbglasspanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbglasspanel.Controls.Add(Me.Label64)
        Me.tbglasspanel.Controls.Add(Me.PanelOptions2)
        Me.tbglasspanel.Controls.Add(Me.Label2)
        Me.tbglasspanel.Controls.Add(Me.Label46)
        Me.tbglasspanel.Controls.Add(Me.Label47)
        Me.tbglasspanel.Controls.Add(Me.Label48)
        Me.tbglasspanel.Controls.Add(Me.Label49)
        Me.tbglasspanel.Controls.Add(Me.Ex_GlassFrame_RC3)
        Me.tbglasspanel.Controls.Add(Me.Ex_GlassFrame_RC4)
        Me.tbglasspanel.Controls.Add(Me.Ex_GlassFrame_RC2)
        Me.tbglasspanel.Controls.Add(Me.Ex_GlassFrame_RC1)
        Me.tbglasspanel.Controls.Add(Me.Ex_GlassFrame_RC0)
        Me.tbglasspanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbglasspanel.Location = New System.Drawing.Point(4, 22)
        Me.tbglasspanel.Name = "tbglasspanel"
        Me.tbglasspanel.Size = New System.Drawing.Size(284, 364)
        Me.tbglasspanel.TabIndex = 1
        Me.tbglasspanel.Text = "Glass Panel  "
        Me.tbglasspanel.UseVisualStyleBackColor = True
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label64.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(53, 17)
        Me.Label64.Name = "Label64"
        Me.Label64.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label64.Size = New System.Drawing.Size(176, 14)
        Me.Label64.TabIndex = 64
        Me.Label64.Text = "Glass Panels with Raceway Cover"
        '
        'PanelOptions2
        '
        Me.PanelOptions2.Image = CType(resources.GetObject("PanelOptions2.Image"), System.Drawing.Image)
        Me.PanelOptions2.Location = New System.Drawing.Point(263, 0)
        Me.PanelOptions2.Name = "PanelOptions2"
        Me.PanelOptions2.Size = New System.Drawing.Size(17, 16)
        Me.PanelOptions2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PanelOptions2.TabIndex = 63
        Me.PanelOptions2.TabStop = False
        Me.PanelOptions2.Tag = "2"
        Me.ToolTip.SetToolTip(Me.PanelOptions2, "Click to select panel option.")
        Me.PanelOptions2.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(183, 265)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(68, 29)
        Me.Label2.TabIndex = 62
        Me.Label2.Text = "74""  H (1880mm)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label46.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(107, 265)
        Me.Label46.Name = "Label46"
        Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label46.Size = New System.Drawing.Size(68, 29)
        Me.Label46.TabIndex = 61
        Me.Label46.Text = "66""  H (1676mm)"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label47.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(107, 135)
        Me.Label47.Name = "Label47"
        Me.Label47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label47.Size = New System.Drawing.Size(68, 29)
        Me.Label47.TabIndex = 60
        Me.Label47.Text = "42""  H (1067mm)"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(183, 135)
        Me.Label48.Name = "Label48"
        Me.Label48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label48.Size = New System.Drawing.Size(68, 29)
        Me.Label48.TabIndex = 59
        Me.Label48.Text = "50""  H (1270mm)"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label49.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(31, 265)
        Me.Label49.Name = "Label49"
        Me.Label49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label49.Size = New System.Drawing.Size(68, 29)
        Me.Label49.TabIndex = 58
        Me.Label49.Text = "58""  H (1473mm)"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ex_GlassFrame_RC3
        '
        Me.Ex_GlassFrame_RC3.Image = CType(resources.GetObject("Ex_GlassFrame_RC3.Image"), System.Drawing.Image)
        Me.Ex_GlassFrame_RC3.Location = New System.Drawing.Point(123, 190)
        Me.Ex_GlassFrame_RC3.Name = "Ex_GlassFrame_RC3"
        Me.Ex_GlassFrame_RC3.Size = New System.Drawing.Size(36, 70)
        Me.Ex_GlassFrame_RC3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_GlassFrame_RC3.TabIndex = 57
        Me.Ex_GlassFrame_RC3.TabStop = False
        Me.Ex_GlassFrame_RC3.Tag = "3"
        '
        'Ex_GlassFrame_RC4
        '
        Me.Ex_GlassFrame_RC4.Image = CType(resources.GetObject("Ex_GlassFrame_RC4.Image"), System.Drawing.Image)
        Me.Ex_GlassFrame_RC4.Location = New System.Drawing.Point(199, 182)
        Me.Ex_GlassFrame_RC4.Name = "Ex_GlassFrame_RC4"
        Me.Ex_GlassFrame_RC4.Size = New System.Drawing.Size(36, 78)
        Me.Ex_GlassFrame_RC4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_GlassFrame_RC4.TabIndex = 56
        Me.Ex_GlassFrame_RC4.TabStop = False
        Me.Ex_GlassFrame_RC4.Tag = "4"
        '
        'Ex_GlassFrame_RC2
        '
        Me.Ex_GlassFrame_RC2.Image = CType(resources.GetObject("Ex_GlassFrame_RC2.Image"), System.Drawing.Image)
        Me.Ex_GlassFrame_RC2.Location = New System.Drawing.Point(47, 199)
        Me.Ex_GlassFrame_RC2.Name = "Ex_GlassFrame_RC2"
        Me.Ex_GlassFrame_RC2.Size = New System.Drawing.Size(36, 61)
        Me.Ex_GlassFrame_RC2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_GlassFrame_RC2.TabIndex = 55
        Me.Ex_GlassFrame_RC2.TabStop = False
        Me.Ex_GlassFrame_RC2.Tag = "2"
        '
        'Ex_GlassFrame_RC1
        '
        Me.Ex_GlassFrame_RC1.Image = CType(resources.GetObject("Ex_GlassFrame_RC1.Image"), System.Drawing.Image)
        Me.Ex_GlassFrame_RC1.Location = New System.Drawing.Point(199, 75)
        Me.Ex_GlassFrame_RC1.Name = "Ex_GlassFrame_RC1"
        Me.Ex_GlassFrame_RC1.Size = New System.Drawing.Size(36, 54)
        Me.Ex_GlassFrame_RC1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_GlassFrame_RC1.TabIndex = 54
        Me.Ex_GlassFrame_RC1.TabStop = False
        Me.Ex_GlassFrame_RC1.Tag = "1"
        '
        'Ex_GlassFrame_RC0
        '
        Me.Ex_GlassFrame_RC0.Image = CType(resources.GetObject("Ex_GlassFrame_RC0.Image"), System.Drawing.Image)
        Me.Ex_GlassFrame_RC0.Location = New System.Drawing.Point(123, 85)
        Me.Ex_GlassFrame_RC0.Name = "Ex_GlassFrame_RC0"
        Me.Ex_GlassFrame_RC0.Size = New System.Drawing.Size(36, 45)
        Me.Ex_GlassFrame_RC0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_GlassFrame_RC0.TabIndex = 53
        Me.Ex_GlassFrame_RC0.TabStop = False
        Me.Ex_GlassFrame_RC0.Tag = "0"
        '
        'tbglassNRW
        '
        Me.tbglassNRW.BackColor = System.Drawing.Color.White
        Me.tbglassNRW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbglassNRW.Controls.Add(Me.Label65)
        Me.tbglassNRW.Controls.Add(Me.PanelOptions5)
        Me.tbglassNRW.Controls.Add(Me.Label14)
        Me.tbglassNRW.Controls.Add(Me.Label17)
        Me.tbglassNRW.Controls.Add(Me.Label18)
        Me.tbglassNRW.Controls.Add(Me.Label19)
        Me.tbglassNRW.Controls.Add(Me.Label20)
        Me.tbglassNRW.Controls.Add(Me.Ex_GlassFrame_NRC3)
        Me.tbglassNRW.Controls.Add(Me.Ex_GlassFrame_NRC4)
        Me.tbglassNRW.Controls.Add(Me.Ex_GlassFrame_NRC2)
        Me.tbglassNRW.Controls.Add(Me.Ex_GlassFrame_NRC1)
        Me.tbglassNRW.Controls.Add(Me.Ex_GlassFrame_NRC0)
        Me.tbglassNRW.Location = New System.Drawing.Point(4, 22)
        Me.tbglassNRW.Name = "tbglassNRW"
        Me.tbglassNRW.Padding = New System.Windows.Forms.Padding(3)
        Me.tbglassNRW.Size = New System.Drawing.Size(284, 364)
        Me.tbglassNRW.TabIndex = 0
        Me.tbglassNRW.Text = "Glass Panel w/o Raceway Cover"
        Me.tbglassNRW.UseVisualStyleBackColor = True
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label65.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(46, 17)
        Me.Label65.Name = "Label65"
        Me.Label65.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label65.Size = New System.Drawing.Size(191, 14)
        Me.Label65.TabIndex = 65
        Me.Label65.Text = "Glass Panels without Raceway Cover"
        '
        'PanelOptions5
        '
        Me.PanelOptions5.Image = CType(resources.GetObject("PanelOptions5.Image"), System.Drawing.Image)
        Me.PanelOptions5.Location = New System.Drawing.Point(265, 0)
        Me.PanelOptions5.Name = "PanelOptions5"
        Me.PanelOptions5.Size = New System.Drawing.Size(17, 16)
        Me.PanelOptions5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PanelOptions5.TabIndex = 57
        Me.PanelOptions5.TabStop = False
        Me.PanelOptions5.Tag = "5"
        Me.ToolTip.SetToolTip(Me.PanelOptions5, "Click to select panel option.")
        Me.PanelOptions5.Visible = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(183, 265)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(68, 29)
        Me.Label14.TabIndex = 52
        Me.Label14.Text = "74""  H (1880mm)"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(107, 265)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(68, 29)
        Me.Label17.TabIndex = 51
        Me.Label17.Text = "66""  H (1676mm)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(107, 135)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(68, 29)
        Me.Label18.TabIndex = 50
        Me.Label18.Text = "42""  H (1067mm)"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(183, 135)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(68, 29)
        Me.Label19.TabIndex = 49
        Me.Label19.Text = "50""  H (1270mm)"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(31, 265)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(68, 29)
        Me.Label20.TabIndex = 48
        Me.Label20.Text = "58""  H (1473mm)"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ex_GlassFrame_NRC3
        '
        Me.Ex_GlassFrame_NRC3.Image = CType(resources.GetObject("Ex_GlassFrame_NRC3.Image"), System.Drawing.Image)
        Me.Ex_GlassFrame_NRC3.Location = New System.Drawing.Point(123, 190)
        Me.Ex_GlassFrame_NRC3.Name = "Ex_GlassFrame_NRC3"
        Me.Ex_GlassFrame_NRC3.Size = New System.Drawing.Size(36, 70)
        Me.Ex_GlassFrame_NRC3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_GlassFrame_NRC3.TabIndex = 5
        Me.Ex_GlassFrame_NRC3.TabStop = False
        Me.Ex_GlassFrame_NRC3.Tag = "3"
        '
        'Ex_GlassFrame_NRC4
        '
        Me.Ex_GlassFrame_NRC4.Image = CType(resources.GetObject("Ex_GlassFrame_NRC4.Image"), System.Drawing.Image)
        Me.Ex_GlassFrame_NRC4.Location = New System.Drawing.Point(199, 182)
        Me.Ex_GlassFrame_NRC4.Name = "Ex_GlassFrame_NRC4"
        Me.Ex_GlassFrame_NRC4.Size = New System.Drawing.Size(36, 78)
        Me.Ex_GlassFrame_NRC4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_GlassFrame_NRC4.TabIndex = 4
        Me.Ex_GlassFrame_NRC4.TabStop = False
        Me.Ex_GlassFrame_NRC4.Tag = "4"
        '
        'Ex_GlassFrame_NRC2
        '
        Me.Ex_GlassFrame_NRC2.Image = CType(resources.GetObject("Ex_GlassFrame_NRC2.Image"), System.Drawing.Image)
        Me.Ex_GlassFrame_NRC2.Location = New System.Drawing.Point(47, 199)
        Me.Ex_GlassFrame_NRC2.Name = "Ex_GlassFrame_NRC2"
        Me.Ex_GlassFrame_NRC2.Size = New System.Drawing.Size(36, 61)
        Me.Ex_GlassFrame_NRC2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_GlassFrame_NRC2.TabIndex = 3
        Me.Ex_GlassFrame_NRC2.TabStop = False
        Me.Ex_GlassFrame_NRC2.Tag = "2"
        '
        'Ex_GlassFrame_NRC1
        '
        Me.Ex_GlassFrame_NRC1.Image = CType(resources.GetObject("Ex_GlassFrame_NRC1.Image"), System.Drawing.Image)
        Me.Ex_GlassFrame_NRC1.Location = New System.Drawing.Point(199, 75)
        Me.Ex_GlassFrame_NRC1.Name = "Ex_GlassFrame_NRC1"
        Me.Ex_GlassFrame_NRC1.Size = New System.Drawing.Size(36, 54)
        Me.Ex_GlassFrame_NRC1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_GlassFrame_NRC1.TabIndex = 1
        Me.Ex_GlassFrame_NRC1.TabStop = False
        Me.Ex_GlassFrame_NRC1.Tag = "1"
        '
        'Ex_GlassFrame_NRC0
        '
        Me.Ex_GlassFrame_NRC0.Image = CType(resources.GetObject("Ex_GlassFrame_NRC0.Image"), System.Drawing.Image)
        Me.Ex_GlassFrame_NRC0.Location = New System.Drawing.Point(123, 84)
        Me.Ex_GlassFrame_NRC0.Name = "Ex_GlassFrame_NRC0"
        Me.Ex_GlassFrame_NRC0.Size = New System.Drawing.Size(36, 45)
        Me.Ex_GlassFrame_NRC0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_GlassFrame_NRC0.TabIndex = 0
        Me.Ex_GlassFrame_NRC0.TabStop = False
        Me.Ex_GlassFrame_NRC0.Tag = "0"
        '
        'Tab_Page0
        '
        Me.Tab_Page0.Controls.Add(Me.TabPage19)
        Me.Tab_Page0.Controls.Add(Me.TabPage22)
        Me.Tab_Page0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab_Page0.Location = New System.Drawing.Point(376, 61)
        Me.Tab_Page0.Name = "Tab_Page0"
        Me.Tab_Page0.Padding = New System.Drawing.Point(30, 3)
        Me.Tab_Page0.SelectedIndex = 0
        Me.Tab_Page0.Size = New System.Drawing.Size(292, 390)
        Me.Tab_Page0.TabIndex = 41
        Me.Tab_Page0.TabStop = False
        '
        'TabPage19
        '
        Me.TabPage19.AutoScroll = True

    End Sub
End Class
