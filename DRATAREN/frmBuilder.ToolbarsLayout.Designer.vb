Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuilder))
        Me.mnuCatalogView.ToolTipText = "Catalog View"
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(155, 6)
        Me.mnuOnTop.Image = CType(resources.GetObject("mnuOnTop.Image"), System.Drawing.Image)
        Me.mnuOnTop.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuOnTop.Name = "mnuOnTop"
        Me.mnuOnTop.Size = New System.Drawing.Size(158, 22)
        Me.mnuOnTop.Tag = "OnTop"
        Me.mnuOnTop.Text = "Always On Top"
        Me.mnuOnTop.ToolTipText = "Always On Top"
        Me.mnuStatusbar.Image = CType(resources.GetObject("mnuStatusbar.Image"), System.Drawing.Image)
        Me.mnuStatusbar.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuStatusbar.Name = "mnuStatusbar"
        Me.mnuStatusbar.Size = New System.Drawing.Size(158, 22)
        Me.mnuStatusbar.Tag = "Statusbar"
        Me.mnuStatusbar.Text = "Show Status Bar"
        Me.mnuStatusbar.ToolTipText = "Show Status Bar"
        Me.mnuShowTip.Checked = True
        Me.mnuShowTip.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuShowTip.Image = CType(resources.GetObject("mnuShowTip.Image"), System.Drawing.Image)
        Me.mnuShowTip.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuShowTip.Name = "mnuShowTip"
        Me.mnuShowTip.Size = New System.Drawing.Size(158, 22)
        Me.mnuShowTip.Text = "Show Tool Tip"
        Me.mnuShowTip.ToolTipText = "Show Tool Tips"
        Me.mnuShowTopView.Image = CType(resources.GetObject("mnuShowTopView.Image"), System.Drawing.Image)
        Me.mnuShowTopView.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuShowTopView.Name = "mnuShowTopView"
        Me.mnuShowTopView.Size = New System.Drawing.Size(158, 22)
        Me.mnuShowTopView.Tag = "TopView"
        Me.mnuShowTopView.Text = "Show Top View"
        Me.mnuShowTopView.ToolTipText = "Show both sides of base storages"
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(155, 6)
        Me.mnuPath.Image = CType(resources.GetObject("mnuPath.Image"), System.Drawing.Image)
        Me.mnuPath.Name = "mnuPath"
        Me.mnuPath.Size = New System.Drawing.Size(158, 22)
        Me.mnuPath.Tag = "Path"
        Me.mnuPath.Text = "Project Path"
        Me.mnuPath.ToolTipText = "Project Path"
        Me.menuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpAbout})
        Me.menuHelp.Name = "menuHelp"
        Me.menuHelp.Size = New System.Drawing.Size(44, 20)
        Me.menuHelp.Text = "&Help"
        Me.mnuHelpAbout.Image = CType(resources.GetObject("mnuHelpAbout.Image"), System.Drawing.Image)
        Me.mnuHelpAbout.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuHelpAbout.Name = "mnuHelpAbout"
        Me.mnuHelpAbout.Size = New System.Drawing.Size(107, 22)
        Me.mnuHelpAbout.Tag = "About"
        Me.mnuHelpAbout.Text = "About"
        Me.mnuHelpAbout.ToolTipText = "About"
        Me.mnuToolBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlbNew, Me.tblOpen, Me.ToolStripSeparator11, Me.tblsave, Me.tblSaveAs, Me.ToolStripSeparator19, Me.tbFlipBackFront, Me.ToolStripSeparator6, Me.tblCatalogView, Me.ToolStripSeparator8, Me.tblOnTop, Me.tblStatusBar, Me.btToolTip, Me.tblShowTopView, Me.ToolStripSeparator13, Me.tblRefresh, Me.tblHelp, Me.tblClose})
        Me.mnuToolBar.Location = New System.Drawing.Point(0, 24)
        Me.mnuToolBar.Name = "mnuToolBar"
        Me.mnuToolBar.Size = New System.Drawing.Size(1036, 25)
        Me.mnuToolBar.TabIndex = 57
        Me.tlbNew.AutoSize = False
        Me.tlbNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbNew.Image = CType(resources.GetObject("tlbNew.Image"), System.Drawing.Image)
        Me.tlbNew.ImageTransparentColor = System.Drawing.Color.White
        Me.tlbNew.Name = "tlbNew"
        Me.tlbNew.Size = New System.Drawing.Size(22, 22)
        Me.tlbNew.Tag = "New"
        Me.tlbNew.ToolTipText = "New"
        Me.tblOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tblOpen.Image = CType(resources.GetObject("tblOpen.Image"), System.Drawing.Image)
        Me.tblOpen.ImageTransparentColor = System.Drawing.Color.White
        Me.tblOpen.Name = "tblOpen"
        Me.tblOpen.Size = New System.Drawing.Size(23, 22)
        Me.tblOpen.Tag = "Open"
        Me.tblOpen.ToolTipText = "Open "
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        Me.tblsave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tblsave.Image = CType(resources.GetObject("tblsave.Image"), System.Drawing.Image)
        Me.tblsave.ImageTransparentColor = System.Drawing.Color.White
        Me.tblsave.Name = "tblsave"
        Me.tblsave.Size = New System.Drawing.Size(23, 22)
        Me.tblsave.Tag = "Save"
        Me.tblsave.ToolTipText = "Save"
        Me.tblSaveAs.BackColor = System.Drawing.Color.Transparent
        Me.tblSaveAs.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tblSaveAs.Image = CType(resources.GetObject("tblSaveAs.Image"), System.Drawing.Image)
        Me.tblSaveAs.ImageTransparentColor = System.Drawing.Color.White
        Me.tblSaveAs.Name = "tblSaveAs"
        Me.tblSaveAs.Size = New System.Drawing.Size(23, 22)
        Me.tblSaveAs.Tag = "SaveAs"
        Me.tblSaveAs.Text = "ToolStripButton1"
        Me.tblSaveAs.ToolTipText = "Save As"
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 25)
        Me.tbFlipBackFront.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbFlipBackFront.Image = CType(resources.GetObject("tbFlipBackFront.Image"), System.Drawing.Image)
        Me.tbFlipBackFront.ImageTransparentColor = System.Drawing.Color.White
        Me.tbFlipBackFront.Name = "tbFlipBackFront"
        Me.tbFlipBackFront.Size = New System.Drawing.Size(23, 22)
        Me.tbFlipBackFront.Tag = "Flip"
        Me.tbFlipBackFront.ToolTipText = "Flip Horizontal"
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        Me.tblCatalogView.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tblCatalogView.Image = CType(resources.GetObject("tblCatalogView.Image"), System.Drawing.Image)
        Me.tblCatalogView.ImageTransparentColor = System.Drawing.Color.White
        Me.tblCatalogView.Name = "tblCatalogView"
        Me.tblCatalogView.Size = New System.Drawing.Size(23, 22)
        Me.tblCatalogView.Tag = "Catalog"
        Me.tblCatalogView.ToolTipText = "Catalog View"
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        Me.tblOnTop.Checked = True
        Me.tblOnTop.CheckOnClick = True
        Me.tblOnTop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tblOnTop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tblOnTop.Image = CType(resources.GetObject("tblOnTop.Image"), System.Drawing.Image)
        Me.tblOnTop.ImageTransparentColor = System.Drawing.Color.White
        Me.tblOnTop.Name = "tblOnTop"
        Me.tblOnTop.Size = New System.Drawing.Size(23, 22)
        Me.tblOnTop.Tag = "OnTop"
        Me.tblOnTop.ToolTipText = "Always on Top"
        Me.tblStatusBar.Checked = True
        Me.tblStatusBar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tblStatusBar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tblStatusBar.Image = CType(resources.GetObject("tblStatusBar.Image"), System.Drawing.Image)
        Me.tblStatusBar.ImageTransparentColor = System.Drawing.Color.White
        Me.tblStatusBar.Name = "tblStatusBar"
        Me.tblStatusBar.Size = New System.Drawing.Size(23, 22)
        Me.tblStatusBar.Tag = "Status"
        Me.tblStatusBar.ToolTipText = "Show Status Bar"
        Me.btToolTip.Checked = True
        Me.btToolTip.CheckState = System.Windows.Forms.CheckState.Checked
        Me.btToolTip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btToolTip.Image = CType(resources.GetObject("btToolTip.Image"), System.Drawing.Image)
        Me.btToolTip.ImageTransparentColor = System.Drawing.Color.White
        Me.btToolTip.Name = "btToolTip"
        Me.btToolTip.Size = New System.Drawing.Size(23, 22)
        Me.btToolTip.ToolTipText = "Tool Tips"
        Me.tblShowTopView.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tblShowTopView.Image = CType(resources.GetObject("tblShowTopView.Image"), System.Drawing.Image)
        Me.tblShowTopView.ImageTransparentColor = System.Drawing.Color.White
        Me.tblShowTopView.Name = "tblShowTopView"
        Me.tblShowTopView.Size = New System.Drawing.Size(23, 22)
        Me.tblShowTopView.Tag = "TopView"
        Me.tblShowTopView.ToolTipText = "Show Top View"
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 25)
        Me.tblRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tblRefresh.Image = CType(resources.GetObject("tblRefresh.Image"), System.Drawing.Image)
        Me.tblRefresh.ImageTransparentColor = System.Drawing.Color.White
        Me.tblRefresh.Name = "tblRefresh"
        Me.tblRefresh.Size = New System.Drawing.Size(23, 22)
        Me.tblRefresh.Tag = "Refresh"
        Me.tblRefresh.ToolTipText = "Refresh"
        Me.tblRefresh.Visible = False
        Me.tblHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tblHelp.Image = CType(resources.GetObject("tblHelp.Image"), System.Drawing.Image)
        Me.tblHelp.ImageTransparentColor = System.Drawing.Color.White
        Me.tblHelp.Name = "tblHelp"
        Me.tblHelp.Size = New System.Drawing.Size(23, 22)
        Me.tblHelp.Tag = "About"
        Me.tblHelp.ToolTipText = "About"
        Me.tblClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tblClose.Image = CType(resources.GetObject("tblClose.Image"), System.Drawing.Image)
        Me.tblClose.ImageTransparentColor = System.Drawing.Color.White
        Me.tblClose.Name = "tblClose"
        Me.tblClose.Size = New System.Drawing.Size(23, 22)
        Me.tblClose.Tag = "Close"
        Me.tblClose.ToolTipText = "Close "
        Me.C1DockingTab_Design.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.C1DockingTab_Design.CaptionText = "Beside Storage"
        Me.C1DockingTab_Design.Controls.Add(Me.pnlType)
        Me.C1DockingTab_Design.Controls.Add(Me.pnlDesign)
        Me.C1DockingTab_Design.Location = New System.Drawing.Point(1, 0)
        Me.C1DockingTab_Design.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.C1DockingTab_Design.Name = "C1DockingTab_Design"
        Me.C1DockingTab_Design.Size = New System.Drawing.Size(259, 692)
        Me.C1DockingTab_Design.TabIndex = 0
        Me.C1DockingTab_Design.TabStop = False
        Me.C1DockingTab_Design.Text = "     Design"
        Me.ToolTip.SetToolTip(Me.C1DockingTab_Design, "Beside Storage")
        Me.pnlType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlType.Controls.Add(Me.cboTypes)
        Me.pnlType.Controls.Add(Me.Label48)
        Me.pnlType.Controls.Add(Me.Label46)
        Me.pnlType.Controls.Add(Me.txtDescription)
        Me.pnlType.Controls.Add(Me.tlbPanelType)
        Me.pnlType.Location = New System.Drawing.Point(1, 22)
        Me.pnlType.Name = "pnlType"
        Me.pnlType.Size = New System.Drawing.Size(256, 83)
        Me.pnlType.TabIndex = 101
        Me.cboTypes.FormattingEnabled = True
        Me.cboTypes.Location = New System.Drawing.Point(68, 6)
        Me.cboTypes.MaxLength = 20
        Me.cboTypes.Name = "cboTypes"
        Me.cboTypes.Size = New System.Drawing.Size(179, 21)
        Me.cboTypes.TabIndex = 94
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(2, 34)
        Me.Label48.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(63, 13)
        Me.Label48.TabIndex = 93
        Me.Label48.Text = "Description:"
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(2, 9)
        Me.Label46.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(65, 13)
        Me.Label46.TabIndex = 89
        Me.Label46.Text = "Type Name:"
        Me.txtDescription.Location = New System.Drawing.Point(68, 30)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(179, 20)
        Me.txtDescription.TabIndex = 95
        Me.tlbPanelType.AutoSize = False
        Me.tlbPanelType.Dock = System.Windows.Forms.DockStyle.None
        Me.tlbPanelType.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSavePanelType, Me.btnNewType, Me.btnOpenPanelType, Me.btnSelectAll, Me.mnuDeleteType, Me.mnuRefreshType})
        Me.tlbPanelType.Location = New System.Drawing.Point(-1, 53)
        Me.tlbPanelType.Name = "tlbPanelType"
        Me.tlbPanelType.Size = New System.Drawing.Size(250, 25)
        Me.tlbPanelType.TabIndex = 92
        Me.btnSavePanelType.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSavePanelType.Image = CType(resources.GetObject("btnSavePanelType.Image"), System.Drawing.Image)
        Me.btnSavePanelType.ImageTransparentColor = System.Drawing.Color.White
        Me.btnSavePanelType.Name = "btnSavePanelType"
        Me.btnSavePanelType.Size = New System.Drawing.Size(23, 22)
        Me.btnSavePanelType.Tag = "Save"
        Me.btnSavePanelType.ToolTipText = "Save"
        Me.btnNewType.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNewType.Image = CType(resources.GetObject("btnNewType.Image"), System.Drawing.Image)
        Me.btnNewType.ImageTransparentColor = System.Drawing.Color.White
        Me.btnNewType.Name = "btnNewType"
        Me.btnNewType.Size = New System.Drawing.Size(23, 22)
        Me.btnNewType.Tag = "New"
        Me.btnNewType.ToolTipText = "New"
        Me.btnOpenPanelType.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnOpenPanelType.Image = CType(resources.GetObject("btnOpenPanelType.Image"), System.Drawing.Image)
        Me.btnOpenPanelType.ImageTransparentColor = System.Drawing.Color.White
        Me.btnOpenPanelType.Name = "btnOpenPanelType"
        Me.btnOpenPanelType.Size = New System.Drawing.Size(23, 22)
        Me.btnOpenPanelType.Tag = "Open"
        Me.btnOpenPanelType.ToolTipText = "Open"
        Me.btnOpenPanelType.Visible = False
        Me.btnSelectAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSelectAll.Image = CType(resources.GetObject("btnSelectAll.Image"), System.Drawing.Image)
        Me.btnSelectAll.ImageTransparentColor = System.Drawing.Color.White
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(23, 22)
        Me.btnSelectAll.Tag = "Select"
        Me.btnSelectAll.ToolTipText = "Select All"
        Me.btnSelectAll.Visible = False
        Me.mnuDeleteType.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuDeleteType.Image = CType(resources.GetObject("mnuDeleteType.Image"), System.Drawing.Image)
        Me.mnuDeleteType.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuDeleteType.Name = "mnuDeleteType"
        Me.mnuDeleteType.Size = New System.Drawing.Size(23, 22)
        Me.mnuDeleteType.Tag = "Delete"
        Me.mnuDeleteType.ToolTipText = "Delete"
        Me.mnuDeleteType.Visible = False
        Me.mnuRefreshType.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuRefreshType.Image = CType(resources.GetObject("mnuRefreshType.Image"), System.Drawing.Image)
        Me.mnuRefreshType.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuRefreshType.Name = "mnuRefreshType"
        Me.mnuRefreshType.Size = New System.Drawing.Size(23, 22)
        Me.mnuRefreshType.Tag = "Refresh"
        Me.mnuRefreshType.ToolTipText = "Refresh"
        Me.mnuRefreshType.Visible = False
        Me.pnlDesign.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDesign.Controls.Add(Me.tabctrlDesign)
        Me.pnlDesign.Location = New System.Drawing.Point(1, 106)
        Me.pnlDesign.Name = "pnlDesign"
        Me.pnlDesign.Size = New System.Drawing.Size(256, 583)
        Me.pnlDesign.TabIndex = 66
        Me.tabctrlDesign.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tabctrlDesign.Controls.Add(Me.tabBaseUnit)
        Me.tabctrlDesign.Controls.Add(Me.tabTop)
        Me.tabctrlDesign.Controls.Add(Me.tabStanchionKit)
        Me.tabctrlDesign.Controls.Add(Me.tabOverhead)
        Me.tabctrlDesign.Location = New System.Drawing.Point(1, 1)
        Me.tabctrlDesign.Name = "tabctrlDesign"
        Me.tabctrlDesign.Padding = New System.Drawing.Point(2, 3)
        Me.tabctrlDesign.SelectedIndex = 0
        Me.tabctrlDesign.ShowToolTips = True
        Me.tabctrlDesign.Size = New System.Drawing.Size(254, 580)
        Me.tabctrlDesign.TabIndex = 65
        Me.tabBaseUnit.BackColor = System.Drawing.Color.White
        Me.tabBaseUnit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabBaseUnit.Controls.Add(Me.GroupBox1)
        Me.tabBaseUnit.Controls.Add(Me.GroupBox2)
        Me.tabBaseUnit.Controls.Add(Me.grpHight)
        Me.tabBaseUnit.Location = New System.Drawing.Point(4, 25)
        Me.tabBaseUnit.Name = "tabBaseUnit"
        Me.tabBaseUnit.Padding = New System.Windows.Forms.Padding(3)
        Me.tabBaseUnit.Size = New System.Drawing.Size(246, 551)
        Me.tabBaseUnit.TabIndex = 0
        Me.tabBaseUnit.Text = "Base Units"
        Me.GroupBox1.Controls.Add(Me.optBackToBack)
        Me.GroupBox1.Controls.Add(Me.optInLine)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(2, 1)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox1.Size = New System.Drawing.Size(238, 35)
        Me.GroupBox1.TabIndex = 57
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Planning Model:"
        Me.optBackToBack.AutoSize = True
        Me.optBackToBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBackToBack.Location = New System.Drawing.Point(109, 16)
        Me.optBackToBack.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.optBackToBack.Name = "optBackToBack"
        Me.optBackToBack.Size = New System.Drawing.Size(90, 17)
        Me.optBackToBack.TabIndex = 56
        Me.optBackToBack.Text = "Back-to-Back"
        Me.ToolTip.SetToolTip(Me.optBackToBack, "Free standing base unit using ganging bracket rules.")
        Me.optBackToBack.UseVisualStyleBackColor = True
        Me.optInLine.AutoSize = True
        Me.optInLine.BackColor = System.Drawing.Color.White
        Me.optInLine.Checked = True
        Me.optInLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optInLine.Location = New System.Drawing.Point(10, 16)
        Me.optInLine.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.optInLine.Name = "optInLine"
        Me.optInLine.Size = New System.Drawing.Size(57, 17)
        Me.optInLine.TabIndex = 55
        Me.optInLine.TabStop = True
        Me.optInLine.Text = "In-Line"
        Me.ToolTip.SetToolTip(Me.optInLine, "Free standing base unit using ganging bracket rules or  Base unit attached to sys" & _
                "tems panel / work surface.")
        Me.optInLine.UseVisualStyleBackColor = False
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.cboBaseUnitType)
        Me.GroupBox2.Controls.Add(Me.BaseUnitType12)
        Me.GroupBox2.Controls.Add(Me.BaseUnitType16)
        Me.GroupBox2.Controls.Add(Me.BaseUnitType8)
        Me.GroupBox2.Controls.Add(Me.BaseUnitType13)
        Me.GroupBox2.Controls.Add(Me.BaseUnitType6)
        Me.GroupBox2.Controls.Add(Me.BaseUnitType17)
        Me.GroupBox2.Controls.Add(Me.BaseUnitType0)
        Me.GroupBox2.Controls.Add(Me.BaseUnitType2)
        Me.GroupBox2.Controls.Add(Me.BaseUnitType10)
        Me.GroupBox2.Controls.Add(Me.BaseUnitType5)
        Me.GroupBox2.Controls.Add(Me.BaseUnitType4)
        Me.GroupBox2.Controls.Add(Me.BaseUnitType1)
        Me.GroupBox2.Controls.Add(Me.BaseUnitType11)
        Me.GroupBox2.Controls.Add(Me.BaseUnitType15)
        Me.GroupBox2.Controls.Add(Me.BaseUnitType3)
        Me.GroupBox2.Controls.Add(Me.BaseUnitType7)
        Me.GroupBox2.Controls.Add(Me.BaseUnitType14)
        Me.GroupBox2.Controls.Add(Me.BaseUnitType9)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(2, 110)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(238, 438)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Base Unit Functional Configuration"
        Me.cboBaseUnitType.DropDownHeight = 250
        Me.cboBaseUnitType.Enabled = False
        Me.cboBaseUnitType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBaseUnitType.FormattingEnabled = True
        Me.cboBaseUnitType.IntegralHeight = False
        Me.cboBaseUnitType.Items.AddRange(New Object() {"Open - Single", "Drawer Combinations - Single", "Hinged Door - Single", "Sliding Door - Single", "Sliding Door - Double"})
        Me.cboBaseUnitType.Location = New System.Drawing.Point(5, 18)
        Me.cboBaseUnitType.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cboBaseUnitType.Name = "cboBaseUnitType"
        Me.cboBaseUnitType.Size = New System.Drawing.Size(228, 21)
        Me.cboBaseUnitType.TabIndex = 26
        Me.BaseUnitType12.Controls.Add(Me.TabPage20)
        Me.BaseUnitType12.Enabled = False
        Me.BaseUnitType12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BaseUnitType12.Location = New System.Drawing.Point(5, 44)
        Me.BaseUnitType12.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BaseUnitType12.Name = "BaseUnitType12"
        Me.BaseUnitType12.Padding = New System.Drawing.Point(80, 3)
        Me.BaseUnitType12.SelectedIndex = 0
        Me.BaseUnitType12.Size = New System.Drawing.Size(231, 392)
        Me.BaseUnitType12.TabIndex = 6
        Me.BaseUnitType12.Tag = "12"
        Me.TabPage20.Controls.Add(Me.Open_1and1HalfH)
        Me.TabPage20.Controls.Add(Me.Open_2H)
        Me.TabPage20.Controls.Add(Me.Open_1H)
        Me.TabPage20.Location = New System.Drawing.Point(4, 22)
        Me.TabPage20.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.Size = New System.Drawing.Size(223, 366)
        Me.TabPage20.TabIndex = 2
        Me.TabPage20.Text = "Open - Single"
        Me.TabPage20.UseVisualStyleBackColor = True
        Me.Open_1and1HalfH.BackColor = System.Drawing.Color.White
        Me.Open_1and1HalfH.Controls.Add(Me.Label1)
        Me.Open_1and1HalfH.Controls.Add(Me.Label124)
        Me.Open_1and1HalfH.Controls.Add(Me.Single_Open2)
        Me.Open_1and1HalfH.Location = New System.Drawing.Point(1, 1)
        Me.Open_1and1HalfH.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Open_1and1HalfH.Name = "Open_1and1HalfH"
        Me.Open_1and1HalfH.Size = New System.Drawing.Size(216, 362)
        Me.Open_1and1HalfH.TabIndex = 53
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(39, 5)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(139, 13)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "One and One-Half High"
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(92, 101)
        Me.Label124.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(33, 13)
        Me.Label124.TabIndex = 40
        Me.Label124.Text = "Open"
        Me.Single_Open2.BackColor = System.Drawing.Color.White
        Me.Single_Open2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Single_Open2.Image = CType(resources.GetObject("Single_Open2.Image"), System.Drawing.Image)
        Me.Single_Open2.Location = New System.Drawing.Point(78, 30)
        Me.Single_Open2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Single_Open2.Name = "Single_Open2"
        Me.Single_Open2.Size = New System.Drawing.Size(60, 68)
        Me.Single_Open2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Single_Open2.TabIndex = 38
        Me.Single_Open2.TabStop = False
        Me.Single_Open2.Tag = "2"
        Me.ToolTip.SetToolTip(Me.Single_Open2, "Open - Single")
        Me.Open_2H.BackColor = System.Drawing.Color.White
        Me.Open_2H.Controls.Add(Me.Label125)
        Me.Open_2H.Controls.Add(Me.Single_Open3)
        Me.Open_2H.Controls.Add(Me.Label127)
        Me.Open_2H.Location = New System.Drawing.Point(1, 1)
        Me.Open_2H.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Open_2H.Name = "Open_2H"
        Me.Open_2H.Size = New System.Drawing.Size(216, 354)
        Me.Open_2H.TabIndex = 52
        Me.Label125.AutoSize = True
        Me.Label125.BackColor = System.Drawing.Color.Transparent
        Me.Label125.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.Location = New System.Drawing.Point(82, 5)
        Me.Label125.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(61, 13)
        Me.Label125.TabIndex = 47
        Me.Label125.Text = "Two-High"
        Me.Single_Open3.BackColor = System.Drawing.Color.White
        Me.Single_Open3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Single_Open3.Image = CType(resources.GetObject("Single_Open3.Image"), System.Drawing.Image)
        Me.Single_Open3.Location = New System.Drawing.Point(78, 30)
        Me.Single_Open3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Single_Open3.Name = "Single_Open3"
        Me.Single_Open3.Size = New System.Drawing.Size(60, 68)
        Me.Single_Open3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Single_Open3.TabIndex = 43
        Me.Single_Open3.TabStop = False
        Me.Single_Open3.Tag = "3"
        Me.ToolTip.SetToolTip(Me.Single_Open3, "Open - Single")
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(92, 101)
        Me.Label127.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(33, 13)
        Me.Label127.TabIndex = 45
        Me.Label127.Text = "Open"
        Me.Open_1H.BackColor = System.Drawing.Color.White
        Me.Open_1H.Controls.Add(Me.Label123)
        Me.Open_1H.Controls.Add(Me.Label50)
        Me.Open_1H.Controls.Add(Me.Single_Open1)
        Me.Open_1H.Location = New System.Drawing.Point(1, 1)
        Me.Open_1H.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Open_1H.Name = "Open_1H"
        Me.Open_1H.Size = New System.Drawing.Size(216, 354)
        Me.Open_1H.TabIndex = 54
        Me.Label123.AutoSize = True
        Me.Label123.BackColor = System.Drawing.Color.Transparent
        Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.Location = New System.Drawing.Point(78, 5)
        Me.Label123.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(60, 13)
        Me.Label123.TabIndex = 37
        Me.Label123.Text = "One-High"
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(92, 101)
        Me.Label50.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(33, 13)
        Me.Label50.TabIndex = 4
        Me.Label50.Text = "Open"
        Me.Single_Open1.BackColor = System.Drawing.Color.White
        Me.Single_Open1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Single_Open1.Image = CType(resources.GetObject("Single_Open1.Image"), System.Drawing.Image)
        Me.Single_Open1.Location = New System.Drawing.Point(78, 30)
        Me.Single_Open1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Single_Open1.Name = "Single_Open1"
        Me.Single_Open1.Size = New System.Drawing.Size(60, 68)
        Me.Single_Open1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Single_Open1.TabIndex = 0
        Me.Single_Open1.TabStop = False
        Me.Single_Open1.Tag = "1"
        Me.ToolTip.SetToolTip(Me.Single_Open1, "Open - Single")
        Me.BaseUnitType16.Controls.Add(Me.TabPage10)
        Me.BaseUnitType16.Enabled = False
        Me.BaseUnitType16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BaseUnitType16.Location = New System.Drawing.Point(5, 44)
        Me.BaseUnitType16.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BaseUnitType16.Name = "BaseUnitType16"
        Me.BaseUnitType16.Padding = New System.Drawing.Point(78, 3)
        Me.BaseUnitType16.SelectedIndex = 0
        Me.BaseUnitType16.Size = New System.Drawing.Size(231, 392)
        Me.BaseUnitType16.TabIndex = 17
        Me.BaseUnitType16.Tag = "12"
        Me.TabPage10.Controls.Add(Me.Open_1and1HalfHD)
        Me.TabPage10.Controls.Add(Me.Open_2HD)
        Me.TabPage10.Controls.Add(Me.Open_1HD)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(223, 366)
        Me.TabPage10.TabIndex = 3
        Me.TabPage10.Text = "Open - Double"
        Me.TabPage10.UseVisualStyleBackColor = True
        Me.Open_1and1HalfHD.BackColor = System.Drawing.Color.White
        Me.Open_1and1HalfHD.Controls.Add(Me.Label146)
        Me.Open_1and1HalfHD.Controls.Add(Me.Double_Open2)
        Me.Open_1and1HalfHD.Controls.Add(Me.Label2)
        Me.Open_1and1HalfHD.Location = New System.Drawing.Point(1, 1)
        Me.Open_1and1HalfHD.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Open_1and1HalfHD.Name = "Open_1and1HalfHD"
        Me.Open_1and1HalfHD.Size = New System.Drawing.Size(216, 354)
        Me.Open_1and1HalfHD.TabIndex = 56
        Me.Label146.AutoSize = True
        Me.Label146.BackColor = System.Drawing.Color.Transparent
        Me.Label146.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.Location = New System.Drawing.Point(39, 5)
        Me.Label146.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(139, 13)
        Me.Label146.TabIndex = 42
        Me.Label146.Text = "One and One-Half High"
        Me.Double_Open2.BackColor = System.Drawing.Color.White
        Me.Double_Open2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Double_Open2.Image = CType(resources.GetObject("Double_Open2.Image"), System.Drawing.Image)
        Me.Double_Open2.Location = New System.Drawing.Point(59, 30)
        Me.Double_Open2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Double_Open2.Name = "Double_Open2"
        Me.Double_Open2.Size = New System.Drawing.Size(98, 68)
        Me.Double_Open2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Double_Open2.TabIndex = 39
        Me.Double_Open2.TabStop = False
        Me.Double_Open2.Tag = "2"
        Me.ToolTip.SetToolTip(Me.Double_Open2, "Open - Double")
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(92, 101)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "Open"
        Me.Open_2HD.BackColor = System.Drawing.Color.White
        Me.Open_2HD.Controls.Add(Me.Label143)
        Me.Open_2HD.Controls.Add(Me.Label126)
        Me.Open_2HD.Controls.Add(Me.Double_Open3)
        Me.Open_2HD.Location = New System.Drawing.Point(1, 1)
        Me.Open_2HD.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Open_2HD.Name = "Open_2HD"
        Me.Open_2HD.Size = New System.Drawing.Size(216, 354)
        Me.Open_2HD.TabIndex = 55
        Me.Label143.AutoSize = True
        Me.Label143.BackColor = System.Drawing.Color.Transparent
        Me.Label143.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.Location = New System.Drawing.Point(78, 5)
        Me.Label143.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(61, 13)
        Me.Label143.TabIndex = 47
        Me.Label143.Text = "Two-High"
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(88, 101)
        Me.Label126.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(33, 13)
        Me.Label126.TabIndex = 46
        Me.Label126.Text = "Open"
        Me.Double_Open3.BackColor = System.Drawing.Color.White
        Me.Double_Open3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Double_Open3.Image = CType(resources.GetObject("Double_Open3.Image"), System.Drawing.Image)
        Me.Double_Open3.Location = New System.Drawing.Point(59, 30)
        Me.Double_Open3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Double_Open3.Name = "Double_Open3"
        Me.Double_Open3.Size = New System.Drawing.Size(90, 68)
        Me.Double_Open3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Double_Open3.TabIndex = 44
        Me.Double_Open3.TabStop = False
        Me.Double_Open3.Tag = "3"
        Me.ToolTip.SetToolTip(Me.Double_Open3, "Open - Double")
        Me.Open_1HD.BackColor = System.Drawing.Color.White
        Me.Open_1HD.Controls.Add(Me.Label135)
        Me.Open_1HD.Controls.Add(Me.Label51)
        Me.Open_1HD.Controls.Add(Me.Double_Open1)
        Me.Open_1HD.Location = New System.Drawing.Point(1, 1)
        Me.Open_1HD.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Open_1HD.Name = "Open_1HD"
        Me.Open_1HD.Size = New System.Drawing.Size(216, 354)
        Me.Open_1HD.TabIndex = 57
        Me.Label135.AutoSize = True
        Me.Label135.BackColor = System.Drawing.Color.Transparent
        Me.Label135.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.Location = New System.Drawing.Point(78, 5)
        Me.Label135.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(60, 13)
        Me.Label135.TabIndex = 37
        Me.Label135.Text = "One-High"
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(88, 101)
        Me.Label51.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(33, 13)
        Me.Label51.TabIndex = 5
        Me.Label51.Text = "Open"
        Me.Double_Open1.BackColor = System.Drawing.Color.White
        Me.Double_Open1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Double_Open1.Image = CType(resources.GetObject("Double_Open1.Image"), System.Drawing.Image)
        Me.Double_Open1.Location = New System.Drawing.Point(59, 30)
        Me.Double_Open1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Double_Open1.Name = "Double_Open1"
        Me.Double_Open1.Size = New System.Drawing.Size(90, 68)
        Me.Double_Open1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Double_Open1.TabIndex = 1
        Me.Double_Open1.TabStop = False
        Me.Double_Open1.Tag = "1"
        Me.ToolTip.SetToolTip(Me.Double_Open1, "Open - Double")
        Me.BaseUnitType8.Controls.Add(Me.TabPage5)
        Me.BaseUnitType8.Enabled = False
        Me.BaseUnitType8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BaseUnitType8.Location = New System.Drawing.Point(5, 44)
        Me.BaseUnitType8.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BaseUnitType8.Name = "BaseUnitType8"
        Me.BaseUnitType8.Padding = New System.Drawing.Point(8, 3)
        Me.BaseUnitType8.SelectedIndex = 0
        Me.BaseUnitType8.Size = New System.Drawing.Size(231, 392)
        Me.BaseUnitType8.TabIndex = 21
        Me.BaseUnitType8.Tag = "8"
        Me.TabPage5.BackColor = System.Drawing.Color.White
        Me.TabPage5.Controls.Add(Me.Label79)
        Me.TabPage5.Controls.Add(Me.HingedDoor_DrawerCombination_Dbl_1and1HalfH)
        Me.TabPage5.Controls.Add(Me.HingedDoor_DrawerCombination_Dbl_2H)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(223, 366)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "Hinged Door - Drawer Combination - Double"
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(37, 20)
        Me.Label79.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(0, 13)
        Me.Label79.TabIndex = 22
        Me.HingedDoor_DrawerCombination_Dbl_1and1HalfH.Controls.Add(Me.Label81)
        Me.HingedDoor_DrawerCombination_Dbl_1and1HalfH.Controls.Add(Me.DoubleHingedDoor_DrawerCombination_BDO_R2_D12)
        Me.HingedDoor_DrawerCombination_Dbl_1and1HalfH.Controls.Add(Me.DoubleHingedDoor_DrawerCombination_BDO_L2_D12)
        Me.HingedDoor_DrawerCombination_Dbl_1and1HalfH.Controls.Add(Me.Label80)
        Me.HingedDoor_DrawerCombination_Dbl_1and1HalfH.Controls.Add(Me.Label78)
        Me.HingedDoor_DrawerCombination_Dbl_1and1HalfH.Location = New System.Drawing.Point(1, 1)
        Me.HingedDoor_DrawerCombination_Dbl_1and1HalfH.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.HingedDoor_DrawerCombination_Dbl_1and1HalfH.Name = "HingedDoor_DrawerCombination_Dbl_1and1HalfH"
        Me.HingedDoor_DrawerCombination_Dbl_1and1HalfH.Size = New System.Drawing.Size(216, 354)
        Me.HingedDoor_DrawerCombination_Dbl_1and1HalfH.TabIndex = 53
        Me.Label81.Location = New System.Drawing.Point(114, 101)
        Me.Label81.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(94, 50)
        Me.Label81.TabIndex = 34
        Me.Label81.Text = "Box Drawer/    12"" Hinged Door Open-Right"
        Me.DoubleHingedDoor_DrawerCombination_BDO_R2_D12.BackColor = System.Drawing.Color.White
        Me.DoubleHingedDoor_DrawerCombination_BDO_R2_D12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleHingedDoor_DrawerCombination_BDO_R2_D12.Image = CType(resources.GetObject("DoubleHingedDoor_DrawerCombination_BDO_R2_D12.Image"), System.Drawing.Image)
        Me.DoubleHingedDoor_DrawerCombination_BDO_R2_D12.Location = New System.Drawing.Point(114, 30)
        Me.DoubleHingedDoor_DrawerCombination_BDO_R2_D12.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleHingedDoor_DrawerCombination_BDO_R2_D12.Name = "DoubleHingedDoor_DrawerCombination_BDO_R2_D12"
        Me.DoubleHingedDoor_DrawerCombination_BDO_R2_D12.Size = New System.Drawing.Size(90, 68)
        Me.DoubleHingedDoor_DrawerCombination_BDO_R2_D12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleHingedDoor_DrawerCombination_BDO_R2_D12.TabIndex = 35
        Me.DoubleHingedDoor_DrawerCombination_BDO_R2_D12.TabStop = False
        Me.DoubleHingedDoor_DrawerCombination_BDO_R2_D12.Tag = "2"
        Me.DoubleHingedDoor_DrawerCombination_BDO_L2_D12.BackColor = System.Drawing.Color.White
        Me.DoubleHingedDoor_DrawerCombination_BDO_L2_D12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleHingedDoor_DrawerCombination_BDO_L2_D12.Image = CType(resources.GetObject("DoubleHingedDoor_DrawerCombination_BDO_L2_D12.Image"), System.Drawing.Image)
        Me.DoubleHingedDoor_DrawerCombination_BDO_L2_D12.Location = New System.Drawing.Point(12, 30)
        Me.DoubleHingedDoor_DrawerCombination_BDO_L2_D12.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DoubleHingedDoor_DrawerCombination_BDO_L2_D12.Name = "DoubleHingedDoor_DrawerCombination_BDO_L2_D12"
        Me.DoubleHingedDoor_DrawerCombination_BDO_L2_D12.Size = New System.Drawing.Size(90, 68)
        Me.DoubleHingedDoor_DrawerCombination_BDO_L2_D12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DoubleHingedDoor_DrawerCombination_BDO_L2_D12.TabIndex = 27
        Me.DoubleHingedDoor_DrawerCombination_BDO_L2_D12.TabStop = False
        Me.DoubleHingedDoor_DrawerCombination_BDO_L2_D12.Tag = "2"
        Me.Label80.Location = New System.Drawing.Point(12, 101)
        Me.Label80.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(94, 50)
        Me.Label80.TabIndex = 24
        Me.Label80.Text = "Box Drawer/    12"" Hinged Door Open-Left"
        Me.Label78.AutoSize = True
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(39, 5)
        Me.Label78.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
    End Sub

End Class
