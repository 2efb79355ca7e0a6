Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuilder))
        '
        'Tab_Page11
        '
        Me.Tab_Page11.Name = "Tab_Page11"
        Me.Tab_Page11.Padding = New System.Drawing.Point(23, 3)
        Me.Tab_Page11.SelectedIndex = 0
        Me.Tab_Page11.Size = New System.Drawing.Size(292, 390)
        Me.Tab_Page11.TabIndex = 48
        Me.Tab_Page11.TabStop = False
        '
        'TabPage25
        '
        Me.TabPage25.AutoScroll = True
        Me.TabPage25.AutoScrollMargin = New System.Drawing.Size(18, 0)
        Me.TabPage25.BackColor = System.Drawing.Color.White
        Me.TabPage25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage25.Controls.Add(Me.Label63)
        Me.TabPage25.Controls.Add(Me.Ex_Laminate8)
        Me.TabPage25.Controls.Add(Me.Label75)
        Me.TabPage25.Controls.Add(Me.Ex_Laminate7)
        Me.TabPage25.Controls.Add(Me.Label76)
        Me.TabPage25.Controls.Add(Me.Ex_Laminate6)
        Me.TabPage25.Controls.Add(Me.Label77)
        Me.TabPage25.Controls.Add(Me.Label78)
        Me.TabPage25.Controls.Add(Me.Ex_Laminate5)
        Me.TabPage25.Controls.Add(Me.Ex_Laminate4)
        Me.TabPage25.Controls.Add(Me.Label123)
        Me.TabPage25.Controls.Add(Me.Label124)
        Me.TabPage25.Controls.Add(Me.Label129)
        Me.TabPage25.Controls.Add(Me.Label130)
        Me.TabPage25.Controls.Add(Me.Ex_Laminate3)
        Me.TabPage25.Controls.Add(Me.Ex_Laminate2)
        Me.TabPage25.Controls.Add(Me.Ex_Laminate1)
        Me.TabPage25.Controls.Add(Me.Ex_Laminate0)
        Me.TabPage25.Location = New System.Drawing.Point(4, 22)
        Me.TabPage25.Name = "TabPage25"
        Me.TabPage25.Size = New System.Drawing.Size(284, 364)
        Me.TabPage25.TabIndex = 1
        Me.TabPage25.Text = "Laminate Tiles"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(595, 231)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(35, 13)
        Me.Label63.TabIndex = 73
        Me.Label63.Text = "72"" H"
        '
        'Ex_Laminate8
        '
        Me.Ex_Laminate8.Image = CType(resources.GetObject("Ex_Laminate8.Image"), System.Drawing.Image)
        Me.Ex_Laminate8.Location = New System.Drawing.Point(558, 10)
        Me.Ex_Laminate8.Name = "Ex_Laminate8"
        Me.Ex_Laminate8.Size = New System.Drawing.Size(115, 216)
        Me.Ex_Laminate8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Laminate8.TabIndex = 72
        Me.Ex_Laminate8.TabStop = False
        Me.Ex_Laminate8.Tag = "8"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(460, 206)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(35, 13)
        Me.Label75.TabIndex = 71
        Me.Label75.Text = "64"" H"
        '
        'Ex_Laminate7
        '
        Me.Ex_Laminate7.Image = CType(resources.GetObject("Ex_Laminate7.Image"), System.Drawing.Image)
        Me.Ex_Laminate7.Location = New System.Drawing.Point(420, 10)
        Me.Ex_Laminate7.Name = "Ex_Laminate7"
        Me.Ex_Laminate7.Size = New System.Drawing.Size(115, 192)
        Me.Ex_Laminate7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Laminate7.TabIndex = 70
        Me.Ex_Laminate7.TabStop = False
        Me.Ex_Laminate7.Tag = "7"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(325, 183)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(35, 13)
        Me.Label76.TabIndex = 69
        Me.Label76.Text = "56"" H"
        '
        'Ex_Laminate6
        '
        Me.Ex_Laminate6.Image = CType(resources.GetObject("Ex_Laminate6.Image"), System.Drawing.Image)
        Me.Ex_Laminate6.Location = New System.Drawing.Point(285, 10)
        Me.Ex_Laminate6.Name = "Ex_Laminate6"
        Me.Ex_Laminate6.Size = New System.Drawing.Size(115, 168)
        Me.Ex_Laminate6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Laminate6.TabIndex = 68
        Me.Ex_Laminate6.TabStop = False
        Me.Ex_Laminate6.Tag = "6"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(190, 327)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(35, 13)
        Me.Label77.TabIndex = 67
        Me.Label77.Text = "48"" H"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(190, 134)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(35, 13)
        Me.Label78.TabIndex = 66
        Me.Label78.Text = "40"" H"
        '
        'Ex_Laminate5
        '
        Me.Ex_Laminate5.Image = CType(resources.GetObject("Ex_Laminate5.Image"), System.Drawing.Image)
        Me.Ex_Laminate5.Location = New System.Drawing.Point(150, 182)
        Me.Ex_Laminate5.Name = "Ex_Laminate5"
        Me.Ex_Laminate5.Size = New System.Drawing.Size(115, 144)
        Me.Ex_Laminate5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Laminate5.TabIndex = 65
        Me.Ex_Laminate5.TabStop = False
        Me.Ex_Laminate5.Tag = "5"
        '
        'Ex_Laminate4
        '
        Me.Ex_Laminate4.Image = CType(resources.GetObject("Ex_Laminate4.Image"), System.Drawing.Image)
        Me.Ex_Laminate4.Location = New System.Drawing.Point(150, 10)
        Me.Ex_Laminate4.Name = "Ex_Laminate4"
        Me.Ex_Laminate4.Size = New System.Drawing.Size(115, 120)
        Me.Ex_Laminate4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Laminate4.TabIndex = 64
        Me.Ex_Laminate4.TabStop = False
        Me.Ex_Laminate4.Tag = "4"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(53, 327)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(35, 13)
        Me.Label123.TabIndex = 61
        Me.Label123.Text = "32"" H"
        '
        'Ex_Laminate2
        '
        Me.Ex_Laminate2.ContextMenuStrip = Me.mnuPopupTile
        Me.Ex_Laminate2.Image = CType(resources.GetObject("Ex_Laminate2.Image"), System.Drawing.Image)
        Me.Ex_Laminate2.Location = New System.Drawing.Point(15, 132)
        Me.Ex_Laminate2.Name = "Ex_Laminate2"
        Me.Ex_Laminate2.Size = New System.Drawing.Size(115, 72)
        Me.Ex_Laminate2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Laminate2.TabIndex = 56
        Me.Ex_Laminate2.TabStop = False
        Me.Ex_Laminate2.Tag = "2"
        '
        'Ex_Laminate0
        '
        Me.Ex_Laminate0.ContextMenuStrip = Me.mnuPopupTile
        Me.Ex_Laminate0.Image = CType(resources.GetObject("Ex_Laminate0.Image"), System.Drawing.Image)
        Me.Ex_Laminate0.Location = New System.Drawing.Point(15, 10)
        Me.Ex_Laminate0.Name = "Ex_Laminate0"
        Me.Ex_Laminate0.Size = New System.Drawing.Size(115, 24)
        Me.Ex_Laminate0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Laminate0.TabIndex = 54
        Me.Ex_Laminate0.TabStop = False
        Me.Ex_Laminate0.Tag = "0"
        '
        'MarkInside_1
        '
        Me.MarkInside_1.BackColor = System.Drawing.Color.Black
        Me.MarkInside_1.Location = New System.Drawing.Point(4, 192)
        Me.MarkInside_1.Name = "MarkInside_1"
        Me.MarkInside_1.Size = New System.Drawing.Size(4, 1)
        Me.MarkInside_1.TabIndex = 18
        '
        'lblStackHeight
        '
        Me.lblStackHeight.AutoSize = True
        Me.lblStackHeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.lblStackHeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStackHeight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStackHeight.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblStackHeight.Location = New System.Drawing.Point(312, 6)
        Me.lblStackHeight.Name = "lblStackHeight"
        Me.lblStackHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStackHeight.Size = New System.Drawing.Size(19, 14)
        Me.lblStackHeight.TabIndex = 26
        Me.lblStackHeight.Text = "00"
        '
        'MarkOutside_6
        '
        Me.MarkOutside_6.BackColor = System.Drawing.Color.Black
        Me.MarkOutside_6.Location = New System.Drawing.Point(4, 72)
        Me.MarkOutside_6.Name = "MarkOutside_6"
        Me.MarkOutside_6.Size = New System.Drawing.Size(4, 1)
        Me.MarkOutside_6.TabIndex = 3
        '
        'MarkInside_2
        '
        Me.MarkInside_2.BackColor = System.Drawing.Color.Black
        Me.MarkInside_2.Location = New System.Drawing.Point(4, 168)
        Me.MarkInside_2.Name = "MarkInside_2"
        Me.MarkInside_2.Size = New System.Drawing.Size(4, 1)
        Me.MarkInside_2.TabIndex = 17
        '
        'picHeightBox
        '
        Me.picHeightBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.picHeightBox.Controls.Add(Me.lblNumberOfStack)
        Me.picHeightBox.Controls.Add(Me.lblStackHeight)
        Me.picHeightBox.Controls.Add(Me.lblBaseHeight)
        Me.picHeightBox.Controls.Add(Me.LabelStackHeight)
        Me.picHeightBox.Controls.Add(Me.LabelBaseHeight)
        Me.picHeightBox.Controls.Add(Me.lblTotalHeight)
        Me.picHeightBox.Controls.Add(Me.LabelTotalHeight)
        Me.picHeightBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.picHeightBox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picHeightBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picHeightBox.Location = New System.Drawing.Point(0, -1)
        Me.picHeightBox.Name = "picHeightBox"
        Me.picHeightBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picHeightBox.Size = New System.Drawing.Size(362, 24)
        Me.picHeightBox.TabIndex = 158
        '
        'lblNumberOfStack
        '
        Me.lblNumberOfStack.AutoSize = True
        Me.lblNumberOfStack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumberOfStack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblNumberOfStack.Location = New System.Drawing.Point(337, 6)
        Me.lblNumberOfStack.Name = "lblNumberOfStack"
        Me.lblNumberOfStack.Size = New System.Drawing.Size(21, 14)
        Me.lblNumberOfStack.TabIndex = 30
        Me.lblNumberOfStack.Text = "(0)"
        Me.ToolTip.SetToolTip(Me.lblNumberOfStack, "Number of Add-On ")
        '
        'lblBaseHeight
        '
        Me.lblBaseHeight.AutoSize = True
        Me.lblBaseHeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.lblBaseHeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBaseHeight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaseHeight.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblBaseHeight.Location = New System.Drawing.Point(195, 6)
        Me.lblBaseHeight.Name = "lblBaseHeight"
        Me.lblBaseHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBaseHeight.Size = New System.Drawing.Size(19, 14)
        Me.lblBaseHeight.TabIndex = 24
        Me.lblBaseHeight.Text = "00"
        '
        'LabelStackHeight
        '
        Me.LabelStackHeight.AutoSize = True
        Me.LabelStackHeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.LabelStackHeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelStackHeight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStackHeight.ForeColor = System.Drawing.Color.Black
        Me.LabelStackHeight.Location = New System.Drawing.Point(239, 6)
        Me.LabelStackHeight.Name = "LabelStackHeight"
        Me.LabelStackHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelStackHeight.Size = New System.Drawing.Size(70, 14)
        Me.LabelStackHeight.TabIndex = 28
        Me.LabelStackHeight.Text = "Stack Height:"
        '
        'LabelBaseHeight
        '
        Me.LabelBaseHeight.AutoSize = True
        Me.LabelBaseHeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.LabelBaseHeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelBaseHeight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBaseHeight.ForeColor = System.Drawing.Color.Black
        Me.LabelBaseHeight.Location = New System.Drawing.Point(121, 6)
        Me.LabelBaseHeight.Name = "LabelBaseHeight"
        Me.LabelBaseHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelBaseHeight.Size = New System.Drawing.Size(68, 14)
        Me.LabelBaseHeight.TabIndex = 25
        Me.LabelBaseHeight.Text = "Base Height:"
        '
        'lblTotalHeight
        '
        Me.lblTotalHeight.AutoSize = True
        Me.lblTotalHeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.lblTotalHeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalHeight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalHeight.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblTotalHeight.Location = New System.Drawing.Point(78, 6)
        Me.lblTotalHeight.Name = "lblTotalHeight"
        Me.lblTotalHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalHeight.Size = New System.Drawing.Size(19, 14)
        Me.lblTotalHeight.TabIndex = 27
        Me.lblTotalHeight.Text = "00"
        '
        'LabelTotalHeight
        '
        Me.LabelTotalHeight.AutoSize = True
        Me.LabelTotalHeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.LabelTotalHeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelTotalHeight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalHeight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelTotalHeight.Location = New System.Drawing.Point(6, 6)
        Me.LabelTotalHeight.Name = "LabelTotalHeight"
        Me.LabelTotalHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelTotalHeight.Size = New System.Drawing.Size(65, 14)
        Me.LabelTotalHeight.TabIndex = 29
        Me.LabelTotalHeight.Text = "Total Height:"
        '
        'lstTypesList
        '
        Me.lstTypesList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstTypesList.FormattingEnabled = True
        Me.lstTypesList.Location = New System.Drawing.Point(1, 1)
        Me.lstTypesList.Name = "lstTypesList"
        Me.lstTypesList.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstTypesList.Size = New System.Drawing.Size(158, 314)
        Me.lstTypesList.TabIndex = 2
        Me.lstTypesList.TabStop = False
        '
        'pnlSideLabel
        '
        Me.pnlSideLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlSideLabel.BackColor = System.Drawing.Color.Transparent
        Me.pnlSideLabel.Controls.Add(Me.lblOutside)
        Me.pnlSideLabel.Controls.Add(Me.lblInside)
        Me.pnlSideLabel.Controls.Add(Me.lblAcousticalLevel)
        Me.pnlSideLabel.Controls.Add(Me.lblBeltlinePower)
        Me.pnlSideLabel.Controls.Add(Me.lblSlidingDoorHandedness)
        Me.pnlSideLabel.Controls.Add(Me.lblLocking)
        Me.pnlSideLabel.Location = New System.Drawing.Point(0, 336)
        Me.pnlSideLabel.Name = "pnlSideLabel"
        Me.pnlSideLabel.Size = New System.Drawing.Size(243, 19)
        Me.pnlSideLabel.TabIndex = 157
        '
        'lblSlidingDoorHandedness
        '
        Me.lblSlidingDoorHandedness.AutoSize = True
        Me.lblSlidingDoorHandedness.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlidingDoorHandedness.ForeColor = System.Drawing.Color.Purple
        Me.lblSlidingDoorHandedness.Location = New System.Drawing.Point(102, 3)
        Me.lblSlidingDoorHandedness.Name = "lblSlidingDoorHandedness"
        Me.lblSlidingDoorHandedness.Size = New System.Drawing.Size(15, 13)
        Me.lblSlidingDoorHandedness.TabIndex = 163
        Me.lblSlidingDoorHandedness.Text = "R"
        Me.ToolTip.SetToolTip(Me.lblSlidingDoorHandedness, "Sliding Door Handedness")
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(3, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(158, 15)
        Me.Label79.TabIndex = 3
        Me.Label79.Text = "Panel Type Name:"
        '
        'InsidePanel_2
        '
        Me.InsidePanel_2.BackColor = System.Drawing.Color.White
        Me.InsidePanel_2.BackgroundImage = CType(resources.GetObject("InsidePanel_2.BackgroundImage"), System.Drawing.Image)
        Me.InsidePanel_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.InsidePanel_2.Controls.Add(Me.InsideStackOn_3)
        Me.InsidePanel_2.Controls.Add(Me.InsideStackOn_2)
        Me.InsidePanel_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.InsidePanel_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InsidePanel_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.InsidePanel_2.Location = New System.Drawing.Point(125, 17)
        Me.InsidePanel_2.Name = "InsidePanel_2"
        Me.InsidePanel_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InsidePanel_2.Size = New System.Drawing.Size(118, 72)
        Me.InsidePanel_2.TabIndex = 155
        Me.InsidePanel_2.Tag = "2"
        Me.InsidePanel_2.Visible = False
        '
        'cboTypes
        '
        Me.cboTypes.FormattingEnabled = True
        Me.cboTypes.Location = New System.Drawing.Point(3, 18)
        Me.cboTypes.MaxLength = 20
        Me.cboTypes.Name = "cboTypes"
        Me.cboTypes.Size = New System.Drawing.Size(158, 21)
        Me.cboTypes.TabIndex = 1
        Me.cboTypes.TabStop = False
        '
        'mnuDeleteType
        '
        Me.mnuDeleteType.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuDeleteType.Image = CType(resources.GetObject("mnuDeleteType.Image"), System.Drawing.Image)
        Me.mnuDeleteType.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuDeleteType.Name = "mnuDeleteType"
        Me.mnuDeleteType.Size = New System.Drawing.Size(23, 19)
        Me.mnuDeleteType.Tag = "Delete"
        Me.mnuDeleteType.ToolTipText = "Delete selected panel type(s)"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 19)
        Me.ToolStripButton1.Tag = "Select"
        Me.ToolStripButton1.ToolTipText = "Select all panel types"
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.Black
        Me.Label96.Location = New System.Drawing.Point(3, 42)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(158, 16)
        Me.Label96.TabIndex = 7
        Me.Label96.Text = "Panel Type Description:"
        '
        'txtPanelTypeDescription
        '
        Me.txtPanelTypeDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPanelTypeDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPanelTypeDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPanelTypeDescription.Location = New System.Drawing.Point(3, 61)
        Me.txtPanelTypeDescription.Name = "txtPanelTypeDescription"
        Me.txtPanelTypeDescription.Size = New System.Drawing.Size(158, 20)
        Me.txtPanelTypeDescription.TabIndex = 65
        '
        'btnSavePanelType
        '
        Me.btnSavePanelType.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSavePanelType.Image = CType(resources.GetObject("btnSavePanelType.Image"), System.Drawing.Image)
        Me.btnSavePanelType.ImageTransparentColor = System.Drawing.Color.White
        Me.btnSavePanelType.Name = "btnSavePanelType"
        Me.btnSavePanelType.Size = New System.Drawing.Size(23, 19)
        Me.btnSavePanelType.Tag = "Save"
        Me.btnSavePanelType.ToolTipText = "Save panel type"
        '
        'lblProperties
        '
        Me.lblProperties.BackColor = System.Drawing.Color.Silver
        Me.lblProperties.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProperties.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblProperties.Location = New System.Drawing.Point(0, 0)
        Me.lblProperties.Name = "lblProperties"
        Me.lblProperties.Size = New System.Drawing.Size(158, 16)
        Me.lblProperties.TabIndex = 4
        Me.lblProperties.Text = "Panel Properties:"
        Me.lblProperties.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'mnuRefreshType
        '
        Me.mnuRefreshType.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuRefreshType.Image = CType(resources.GetObject("mnuRefreshType.Image"), System.Drawing.Image)
        Me.mnuRefreshType.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuRefreshType.Name = "mnuRefreshType"
        Me.mnuRefreshType.Size = New System.Drawing.Size(23, 19)
        Me.mnuRefreshType.Tag = "Refresh"
        '
        'ElementPropertyGrid
        '
        Me.ElementPropertyGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ElementPropertyGrid.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ElementPropertyGrid.CommandsDisabledLinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ElementPropertyGrid.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ElementPropertyGrid.LineColor = System.Drawing.SystemColors.ButtonFace
        Me.ElementPropertyGrid.Location = New System.Drawing.Point(0, 16)
        Me.ElementPropertyGrid.Name = "ElementPropertyGrid"
        Me.ElementPropertyGrid.Size = New System.Drawing.Size(158, 300)
        Me.ElementPropertyGrid.TabIndex = 215
        Me.ElementPropertyGrid.ToolbarVisible = False
        Me.ElementPropertyGrid.ViewForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(1, Byte), Integer))
        '
        'PanelPropertyGrid
        '
        Me.PanelPropertyGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelPropertyGrid.BackColor = System.Drawing.Color.LightSteelBlue
        Me.PanelPropertyGrid.CommandsDisabledLinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelPropertyGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelPropertyGrid.LineColor = System.Drawing.SystemColors.ButtonFace
        Me.PanelPropertyGrid.Location = New System.Drawing.Point(0, 16)
        Me.PanelPropertyGrid.Name = "PanelPropertyGrid"
        Me.PanelPropertyGrid.Size = New System.Drawing.Size(158, 300)
        Me.PanelPropertyGrid.TabIndex = 1
        Me.PanelPropertyGrid.ToolbarVisible = False
        Me.PanelPropertyGrid.ViewForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(1, Byte), Integer))
        '
        'c1dtpPanelTypes
        '
        Me.c1dtpPanelTypes.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.c1dtpPanelTypes.Controls.Add(Me.lstTypesList)
        Me.c1dtpPanelTypes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c1dtpPanelTypes.Location = New System.Drawing.Point(0, 0)
        Me.c1dtpPanelTypes.Name = "c1dtpPanelTypes"
        Me.c1dtpPanelTypes.Size = New System.Drawing.Size(158, 315)
        Me.c1dtpPanelTypes.TabBackColor = System.Drawing.Color.Silver
        Me.c1dtpPanelTypes.TabBackColorSelected = System.Drawing.Color.Lime
        Me.c1dtpPanelTypes.TabForeColor = System.Drawing.Color.Black
        Me.c1dtpPanelTypes.TabForeColorSelected = System.Drawing.SystemColors.ControlText
        Me.c1dtpPanelTypes.TabIndex = 0
        Me.c1dtpPanelTypes.Text = "Panel Types"
        '
        'OutsidePanel_0
        '
        Me.OutsidePanel_0.BackColor = System.Drawing.Color.White
        Me.OutsidePanel_0.BackgroundImage = CType(resources.GetObject("OutsidePanel_0.BackgroundImage"), System.Drawing.Image)
        Me.OutsidePanel_0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.OutsidePanel_0.ContextMenuStrip = Me.mnuPopupPanel
        Me.OutsidePanel_0.Controls.Add(Me.lblBeltlinePower2)
        Me.OutsidePanel_0.Controls.Add(Me.lblBeltlinePower1)
        Me.OutsidePanel_0.Controls.Add(Me.MarkOutside_3)
        Me.OutsidePanel_0.Controls.Add(Me.MarkOutside_7)
        Me.OutsidePanel_0.Controls.Add(Me.MarkOutside_2)
        Me.OutsidePanel_0.Controls.Add(Me.MarkOutside_1)
        Me.OutsidePanel_0.Controls.Add(Me.MarkOutside_8)
        Me.OutsidePanel_0.Controls.Add(Me.MarkOutside_4)
        Me.OutsidePanel_0.Controls.Add(Me.MarkOutside_5)
        Me.OutsidePanel_0.Controls.Add(Me.MarkOutside_6)
        Me.OutsidePanel_0.Location = New System.Drawing.Point(0, 94)
        Me.OutsidePanel_0.Name = "OutsidePanel_0"
        Me.OutsidePanel_0.Size = New System.Drawing.Size(118, 216)
        Me.OutsidePanel_0.TabIndex = 5
        Me.OutsidePanel_0.Tag = "0"
        Me.OutsidePanel_0.Visible = False
        '
        'lblBeltlinePower2
        '
        Me.lblBeltlinePower2.BackColor = System.Drawing.Color.Black
        Me.lblBeltlinePower2.Controls.Add(Me.Label137)
        Me.lblBeltlinePower2.Controls.Add(Me.Label138)
        Me.lblBeltlinePower2.Location = New System.Drawing.Point(95, 112)
        Me.lblBeltlinePower2.Name = "lblBeltlinePower2"
        Me.lblBeltlinePower2.Size = New System.Drawing.Size(16, 8)
        Me.lblBeltlinePower2.TabIndex = 157
        '
        'Label137
        '
        Me.Label137.BackColor = System.Drawing.Color.DarkGray
        Me.Label137.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label137.Location = New System.Drawing.Point(10, 2)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(3, 4)
        Me.Label137.TabIndex = 153
        Me.ToolTip.SetToolTip(Me.Label137, "Single Gang")
        '
        'Label138
        '
        Me.Label138.BackColor = System.Drawing.Color.DarkGray
        Me.Label138.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label138.Location = New System.Drawing.Point(2, 2)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(6, 4)
        Me.Label138.TabIndex = 152
        Me.ToolTip.SetToolTip(Me.Label138, "Single Gang")
        '
        'lblBeltlinePower1
        '
        Me.lblBeltlinePower1.BackColor = System.Drawing.Color.Black
        Me.lblBeltlinePower1.Controls.Add(Me.Label135)
        Me.lblBeltlinePower1.Controls.Add(Me.Label136)
        Me.lblBeltlinePower1.Location = New System.Drawing.Point(6, 112)
        Me.lblBeltlinePower1.Name = "lblBeltlinePower1"
        Me.lblBeltlinePower1.Size = New System.Drawing.Size(16, 8)
        Me.lblBeltlinePower1.TabIndex = 156
        '
        'Label135
        '
        Me.Label135.BackColor = System.Drawing.Color.DarkGray
        Me.Label135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label135.Location = New System.Drawing.Point(10, 2)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(3, 4)
        Me.Label135.TabIndex = 153
        Me.ToolTip.SetToolTip(Me.Label135, "Single Gang")
        '
        'Label136
        '
        Me.Label136.BackColor = System.Drawing.Color.DarkGray
        Me.Label136.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label136.Location = New System.Drawing.Point(2, 2)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(6, 4)
        Me.Label136.TabIndex = 152
        Me.ToolTip.SetToolTip(Me.Label136, "Single Gang")
        '
        'MarkOutside_3
        '
        Me.MarkOutside_3.BackColor = System.Drawing.Color.Black
        Me.MarkOutside_3.Location = New System.Drawing.Point(4, 144)
        Me.MarkOutside_3.Name = "MarkOutside_3"
        Me.MarkOutside_3.Size = New System.Drawing.Size(4, 1)
        Me.MarkOutside_3.TabIndex = 10
        '
        'MarkOutside_7
        '
        Me.MarkOutside_7.BackColor = System.Drawing.Color.Black
        Me.MarkOutside_7.Location = New System.Drawing.Point(4, 48)
        Me.MarkOutside_7.Name = "MarkOutside_7"
        Me.MarkOutside_7.Size = New System.Drawing.Size(4, 1)
        Me.MarkOutside_7.TabIndex = 9
        '
        'MarkOutside_2
        '
        Me.MarkOutside_2.BackColor = System.Drawing.Color.Black
        Me.MarkOutside_2.Location = New System.Drawing.Point(4, 168)
        Me.MarkOutside_2.Name = "MarkOutside_2"
        Me.MarkOutside_2.Size = New System.Drawing.Size(4, 1)
        Me.MarkOutside_2.TabIndex = 8
        '
        'MarkOutside_1
        '
        Me.MarkOutside_1.BackColor = System.Drawing.Color.Black
        Me.MarkOutside_1.Location = New System.Drawing.Point(4, 192)
        Me.MarkOutside_1.Name = "MarkOutside_1"
        Me.MarkOutside_1.Size = New System.Drawing.Size(4, 1)
        Me.MarkOutside_1.TabIndex = 7
        '
        'MarkOutside_8
        '
        Me.MarkOutside_8.BackColor = System.Drawing.Color.Black
        Me.MarkOutside_8.Location = New System.Drawing.Point(4, 24)
        Me.MarkOutside_8.Name = "MarkOutside_8"
        Me.MarkOutside_8.Size = New System.Drawing.Size(4, 1)
        Me.MarkOutside_8.TabIndex = 6
        '
        'MarkOutside_4
        '
        Me.MarkOutside_4.BackColor = System.Drawing.Color.Black
        Me.MarkOutside_4.Location = New System.Drawing.Point(4, 120)
        Me.MarkOutside_4.Name = "MarkOutside_4"
        Me.MarkOutside_4.Size = New System.Drawing.Size(4, 1)
        Me.MarkOutside_4.TabIndex = 5
        '
        'MarkOutside_5
        '
        Me.MarkOutside_5.BackColor = System.Drawing.Color.Black
        Me.MarkOutside_5.Location = New System.Drawing.Point(4, 96)
        Me.MarkOutside_5.Name = "MarkOutside_5"
        Me.MarkOutside_5.Size = New System.Drawing.Size(4, 1)
        Me.MarkOutside_5.TabIndex = 4
        '
        'btnPreviewPanelType
        '
        Me.btnPreviewPanelType.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPreviewPanelType.Image = CType(resources.GetObject("btnPreviewPanelType.Image"), System.Drawing.Image)
        Me.btnPreviewPanelType.ImageTransparentColor = System.Drawing.Color.White
        Me.btnPreviewPanelType.Name = "btnPreviewPanelType"
        Me.btnPreviewPanelType.Size = New System.Drawing.Size(23, 19)
        Me.btnPreviewPanelType.Tag = "Preview"
        Me.btnPreviewPanelType.ToolTipText = "Preview Panel Type(s)"
        '
        'c1dtpProperties
        '
        Me.c1dtpProperties.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.c1dtpProperties.Controls.Add(Me.lblProperties)
        Me.c1dtpProperties.Controls.Add(Me.ElementPropertyGrid)
        Me.c1dtpProperties.Controls.Add(Me.PanelPropertyGrid)
        Me.c1dtpProperties.Controls.Add(Me.ToptrimPropertyGrid)
        Me.c1dtpProperties.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c1dtpProperties.Location = New System.Drawing.Point(0, 0)
        Me.c1dtpProperties.Name = "c1dtpProperties"
        Me.c1dtpProperties.Size = New System.Drawing.Size(158, 315)
        Me.c1dtpProperties.TabBackColor = System.Drawing.Color.Silver
        Me.c1dtpProperties.TabBackColorSelected = System.Drawing.Color.Lime
        Me.c1dtpProperties.TabForeColor = System.Drawing.Color.Black
        Me.c1dtpProperties.TabIndex = 1
        Me.c1dtpProperties.Text = "Properties"
        '
        'ToptrimPropertyGrid
        '
        Me.ToptrimPropertyGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ToptrimPropertyGrid.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ToptrimPropertyGrid.CommandsDisabledLinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ToptrimPropertyGrid.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToptrimPropertyGrid.LineColor = System.Drawing.SystemColors.ButtonFace
        Me.ToptrimPropertyGrid.Location = New System.Drawing.Point(0, 16)
        Me.ToptrimPropertyGrid.Name = "ToptrimPropertyGrid"
        Me.ToptrimPropertyGrid.Size = New System.Drawing.Size(158, 300)
        Me.ToptrimPropertyGrid.TabIndex = 223
        Me.ToptrimPropertyGrid.ToolbarVisible = False
        Me.ToptrimPropertyGrid.ViewForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(1, Byte), Integer))
        '
        'OutsidePanel_2
        '
        Me.OutsidePanel_2.BackColor = System.Drawing.Color.White
        Me.OutsidePanel_2.BackgroundImage = CType(resources.GetObject("OutsidePanel_2.BackgroundImage"), System.Drawing.Image)
        Me.OutsidePanel_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.OutsidePanel_2.Controls.Add(Me.OutsideStackOn_2)
        Me.OutsidePanel_2.Controls.Add(Me.OutsideStackOn_3)
        Me.OutsidePanel_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.OutsidePanel_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutsidePanel_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OutsidePanel_2.Location = New System.Drawing.Point(0, 17)
        Me.OutsidePanel_2.Name = "OutsidePanel_2"
        Me.OutsidePanel_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OutsidePanel_2.Size = New System.Drawing.Size(118, 72)
        Me.OutsidePanel_2.TabIndex = 151
        Me.OutsidePanel_2.Tag = "2"
        Me.OutsidePanel_2.Visible = False
        '
        'OutsidePanel_raceway
        '
        Me.OutsidePanel_raceway.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.OutsidePanel_raceway.BackColor = System.Drawing.Color.White
        Me.OutsidePanel_raceway.BackgroundImage = CType(resources.GetObject("OutsidePanel_raceway.BackgroundImage"), System.Drawing.Image)
        Me.OutsidePanel_raceway.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.OutsidePanel_raceway.Controls.Add(Me.bRacewayPower2)
        Me.OutsidePanel_raceway.Controls.Add(Me.bRacewayPower1)
        Me.OutsidePanel_raceway.Controls.Add(Me.lblSingleGang_0)
        Me.OutsidePanel_raceway.Controls.Add(Me.imgKnockouts_1)
        Me.OutsidePanel_raceway.Controls.Add(Me.lblCover_Outside)
        Me.OutsidePanel_raceway.Controls.Add(Me.lblRacewayPower_0)
        Me.OutsidePanel_raceway.Controls.Add(Me.imgKnockouts_0)
        Me.OutsidePanel_raceway.Cursor = System.Windows.Forms.Cursors.Default
        Me.OutsidePanel_raceway.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutsidePanel_raceway.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OutsidePanel_raceway.Location = New System.Drawing.Point(0, 310)
        Me.OutsidePanel_raceway.Name = "OutsidePanel_raceway"
        Me.OutsidePanel_raceway.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OutsidePanel_raceway.Size = New System.Drawing.Size(118, 26)
        Me.OutsidePanel_raceway.TabIndex = 149
        '
        'bRacewayPower2
        '
        Me.bRacewayPower2.BackColor = System.Drawing.Color.Black
        Me.bRacewayPower2.Controls.Add(Me.Label133)
        Me.bRacewayPower2.Controls.Add(Me.Label134)
        Me.bRacewayPower2.Location = New System.Drawing.Point(95, 0)
        Me.bRacewayPower2.Name = "bRacewayPower2"
        Me.bRacewayPower2.Size = New System.Drawing.Size(16, 8)
        Me.bRacewayPower2.TabIndex = 156
        '
        'Label133
        '
        Me.Label133.BackColor = System.Drawing.Color.DarkGray
        Me.Label133.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label133.Location = New System.Drawing.Point(10, 2)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(3, 4)
        Me.Label133.TabIndex = 153
        Me.ToolTip.SetToolTip(Me.Label133, "Single Gang")
        '
        'Label134
        '
        Me.Label134.BackColor = System.Drawing.Color.DarkGray
        Me.Label134.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label134.Location = New System.Drawing.Point(2, 2)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(6, 4)
        Me.Label134.TabIndex = 152
        Me.ToolTip.SetToolTip(Me.Label134, "Single Gang")
        '
        'bRacewayPower1
        '
        Me.bRacewayPower1.BackColor = System.Drawing.Color.Black
        Me.bRacewayPower1.Controls.Add(Me.Label131)
        Me.bRacewayPower1.Controls.Add(Me.Label132)
        Me.bRacewayPower1.Location = New System.Drawing.Point(6, 0)
        Me.bRacewayPower1.Name = "bRacewayPower1"
        Me.bRacewayPower1.Size = New System.Drawing.Size(16, 8)
        Me.bRacewayPower1.TabIndex = 155
        '
        'Label131
        '
        Me.Label131.BackColor = System.Drawing.Color.DarkGray
        Me.Label131.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label131.Location = New System.Drawing.Point(10, 2)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(3, 4)
        Me.Label131.TabIndex = 153
        Me.ToolTip.SetToolTip(Me.Label131, "Single Gang")
        '
        'Label132
        '
        Me.Label132.BackColor = System.Drawing.Color.DarkGray
        Me.Label132.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label132.Location = New System.Drawing.Point(2, 2)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(6, 4)
        Me.Label132.TabIndex = 152
        Me.ToolTip.SetToolTip(Me.Label132, "Single Gang")
        '
        'lblSingleGang_0
        '
        Me.lblSingleGang_0.BackColor = System.Drawing.Color.Black
        Me.lblSingleGang_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSingleGang_0.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblSingleGang_0.Location = New System.Drawing.Point(54, 4)
        Me.lblSingleGang_0.Name = "lblSingleGang_0"
        Me.lblSingleGang_0.Size = New System.Drawing.Size(10, 16)
        Me.lblSingleGang_0.TabIndex = 150
        Me.ToolTip.SetToolTip(Me.lblSingleGang_0, "Single Gang")
        Me.lblSingleGang_0.Visible = False
        '
        'imgKnockouts_1
        '
        Me.imgKnockouts_1.BackColor = System.Drawing.Color.Transparent
        Me.imgKnockouts_1.Image = CType(resources.GetObject("imgKnockouts_1.Image"), System.Drawing.Image)
        Me.imgKnockouts_1.Location = New System.Drawing.Point(95, 4)
        Me.imgKnockouts_1.Name = "imgKnockouts_1"
        Me.imgKnockouts_1.Size = New System.Drawing.Size(16, 16)
        Me.imgKnockouts_1.TabIndex = 3
        Me.ToolTip.SetToolTip(Me.imgKnockouts_1, "Knockouts")
        '
        'imgKnockouts_0
        '
        Me.imgKnockouts_0.BackColor = System.Drawing.Color.Transparent
        Me.imgKnockouts_0.Image = CType(resources.GetObject("imgKnockouts_0.Image"), System.Drawing.Image)
        Me.imgKnockouts_0.Location = New System.Drawing.Point(6, 4)
        Me.imgKnockouts_0.Name = "imgKnockouts_0"
        Me.imgKnockouts_0.Size = New System.Drawing.Size(16, 16)
        Me.imgKnockouts_0.TabIndex = 2
        Me.ToolTip.SetToolTip(Me.imgKnockouts_0, "Knockouts")
        '
        'btnOpenPanelType
        '
        Me.btnOpenPanelType.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnOpenPanelType.Image = CType(resources.GetObject("btnOpenPanelType.Image"), System.Drawing.Image)
        Me.btnOpenPanelType.ImageTransparentColor = System.Drawing.Color.White
        Me.btnOpenPanelType.Name = "btnOpenPanelType"
        Me.btnOpenPanelType.Size = New System.Drawing.Size(23, 19)
        Me.btnOpenPanelType.Tag = "Open"
        Me.btnOpenPanelType.ToolTipText = "Open selected panel type"
        '
        'pnlType
        '
        Me.pnlType.BackColor = System.Drawing.Color.White
        Me.pnlType.Controls.Add(Me.pnlTopCap)
        Me.pnlType.Controls.Add(Me.pnlSideLabel)
        Me.pnlType.Controls.Add(Me.OutsidePanel_2)
        Me.pnlType.Controls.Add(Me.OutsidePanel_raceway)
        Me.pnlType.Controls.Add(Me.InsidePanel_2)
        Me.pnlType.Controls.Add(Me.InsidePanel_raceway)
        Me.pnlType.Controls.Add(Me.InsidePanel_1)
        Me.pnlType.Controls.Add(Me.InsidePanel_0)
        Me.pnlType.Controls.Add(Me.OutsidePanel_1)
        Me.pnlType.Controls.Add(Me.OutsidePanel_0)
        Me.pnlType.Location = New System.Drawing.Point(9, 70)
        Me.pnlType.Name = "pnlType"
        Me.pnlType.Size = New System.Drawing.Size(243, 355)
        Me.pnlType.TabIndex = 88
        '
        'InsidePanel_raceway
        '
        Me.InsidePanel_raceway.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.InsidePanel_raceway.BackColor = System.Drawing.Color.White
        Me.InsidePanel_raceway.BackgroundImage = CType(resources.GetObject("InsidePanel_raceway.BackgroundImage"), System.Drawing.Image)
        Me.InsidePanel_raceway.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.InsidePanel_raceway.Controls.Add(Me.bRacewayPower4)
        Me.InsidePanel_raceway.Controls.Add(Me.bRacewayPower3)
        Me.InsidePanel_raceway.Controls.Add(Me.lblSingleGang_1)
        Me.InsidePanel_raceway.Controls.Add(Me.imgKnockouts_2)
        Me.InsidePanel_raceway.Controls.Add(Me.imgKnockouts_3)
        Me.InsidePanel_raceway.Controls.Add(Me.lblCover_Inside)
        Me.InsidePanel_raceway.Controls.Add(Me.lblRacewayPower_1)
        Me.InsidePanel_raceway.Cursor = System.Windows.Forms.Cursors.Default
        Me.InsidePanel_raceway.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InsidePanel_raceway.ForeColor = System.Drawing.SystemColors.WindowText
        Me.InsidePanel_raceway.Location = New System.Drawing.Point(125, 310)
        Me.InsidePanel_raceway.Name = "InsidePanel_raceway"
        Me.InsidePanel_raceway.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InsidePanel_raceway.Size = New System.Drawing.Size(118, 26)
        Me.InsidePanel_raceway.TabIndex = 148
        '
        'bRacewayPower4
        '
        Me.bRacewayPower4.BackColor = System.Drawing.Color.Black
        Me.bRacewayPower4.Controls.Add(Me.Label102)
        Me.bRacewayPower4.Controls.Add(Me.Label103)
        Me.bRacewayPower4.Location = New System.Drawing.Point(95, 0)
        Me.bRacewayPower4.Name = "bRacewayPower4"
        Me.bRacewayPower4.Size = New System.Drawing.Size(16, 8)
        Me.bRacewayPower4.TabIndex = 155
        '
        'Label102
        '
        Me.Label102.BackColor = System.Drawing.Color.DarkGray
        Me.Label102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label102.Location = New System.Drawing.Point(10, 2)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(3, 4)
        Me.Label102.TabIndex = 153
        Me.ToolTip.SetToolTip(Me.Label102, "Single Gang")
        '
        'Label103
        '
        Me.Label103.BackColor = System.Drawing.Color.DarkGray
        Me.Label103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label103.Location = New System.Drawing.Point(2, 2)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(6, 4)
        Me.Label103.TabIndex = 152
        Me.ToolTip.SetToolTip(Me.Label103, "Single Gang")
        '
        'bRacewayPower3
        '
        Me.bRacewayPower3.BackColor = System.Drawing.Color.Black
        Me.bRacewayPower3.Controls.Add(Me.Label101)
        Me.bRacewayPower3.Controls.Add(Me.Label100)
        Me.bRacewayPower3.Location = New System.Drawing.Point(6, 0)
        Me.bRacewayPower3.Name = "bRacewayPower3"
        Me.bRacewayPower3.Size = New System.Drawing.Size(16, 8)
        Me.bRacewayPower3.TabIndex = 154
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.DarkGray
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label101.Location = New System.Drawing.Point(10, 2)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(3, 4)
        Me.Label101.TabIndex = 153
        Me.ToolTip.SetToolTip(Me.Label101, "Single Gang")
        '
        'Label100
        '
        Me.Label100.BackColor = System.Drawing.Color.DarkGray
        Me.Label100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label100.Location = New System.Drawing.Point(2, 2)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(6, 4)
        Me.Label100.TabIndex = 152
        Me.ToolTip.SetToolTip(Me.Label100, "Single Gang")
        '
        'lblSingleGang_1
        '
        Me.lblSingleGang_1.BackColor = System.Drawing.Color.Black
        Me.lblSingleGang_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSingleGang_1.Location = New System.Drawing.Point(54, 4)
        Me.lblSingleGang_1.Name = "lblSingleGang_1"
        Me.lblSingleGang_1.Size = New System.Drawing.Size(10, 16)
        Me.lblSingleGang_1.TabIndex = 151
        Me.ToolTip.SetToolTip(Me.lblSingleGang_1, "Single Gang")
        Me.lblSingleGang_1.Visible = False
        '
        'imgKnockouts_2
        '
        Me.imgKnockouts_2.BackColor = System.Drawing.Color.Transparent
        Me.imgKnockouts_2.Image = CType(resources.GetObject("imgKnockouts_2.Image"), System.Drawing.Image)
        Me.imgKnockouts_2.Location = New System.Drawing.Point(6, 4)
        Me.imgKnockouts_2.Name = "imgKnockouts_2"
        Me.imgKnockouts_2.Size = New System.Drawing.Size(16, 16)
        Me.imgKnockouts_2.TabIndex = 3
        Me.ToolTip.SetToolTip(Me.imgKnockouts_2, "Knockouts")
        '
        'imgKnockouts_3
        '
        Me.imgKnockouts_3.BackColor = System.Drawing.Color.Transparent
        Me.imgKnockouts_3.Image = CType(resources.GetObject("imgKnockouts_3.Image"), System.Drawing.Image)
        Me.imgKnockouts_3.Location = New System.Drawing.Point(95, 4)
        Me.imgKnockouts_3.Name = "imgKnockouts_3"
        Me.imgKnockouts_3.Size = New System.Drawing.Size(16, 16)
        Me.imgKnockouts_3.TabIndex = 4
        Me.ToolTip.SetToolTip(Me.imgKnockouts_3, "Knockouts")
        '
        'InsidePanel_1
        '
        Me.InsidePanel_1.BackColor = System.Drawing.Color.White
        Me.InsidePanel_1.BackgroundImage = CType(resources.GetObject("InsidePanel_1.BackgroundImage"), System.Drawing.Image)
        Me.InsidePanel_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.InsidePanel_1.Controls.Add(Me.InsideStackOn_0)
        Me.InsidePanel_1.Controls.Add(Me.InsideStackOn_1)
        Me.InsidePanel_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.InsidePanel_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InsidePanel_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.InsidePanel_1.Location = New System.Drawing.Point(125, 52)
        Me.InsidePanel_1.Name = "InsidePanel_1"
        Me.InsidePanel_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InsidePanel_1.Size = New System.Drawing.Size(118, 72)
        Me.InsidePanel_1.TabIndex = 156
        Me.InsidePanel_1.Tag = "1"
        Me.InsidePanel_1.Visible = False
        '
        'InsidePanel_0
        '
        Me.InsidePanel_0.BackColor = System.Drawing.Color.White
    End Sub

End Class
