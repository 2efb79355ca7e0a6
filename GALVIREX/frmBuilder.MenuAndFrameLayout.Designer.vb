Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuilder))
        '
        'btToolTip
        '
        Me.btToolTip.Size = New System.Drawing.Size(23, 22)
        Me.btToolTip.ToolTipText = "Tool Tips"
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
        'btPN
        '
        Me.btPN.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btPN.Image = CType(resources.GetObject("btPN.Image"), System.Drawing.Image)
        Me.btPN.ImageTransparentColor = System.Drawing.Color.White
        Me.btPN.Name = "btPN"
        Me.btPN.Size = New System.Drawing.Size(23, 22)
        Me.btPN.Tag = "PN"
        Me.btPN.ToolTipText = "Show Part Number"
        '
        'TabG_6
        '
        Me.TabG_6.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_6.BackColor = System.Drawing.SystemColors.Control
        Me.TabG_6.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_6.FlatAppearance.BorderSize = 3
        Me.TabG_6.Image = CType(resources.GetObject("TabG_6.Image"), System.Drawing.Image)
        Me.TabG_6.Location = New System.Drawing.Point(670, 168)
        Me.TabG_6.Name = "TabG_6"
        Me.TabG_6.Size = New System.Drawing.Size(35, 72)
        Me.TabG_6.TabIndex = 31
        Me.TabG_6.Tag = "6"
        Me.ToolTip.SetToolTip(Me.TabG_6, "Stacking Frames")
        Me.TabG_6.UseVisualStyleBackColor = False
        '
        'lblRacewayPower_1
        '
        Me.lblRacewayPower_1.AutoSize = True
        Me.lblRacewayPower_1.BackColor = System.Drawing.Color.Transparent
        Me.lblRacewayPower_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRacewayPower_1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRacewayPower_1.ForeColor = System.Drawing.Color.Red
        Me.lblRacewayPower_1.Location = New System.Drawing.Point(22, 7)
        Me.lblRacewayPower_1.Name = "lblRacewayPower_1"
        Me.lblRacewayPower_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRacewayPower_1.Size = New System.Drawing.Size(12, 11)
        Me.lblRacewayPower_1.TabIndex = 145
        Me.lblRacewayPower_1.Text = "N"
        Me.ToolTip.SetToolTip(Me.lblRacewayPower_1, "Raceway Power")
        '
        'mnuClose
        '
        Me.mnuClose.Image = CType(resources.GetObject("mnuClose.Image"), System.Drawing.Image)
        Me.mnuClose.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuClose.Name = "mnuClose"
        Me.mnuClose.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.mnuClose.Size = New System.Drawing.Size(176, 22)
        Me.mnuClose.Tag = "Close"
        Me.mnuClose.Text = "&Close"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(173, 6)
        '
        'mnuPrint
        '
        Me.mnuPrint.Image = CType(resources.GetObject("mnuPrint.Image"), System.Drawing.Image)
        Me.mnuPrint.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuPrint.Name = "mnuPrint"
        Me.mnuPrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuPrint.Size = New System.Drawing.Size(176, 22)
        Me.mnuPrint.Text = "&Print"
        '
        'mnuPrintPreview
        '
        Me.mnuPrintPreview.Image = CType(resources.GetObject("mnuPrintPreview.Image"), System.Drawing.Image)
        Me.mnuPrintPreview.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuPrintPreview.Name = "mnuPrintPreview"
        Me.mnuPrintPreview.Size = New System.Drawing.Size(176, 22)
        Me.mnuPrintPreview.Text = "Preview Panel Type"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(173, 6)
        '
        'mnuView
        '
        Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPN, Me.mnuGraphic, Me.mnuOnTop, Me.mnuStatusbar, Me.mnuShowTip, Me.ToolStripSeparator18, Me.mnuPath})
        Me.mnuView.Name = "mnuView"
        Me.mnuView.Size = New System.Drawing.Size(44, 20)
        Me.mnuView.Text = "&View"
        '
        'mnuPN
        '
        Me.mnuPN.Image = CType(resources.GetObject("mnuPN.Image"), System.Drawing.Image)
        Me.mnuPN.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuPN.Name = "mnuPN"
        Me.mnuPN.Size = New System.Drawing.Size(158, 22)
        Me.mnuPN.Text = "Part Num&ber"
        '
        'mnuGraphic
        '
        Me.mnuGraphic.Image = CType(resources.GetObject("mnuGraphic.Image"), System.Drawing.Image)
        Me.mnuGraphic.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuGraphic.Name = "mnuGraphic"
        Me.mnuGraphic.Size = New System.Drawing.Size(158, 22)
        Me.mnuGraphic.Text = "&Tile Image"
        '
        'mnuOnTop
        '
        Me.mnuOnTop.Image = CType(resources.GetObject("mnuOnTop.Image"), System.Drawing.Image)
        Me.mnuOnTop.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuOnTop.Name = "mnuOnTop"
        Me.mnuOnTop.Size = New System.Drawing.Size(158, 22)
        Me.mnuOnTop.Text = "Always on Top"
        '
        'mnuStatusbar
        '
        Me.mnuStatusbar.Checked = True
        Me.mnuStatusbar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuStatusbar.Image = CType(resources.GetObject("mnuStatusbar.Image"), System.Drawing.Image)
        Me.mnuStatusbar.Name = "mnuStatusbar"
        Me.mnuStatusbar.Size = New System.Drawing.Size(158, 22)
        Me.mnuStatusbar.Text = "Show Status Bar"
        '
        'mnuShowTip
        '
        Me.mnuShowTip.Image = CType(resources.GetObject("mnuShowTip.Image"), System.Drawing.Image)
        Me.mnuShowTip.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuShowTip.Name = "mnuShowTip"
        Me.mnuShowTip.Size = New System.Drawing.Size(158, 22)
        Me.mnuShowTip.Tag = "Tip"
        Me.mnuShowTip.Text = "Show Tip"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(155, 6)
        '
        'mnuPath
        '
        Me.mnuPath.Image = CType(resources.GetObject("mnuPath.Image"), System.Drawing.Image)
        Me.mnuPath.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuPath.Name = "mnuPath"
        Me.mnuPath.Size = New System.Drawing.Size(158, 22)
        Me.mnuPath.Text = "Project Path"
        '
        'mnuSave
        '
        Me.mnuSave.Image = CType(resources.GetObject("mnuSave.Image"), System.Drawing.Image)
        Me.mnuSave.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuSave.Name = "mnuSave"
        Me.mnuSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuSave.Size = New System.Drawing.Size(176, 22)
        Me.mnuSave.Text = "&Save"
        '
        'mnuOpen
        '
        Me.mnuOpen.Image = CType(resources.GetObject("mnuOpen.Image"), System.Drawing.Image)
        Me.mnuOpen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuOpen.Size = New System.Drawing.Size(176, 22)
        Me.mnuOpen.Text = "&Open"
        '
        'mnuNew
        '
        Me.mnuNew.Image = CType(resources.GetObject("mnuNew.Image"), System.Drawing.Image)
        Me.mnuNew.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuNew.Name = "mnuNew"
        Me.mnuNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuNew.Size = New System.Drawing.Size(176, 22)
        Me.mnuNew.Text = "&New"
        '
        'TabG_7
        '
        Me.TabG_7.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_7.BackColor = System.Drawing.SystemColors.Control
        Me.TabG_7.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_7.FlatAppearance.BorderSize = 3
        Me.TabG_7.Image = CType(resources.GetObject("TabG_7.Image"), System.Drawing.Image)
        Me.TabG_7.Location = New System.Drawing.Point(670, 271)
        Me.TabG_7.Name = "TabG_7"
        Me.TabG_7.Size = New System.Drawing.Size(35, 72)
        Me.TabG_7.TabIndex = 15
        Me.TabG_7.Tag = "7"
        Me.ToolTip.SetToolTip(Me.TabG_7, "Glass Panels")
        Me.TabG_7.UseVisualStyleBackColor = False
        '
        'lblTopCap
        '
        Me.lblTopCap.AutoSize = True
        Me.lblTopCap.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTopCap.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblTopCap.Location = New System.Drawing.Point(68, 1)
        Me.lblTopCap.Name = "lblTopCap"
        Me.lblTopCap.Size = New System.Drawing.Size(27, 12)
        Me.lblTopCap.TabIndex = 161
        Me.lblTopCap.Text = "None"
        Me.ToolTip.SetToolTip(Me.lblTopCap, "Top Trim Part Number")
        '
        'TabG_5
        '
        Me.TabG_5.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_5.BackColor = System.Drawing.SystemColors.Control
        Me.TabG_5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TabG_5.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_5.FlatAppearance.BorderSize = 3
        Me.TabG_5.Image = CType(resources.GetObject("TabG_5.Image"), System.Drawing.Image)
        Me.TabG_5.Location = New System.Drawing.Point(670, 65)
        Me.TabG_5.Name = "TabG_5"
        Me.TabG_5.Size = New System.Drawing.Size(35, 72)
        Me.TabG_5.TabIndex = 14
        Me.TabG_5.Tag = "5"
        Me.ToolTip.SetToolTip(Me.TabG_5, "Full Panel Frames")
        Me.TabG_5.UseVisualStyleBackColor = False
        '
        'TabG_4
        '
        Me.TabG_4.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_4.BackgroundImage = CType(resources.GetObject("TabG_4.BackgroundImage"), System.Drawing.Image)
        Me.TabG_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TabG_4.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_4.FlatAppearance.BorderSize = 3
        Me.TabG_4.Location = New System.Drawing.Point(508, 0)
        Me.TabG_4.Name = "TabG_4"
        Me.TabG_4.Size = New System.Drawing.Size(65, 30)
        Me.TabG_4.TabIndex = 11
        Me.TabG_4.Tag = "4"
        Me.ToolTip.SetToolTip(Me.TabG_4, "Matched Natural Wood  Tile Set")
        Me.TabG_4.UseVisualStyleBackColor = True
        '
        'lblAcousticalLevel
        '
        Me.lblAcousticalLevel.AutoSize = True
        Me.lblAcousticalLevel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAcousticalLevel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAcousticalLevel.Location = New System.Drawing.Point(130, 3)
        Me.lblAcousticalLevel.Name = "lblAcousticalLevel"
        Me.lblAcousticalLevel.Size = New System.Drawing.Size(15, 13)
        Me.lblAcousticalLevel.TabIndex = 162
        Me.lblAcousticalLevel.Text = "R"
        Me.ToolTip.SetToolTip(Me.lblAcousticalLevel, "Acoustical Level")
        '
        'lblBeltlinePower
        '
        Me.lblBeltlinePower.AutoSize = True
        Me.lblBeltlinePower.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBeltlinePower.ForeColor = System.Drawing.Color.Red
        Me.lblBeltlinePower.Location = New System.Drawing.Point(102, 3)
        Me.lblBeltlinePower.Name = "lblBeltlinePower"
        Me.lblBeltlinePower.Size = New System.Drawing.Size(15, 13)
        Me.lblBeltlinePower.TabIndex = 160
        Me.lblBeltlinePower.Text = "N"
        Me.ToolTip.SetToolTip(Me.lblBeltlinePower, "Work Height Power")
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNew, Me.mnuOpen, Me.mnuSave, Me.ToolStripSeparator1, Me.mnuPrintPreview, Me.mnuPrint, Me.ToolStripSeparator2, Me.mnuClose})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(37, 20)
        Me.mnuFile.Text = "&File"
        '
        'lblLocking
        '
        Me.lblLocking.AutoSize = True
        Me.lblLocking.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLocking.ForeColor = System.Drawing.Color.Purple
        Me.lblLocking.Location = New System.Drawing.Point(102, 3)
        Me.lblLocking.Name = "lblLocking"
        Me.lblLocking.Size = New System.Drawing.Size(13, 13)
        Me.lblLocking.TabIndex = 164
        Me.lblLocking.Text = "L"
        Me.ToolTip.SetToolTip(Me.lblLocking, "Sliding Door Handedness")
        '
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuView, Me.mnuOptions, Me.mnuHelp})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(875, 24)
        Me.mnuMain.TabIndex = 92
        '
        'mnuOptions
        '
        Me.mnuOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSIFOptions, Me.mnuPanelOptions, Me.ToolStripSeparator4, Me.mnuRemoveTop, Me.mnuRemoveAll, Me.mnuClearAll, Me.ToolStripSeparator5, Me.mnuMatch, Me.mnuProperties})
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.Size = New System.Drawing.Size(61, 20)
        Me.mnuOptions.Text = "Options"
        '
        'mnuSIFOptions
        '
        Me.mnuSIFOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSIFTAG3, Me.ToolStripSeparator17, Me.mnuSIFTag4, Me.ToolStripSeparator3, Me.mnuSIFTag5SideLevel, Me.mnuSIFTag5Color})
        Me.mnuSIFOptions.Image = CType(resources.GetObject("mnuSIFOptions.Image"), System.Drawing.Image)
        Me.mnuSIFOptions.Name = "mnuSIFOptions"
        Me.mnuSIFOptions.Size = New System.Drawing.Size(223, 22)
        Me.mnuSIFOptions.Text = "&SIF Options"
        '
        'mnuSIFTAG3
        '
        Me.mnuSIFTAG3.Name = "mnuSIFTAG3"
        Me.mnuSIFTAG3.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.mnuSIFTAG3.Size = New System.Drawing.Size(235, 22)
        Me.mnuSIFTAG3.Text = "SIF Tag3"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(232, 6)
        '
        'mnuSIFTag4
        '
        Me.mnuSIFTag4.Name = "mnuSIFTag4"
        Me.mnuSIFTag4.Size = New System.Drawing.Size(235, 22)
        Me.mnuSIFTag4.Text = "SIF Tag4"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(232, 6)
        '
        'mnuSIFTag5SideLevel
        '
        Me.mnuSIFTag5SideLevel.Name = "mnuSIFTag5SideLevel"
        Me.mnuSIFTag5SideLevel.Size = New System.Drawing.Size(235, 22)
        Me.mnuSIFTag5SideLevel.Text = "SIF Tag5 = Type + Side + Level"
        '
        'mnuSIFTag5Color
        '
        Me.mnuSIFTag5Color.Name = "mnuSIFTag5Color"
        Me.mnuSIFTag5Color.Size = New System.Drawing.Size(235, 22)
        Me.mnuSIFTag5Color.Text = "SIF Tag5= Color"
        '
        'mnuPanelOptions
        '
        Me.mnuPanelOptions.Image = CType(resources.GetObject("mnuPanelOptions.Image"), System.Drawing.Image)
        Me.mnuPanelOptions.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuPanelOptions.Name = "mnuPanelOptions"
        Me.mnuPanelOptions.Size = New System.Drawing.Size(223, 22)
        Me.mnuPanelOptions.Text = "&Panel Options"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(220, 6)
        '
        'mnuRemoveTop
        '
        Me.mnuRemoveTop.Image = CType(resources.GetObject("mnuRemoveTop.Image"), System.Drawing.Image)
        Me.mnuRemoveTop.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuRemoveTop.Name = "mnuRemoveTop"
        Me.mnuRemoveTop.Size = New System.Drawing.Size(223, 22)
        Me.mnuRemoveTop.Text = "Remove Top Add-On Frame"
        '
        'mnuRemoveAll
        '
        Me.mnuRemoveAll.Image = CType(resources.GetObject("mnuRemoveAll.Image"), System.Drawing.Image)
        Me.mnuRemoveAll.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuRemoveAll.Name = "mnuRemoveAll"
        Me.mnuRemoveAll.Size = New System.Drawing.Size(223, 22)
        Me.mnuRemoveAll.Text = "Remove All Add-On Frame"
        '
        'mnuClearAll
        '
        Me.mnuClearAll.Image = CType(resources.GetObject("mnuClearAll.Image"), System.Drawing.Image)
        Me.mnuClearAll.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuClearAll.Name = "mnuClearAll"
        Me.mnuClearAll.Size = New System.Drawing.Size(223, 22)
        Me.mnuClearAll.Text = "Clear All Tiles"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(220, 6)
        '
        'mnuMatch
        '
        Me.mnuMatch.Image = CType(resources.GetObject("mnuMatch.Image"), System.Drawing.Image)
        Me.mnuMatch.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuMatch.Name = "mnuMatch"
        Me.mnuMatch.Size = New System.Drawing.Size(223, 22)
        Me.mnuMatch.Text = "Match Inside to Outside"
        '
        'mnuProperties
        '
        Me.mnuProperties.Image = CType(resources.GetObject("mnuProperties.Image"), System.Drawing.Image)
        Me.mnuProperties.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuProperties.Name = "mnuProperties"
        Me.mnuProperties.Size = New System.Drawing.Size(223, 22)
        Me.mnuProperties.Text = "Properties"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(44, 20)
        Me.mnuHelp.Text = "&Help"
        '
        'mnuAbout
        '
        Me.mnuAbout.Image = CType(resources.GetObject("mnuAbout.Image"), System.Drawing.Image)
        Me.mnuAbout.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(176, 22)
        Me.mnuAbout.Text = "&About PanelBuilder"
        '
        'TabG_0
        '
        Me.TabG_0.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_0.BackgroundImage = CType(resources.GetObject("TabG_0.BackgroundImage"), System.Drawing.Image)
        Me.TabG_0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TabG_0.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_0.FlatAppearance.BorderSize = 3
        Me.TabG_0.Location = New System.Drawing.Point(574, 0)
        Me.TabG_0.Name = "TabG_0"
        Me.TabG_0.Size = New System.Drawing.Size(65, 30)
        Me.TabG_0.TabIndex = 10
        Me.TabG_0.Tag = "0"
        Me.ToolTip.SetToolTip(Me.TabG_0, "Wood Tiles")
        Me.TabG_0.UseVisualStyleBackColor = True
        '
        'lblOutside
        '
        Me.lblOutside.AutoSize = True
        Me.lblOutside.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOutside.ForeColor = System.Drawing.Color.Black
        Me.lblOutside.Location = New System.Drawing.Point(33, 3)
        Me.lblOutside.Name = "lblOutside"
        Me.lblOutside.Size = New System.Drawing.Size(44, 14)
        Me.lblOutside.TabIndex = 7
        Me.lblOutside.Text = "Outside"
        '
        'lblCover_Outside
        '
        Me.lblCover_Outside.AutoSize = True
        Me.lblCover_Outside.BackColor = System.Drawing.Color.Transparent
        Me.lblCover_Outside.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCover_Outside.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCover_Outside.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCover_Outside.Location = New System.Drawing.Point(84, 7)
        Me.lblCover_Outside.Name = "lblCover_Outside"
        Me.lblCover_Outside.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCover_Outside.Size = New System.Drawing.Size(12, 11)
        Me.lblCover_Outside.TabIndex = 149
        Me.lblCover_Outside.Text = "N"
        Me.ToolTip.SetToolTip(Me.lblCover_Outside, "Raceway Cover")
        '
        'TabG_10
        '
        Me.TabG_10.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_10.BackgroundImage = CType(resources.GetObject("TabG_10.BackgroundImage"), System.Drawing.Image)
        Me.TabG_10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TabG_10.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_10.FlatAppearance.BorderSize = 3
        Me.TabG_10.Location = New System.Drawing.Point(508, 30)
        Me.TabG_10.Name = "TabG_10"
        Me.TabG_10.Size = New System.Drawing.Size(65, 30)
        Me.TabG_10.TabIndex = 10
        Me.TabG_10.Tag = "10"
        Me.ToolTip.SetToolTip(Me.TabG_10, "Steel Tiles")
        Me.TabG_10.UseVisualStyleBackColor = True
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 25)
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label66.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(57, 17)
        Me.Label66.Name = "Label66"
        Me.Label66.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label66.Size = New System.Drawing.Size(169, 14)
        Me.Label66.TabIndex = 63
        Me.Label66.Text = "Full Panel Frames Raceway Base"
        '
        'Ex_BaseFrame_3
        '
        Me.Ex_BaseFrame_3.Image = CType(resources.GetObject("Ex_BaseFrame_3.Image"), System.Drawing.Image)
        Me.Ex_BaseFrame_3.Location = New System.Drawing.Point(47, 199)
        Me.Ex_BaseFrame_3.Name = "Ex_BaseFrame_3"
        Me.Ex_BaseFrame_3.Size = New System.Drawing.Size(36, 61)
        Me.Ex_BaseFrame_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_BaseFrame_3.TabIndex = 62
        Me.Ex_BaseFrame_3.TabStop = False
        Me.Ex_BaseFrame_3.Tag = "3"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(595, 228)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(35, 13)
        Me.Label32.TabIndex = 27
        Me.Label32.Text = "72"" H"
        '
        'Ex_BaseFrame_4
        '
        Me.Ex_BaseFrame_4.Image = CType(resources.GetObject("Ex_BaseFrame_4.Image"), System.Drawing.Image)
        Me.Ex_BaseFrame_4.Location = New System.Drawing.Point(123, 190)
        Me.Ex_BaseFrame_4.Name = "Ex_BaseFrame_4"
        Me.Ex_BaseFrame_4.Size = New System.Drawing.Size(36, 70)
        Me.Ex_BaseFrame_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_BaseFrame_4.TabIndex = 61
        Me.Ex_BaseFrame_4.TabStop = False
        Me.Ex_BaseFrame_4.Tag = "4"
        '
        'Ex_BaseFrame_5
        '
        Me.Ex_BaseFrame_5.Image = CType(resources.GetObject("Ex_BaseFrame_5.Image"), System.Drawing.Image)
        Me.Ex_BaseFrame_5.Location = New System.Drawing.Point(199, 182)
        Me.Ex_BaseFrame_5.Name = "Ex_BaseFrame_5"
        Me.Ex_BaseFrame_5.Size = New System.Drawing.Size(36, 78)
        Me.Ex_BaseFrame_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_BaseFrame_5.TabIndex = 60
        Me.Ex_BaseFrame_5.TabStop = False
        Me.Ex_BaseFrame_5.Tag = "5"
        '
        'Ex_BaseFrame_0
        '
        Me.Ex_BaseFrame_0.Image = CType(resources.GetObject("Ex_BaseFrame_0.Image"), System.Drawing.Image)
        Me.Ex_BaseFrame_0.Location = New System.Drawing.Point(47, 94)
        Me.Ex_BaseFrame_0.Name = "Ex_BaseFrame_0"
        Me.Ex_BaseFrame_0.Size = New System.Drawing.Size(36, 36)
        Me.Ex_BaseFrame_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_BaseFrame_0.TabIndex = 59
        Me.Ex_BaseFrame_0.TabStop = False
        Me.Ex_BaseFrame_0.Tag = "0"
        '
        'Ex_BaseFrame_1
        '
        Me.Ex_BaseFrame_1.Image = CType(resources.GetObject("Ex_BaseFrame_1.Image"), System.Drawing.Image)
        Me.Ex_BaseFrame_1.Location = New System.Drawing.Point(123, 85)
        Me.Ex_BaseFrame_1.Name = "Ex_BaseFrame_1"
        Me.Ex_BaseFrame_1.Size = New System.Drawing.Size(36, 45)
        Me.Ex_BaseFrame_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_BaseFrame_1.TabIndex = 58
        Me.Ex_BaseFrame_1.TabStop = False
        Me.Ex_BaseFrame_1.Tag = "1"
        '
        'Ex_BaseFrame_2
        '
        Me.Ex_BaseFrame_2.Image = CType(resources.GetObject("Ex_BaseFrame_2.Image"), System.Drawing.Image)
        Me.Ex_BaseFrame_2.Location = New System.Drawing.Point(199, 75)
        Me.Ex_BaseFrame_2.Name = "Ex_BaseFrame_2"
        Me.Ex_BaseFrame_2.Size = New System.Drawing.Size(36, 54)
        Me.Ex_BaseFrame_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_BaseFrame_2.TabIndex = 57
        Me.Ex_BaseFrame_2.TabStop = False
        Me.Ex_BaseFrame_2.Tag = "2"
        '
        'btHelp
        '
        Me.btHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btHelp.Image = CType(resources.GetObject("btHelp.Image"), System.Drawing.Image)
        Me.btHelp.ImageTransparentColor = System.Drawing.Color.White
        Me.btHelp.Name = "btHelp"
        Me.btHelp.Size = New System.Drawing.Size(23, 22)
        Me.btHelp.Tag = "Help"
        Me.btHelp.ToolTipText = "About"
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage1.Controls.Add(Me.Label66)
        Me.TabPage1.Controls.Add(Me.Ex_BaseFrame_3)
        Me.TabPage1.Controls.Add(Me.Ex_BaseFrame_4)
        Me.TabPage1.Controls.Add(Me.Ex_BaseFrame_5)
        Me.TabPage1.Controls.Add(Me.Ex_BaseFrame_0)
        Me.TabPage1.Controls.Add(Me.Ex_BaseFrame_1)
        Me.TabPage1.Controls.Add(Me.Ex_BaseFrame_2)
        Me.TabPage1.Controls.Add(Me.PanelOptions1)
        Me.TabPage1.Controls.Add(Me._lblComm_21)
        Me.TabPage1.Controls.Add(Me._lblComm_20)
        Me.TabPage1.Controls.Add(Me._lblComm_17)
        Me.TabPage1.Controls.Add(Me._lblComm_18)
        Me.TabPage1.Controls.Add(Me._lblComm_19)
        Me.TabPage1.Controls.Add(Me._lblComm_3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(284, 364)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Raceway Base Panel Frames"
        '
        'PanelOptions1
        '
        Me.PanelOptions1.Image = CType(resources.GetObject("PanelOptions1.Image"), System.Drawing.Image)
        Me.PanelOptions1.Location = New System.Drawing.Point(265, 0)
        Me.PanelOptions1.Name = "PanelOptions1"
        Me.PanelOptions1.Size = New System.Drawing.Size(17, 16)
        Me.PanelOptions1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PanelOptions1.TabIndex = 56
        Me.PanelOptions1.TabStop = False
        Me.PanelOptions1.Tag = "1"
        Me.ToolTip.SetToolTip(Me.PanelOptions1, "Click to select panel option.")
        Me.PanelOptions1.Visible = False
        '
        '_lblComm_21
        '
        Me._lblComm_21.BackColor = System.Drawing.Color.Transparent
        Me._lblComm_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblComm_21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblComm_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblComm_21.Location = New System.Drawing.Point(183, 265)
        Me._lblComm_21.Name = "_lblComm_21"
        Me._lblComm_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblComm_21.Size = New System.Drawing.Size(68, 29)
        Me._lblComm_21.TabIndex = 47
        Me._lblComm_21.Text = "74""  H (1880mm)"
        Me._lblComm_21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_lblComm_20
        '
        Me._lblComm_20.BackColor = System.Drawing.Color.Transparent
        Me._lblComm_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblComm_20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblComm_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblComm_20.Location = New System.Drawing.Point(107, 265)
        Me._lblComm_20.Name = "_lblComm_20"
        Me._lblComm_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblComm_20.Size = New System.Drawing.Size(68, 29)
        Me._lblComm_20.TabIndex = 46
        Me._lblComm_20.Text = "66""  H (1676mm)"
        Me._lblComm_20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_lblComm_17
        '
        Me._lblComm_17.BackColor = System.Drawing.Color.Transparent
        Me._lblComm_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblComm_17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblComm_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblComm_17.Location = New System.Drawing.Point(107, 135)
        Me._lblComm_17.Name = "_lblComm_17"
        Me._lblComm_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblComm_17.Size = New System.Drawing.Size(68, 29)
        Me._lblComm_17.TabIndex = 45
        Me._lblComm_17.Text = "42""  H (1067mm)"
        Me._lblComm_17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_lblComm_18
        '
        Me._lblComm_18.BackColor = System.Drawing.Color.Transparent
        Me._lblComm_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblComm_18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblComm_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblComm_18.Location = New System.Drawing.Point(183, 135)
        Me._lblComm_18.Name = "_lblComm_18"
        Me._lblComm_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblComm_18.Size = New System.Drawing.Size(68, 29)
        Me._lblComm_18.TabIndex = 44
        Me._lblComm_18.Text = "50""  H (1270mm)"
        Me._lblComm_18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_lblComm_19
        '
        Me._lblComm_19.BackColor = System.Drawing.Color.Transparent
        Me._lblComm_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblComm_19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblComm_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblComm_19.Location = New System.Drawing.Point(31, 265)
        Me._lblComm_19.Name = "_lblComm_19"
        Me._lblComm_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblComm_19.Size = New System.Drawing.Size(68, 29)
        Me._lblComm_19.TabIndex = 43
        Me._lblComm_19.Text = "58""  H (1473mm)"
        Me._lblComm_19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_lblComm_3
        '
        Me._lblComm_3.BackColor = System.Drawing.Color.Transparent
        Me._lblComm_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblComm_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblComm_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblComm_3.Location = New System.Drawing.Point(31, 135)
        Me._lblComm_3.Name = "_lblComm_3"
        Me._lblComm_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblComm_3.Size = New System.Drawing.Size(68, 29)
        Me._lblComm_3.TabIndex = 42
        Me._lblComm_3.Text = "34""  H (864mm)"
        Me._lblComm_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label67.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(66, 17)
        Me.Label67.Name = "Label67"
        Me.Label67.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label67.Size = New System.Drawing.Size(151, 14)
        Me.Label67.TabIndex = 76
        Me.Label67.Text = "Full Panel Frames Open Base "
        '
        'TabPage6
        '
        Me.TabPage6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage6.Controls.Add(Me.Label67)
        Me.TabPage6.Controls.Add(Me.Ex_OpenBaseFrame_3)
        Me.TabPage6.Controls.Add(Me.Ex_OpenBaseFrame_4)
        Me.TabPage6.Controls.Add(Me.Ex_OpenBaseFrame_5)
        Me.TabPage6.Controls.Add(Me.Ex_OpenBaseFrame_0)
        Me.TabPage6.Controls.Add(Me.Ex_OpenBaseFrame_1)
        Me.TabPage6.Controls.Add(Me.Ex_OpenBaseFrame_2)
        Me.TabPage6.Controls.Add(Me.Label68)
        Me.TabPage6.Controls.Add(Me.Label69)
        Me.TabPage6.Controls.Add(Me.Label70)
        Me.TabPage6.Controls.Add(Me.Label71)
        Me.TabPage6.Controls.Add(Me.Label72)
        Me.TabPage6.Controls.Add(Me.Label73)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(284, 364)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "Open Base Panel Frames"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Ex_OpenBaseFrame_3
        '
        Me.Ex_OpenBaseFrame_3.Image = CType(resources.GetObject("Ex_OpenBaseFrame_3.Image"), System.Drawing.Image)
        Me.Ex_OpenBaseFrame_3.Location = New System.Drawing.Point(47, 199)
        Me.Ex_OpenBaseFrame_3.Name = "Ex_OpenBaseFrame_3"
        Me.Ex_OpenBaseFrame_3.Size = New System.Drawing.Size(36, 61)
        Me.Ex_OpenBaseFrame_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_OpenBaseFrame_3.TabIndex = 75
        Me.Ex_OpenBaseFrame_3.TabStop = False
        Me.Ex_OpenBaseFrame_3.Tag = "3"
        '
        'Ex_OpenBaseFrame_4
        '
        Me.Ex_OpenBaseFrame_4.Image = CType(resources.GetObject("Ex_OpenBaseFrame_4.Image"), System.Drawing.Image)
        Me.Ex_OpenBaseFrame_4.Location = New System.Drawing.Point(123, 190)
        Me.Ex_OpenBaseFrame_4.Name = "Ex_OpenBaseFrame_4"
        Me.Ex_OpenBaseFrame_4.Size = New System.Drawing.Size(36, 70)
        Me.Ex_OpenBaseFrame_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_OpenBaseFrame_4.TabIndex = 74
        Me.Ex_OpenBaseFrame_4.TabStop = False
        Me.Ex_OpenBaseFrame_4.Tag = "4"
        '
        'Ex_OpenBaseFrame_5
        '
        Me.Ex_OpenBaseFrame_5.Image = CType(resources.GetObject("Ex_OpenBaseFrame_5.Image"), System.Drawing.Image)
        Me.Ex_OpenBaseFrame_5.Location = New System.Drawing.Point(199, 182)
        Me.Ex_OpenBaseFrame_5.Name = "Ex_OpenBaseFrame_5"
        Me.Ex_OpenBaseFrame_5.Size = New System.Drawing.Size(36, 78)
        Me.Ex_OpenBaseFrame_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_OpenBaseFrame_5.TabIndex = 73
        Me.Ex_OpenBaseFrame_5.TabStop = False
        Me.Ex_OpenBaseFrame_5.Tag = "5"
        '
        'Ex_OpenBaseFrame_0
        '
        Me.Ex_OpenBaseFrame_0.Image = CType(resources.GetObject("Ex_OpenBaseFrame_0.Image"), System.Drawing.Image)
        Me.Ex_OpenBaseFrame_0.Location = New System.Drawing.Point(47, 94)
        Me.Ex_OpenBaseFrame_0.Name = "Ex_OpenBaseFrame_0"
        Me.Ex_OpenBaseFrame_0.Size = New System.Drawing.Size(36, 36)
        Me.Ex_OpenBaseFrame_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_OpenBaseFrame_0.TabIndex = 72
        Me.Ex_OpenBaseFrame_0.TabStop = False
        Me.Ex_OpenBaseFrame_0.Tag = "0"
        '
        'Ex_OpenBaseFrame_1
        '
        Me.Ex_OpenBaseFrame_1.Image = CType(resources.GetObject("Ex_OpenBaseFrame_1.Image"), System.Drawing.Image)
        Me.Ex_OpenBaseFrame_1.Location = New System.Drawing.Point(123, 85)
        Me.Ex_OpenBaseFrame_1.Name = "Ex_OpenBaseFrame_1"
        Me.Ex_OpenBaseFrame_1.Size = New System.Drawing.Size(36, 45)
        Me.Ex_OpenBaseFrame_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_OpenBaseFrame_1.TabIndex = 71
        Me.Ex_OpenBaseFrame_1.TabStop = False
        Me.Ex_OpenBaseFrame_1.Tag = "1"
        '
        'Ex_OpenBaseFrame_2
        '
        Me.Ex_OpenBaseFrame_2.Image = CType(resources.GetObject("Ex_OpenBaseFrame_2.Image"), System.Drawing.Image)
        Me.Ex_OpenBaseFrame_2.Location = New System.Drawing.Point(199, 75)
        Me.Ex_OpenBaseFrame_2.Name = "Ex_OpenBaseFrame_2"
        Me.Ex_OpenBaseFrame_2.Size = New System.Drawing.Size(36, 54)
        Me.Ex_OpenBaseFrame_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_OpenBaseFrame_2.TabIndex = 70
        Me.Ex_OpenBaseFrame_2.TabStop = False
        Me.Ex_OpenBaseFrame_2.Tag = "2"
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label68.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label68.Location = New System.Drawing.Point(183, 265)
        Me.Label68.Name = "Label68"
        Me.Label68.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label68.Size = New System.Drawing.Size(68, 29)
        Me.Label68.TabIndex = 69
        Me.Label68.Text = "74""  H (1880mm)"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label69.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label69.Location = New System.Drawing.Point(107, 265)
        Me.Label69.Name = "Label69"
        Me.Label69.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label69.Size = New System.Drawing.Size(68, 29)
        Me.Label69.TabIndex = 68
        Me.Label69.Text = "66""  H (1676mm)"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label70.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label70.Location = New System.Drawing.Point(107, 135)
        Me.Label70.Name = "Label70"
        Me.Label70.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label70.Size = New System.Drawing.Size(68, 29)
        Me.Label70.TabIndex = 67
        Me.Label70.Text = "42""  H (1067mm)"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label71.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label71.Location = New System.Drawing.Point(183, 135)
        Me.Label71.Name = "Label71"
        Me.Label71.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label71.Size = New System.Drawing.Size(68, 29)
        Me.Label71.TabIndex = 66
        Me.Label71.Text = "50""  H (1270mm)"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label72.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label72.Location = New System.Drawing.Point(31, 265)
        Me.Label72.Name = "Label72"
        Me.Label72.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label72.Size = New System.Drawing.Size(68, 29)
        Me.Label72.TabIndex = 65
        Me.Label72.Text = "58""  H (1473mm)"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label73.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label73.Location = New System.Drawing.Point(31, 135)
        Me.Label73.Name = "Label73"
        Me.Label73.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label73.Size = New System.Drawing.Size(68, 29)
        Me.Label73.TabIndex = 64
        Me.Label73.Text = "34""  H (864mm)"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage17
        '
        Me.TabPage17.AutoScroll = True
        Me.TabPage17.AutoScrollMargin = New System.Drawing.Size(15, 0)
        Me.TabPage17.BackColor = System.Drawing.Color.White
        Me.TabPage17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage17.Controls.Add(Me.Label32)
        Me.TabPage17.Controls.Add(Me.Ex_Special_8)
        Me.TabPage17.Controls.Add(Me.Label39)
        Me.TabPage17.Controls.Add(Me.Ex_Special_7)
        Me.TabPage17.Controls.Add(Me.Label40)
        Me.TabPage17.Controls.Add(Me.Label43)
        Me.TabPage17.Controls.Add(Me.Label50)
        Me.TabPage17.Controls.Add(Me.Ex_Special_6)
        Me.TabPage17.Controls.Add(Me.Ex_Special_5)
        Me.TabPage17.Controls.Add(Me.Ex_Special_4)
        Me.TabPage17.Controls.Add(Me.Label15)
        Me.TabPage17.Controls.Add(Me.Label16)
        Me.TabPage17.Controls.Add(Me.Label23)
        Me.TabPage17.Controls.Add(Me.Label24)
        Me.TabPage17.Controls.Add(Me.Ex_Special_3)
        Me.TabPage17.Controls.Add(Me.Ex_Special_2)
        Me.TabPage17.Controls.Add(Me.Ex_Special_1)
        Me.TabPage17.Controls.Add(Me.Ex_Special_0)
        Me.TabPage17.Location = New System.Drawing.Point(4, 22)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage17.Size = New System.Drawing.Size(284, 364)
        Me.TabPage17.TabIndex = 0
        Me.TabPage17.Text = "Special Tiles"
        '
        'Ex_Special_8
        '
        Me.Ex_Special_8.Image = CType(resources.GetObject("Ex_Special_8.Image"), System.Drawing.Image)
        Me.Ex_Special_8.Location = New System.Drawing.Point(558, 10)
        Me.Ex_Special_8.Name = "Ex_Special_8"
        Me.Ex_Special_8.Size = New System.Drawing.Size(115, 216)
        Me.Ex_Special_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Special_8.TabIndex = 26
        Me.Ex_Special_8.TabStop = False
        Me.Ex_Special_8.Tag = "8"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(460, 203)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(35, 13)
        Me.Label39.TabIndex = 25
        Me.Label39.Text = "64"" H"
        '
        'Ex_Special_7
        '
        Me.Ex_Special_7.Image = CType(resources.GetObject("Ex_Special_7.Image"), System.Drawing.Image)
        Me.Ex_Special_7.Location = New System.Drawing.Point(420, 10)
        Me.Ex_Special_7.Name = "Ex_Special_7"
        Me.Ex_Special_7.Size = New System.Drawing.Size(115, 192)
        Me.Ex_Special_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Special_7.TabIndex = 24
        Me.Ex_Special_7.TabStop = False
        Me.Ex_Special_7.Tag = "7"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(325, 180)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(35, 13)
        Me.Label40.TabIndex = 23
        Me.Label40.Text = "56"" H"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(190, 327)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(35, 13)
        Me.Label43.TabIndex = 22
        Me.Label43.Text = "48"" H"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(190, 134)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(35, 13)
        Me.Label50.TabIndex = 21
        Me.Label50.Text = "40"" H"
        '
        'Ex_Special_6
        '
        Me.Ex_Special_6.Image = CType(resources.GetObject("Ex_Special_6.Image"), System.Drawing.Image)
        Me.Ex_Special_6.Location = New System.Drawing.Point(285, 10)
        Me.Ex_Special_6.Name = "Ex_Special_6"
        Me.Ex_Special_6.Size = New System.Drawing.Size(115, 168)
        Me.Ex_Special_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Special_6.TabIndex = 20
        Me.Ex_Special_6.TabStop = False
        Me.Ex_Special_6.Tag = "6"
        '
        'Ex_Special_5
        '
        Me.Ex_Special_5.Image = CType(resources.GetObject("Ex_Special_5.Image"), System.Drawing.Image)
        Me.Ex_Special_5.Location = New System.Drawing.Point(150, 182)
        Me.Ex_Special_5.Name = "Ex_Special_5"
        Me.Ex_Special_5.Size = New System.Drawing.Size(115, 144)
        Me.Ex_Special_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Special_5.TabIndex = 19
        Me.Ex_Special_5.TabStop = False
        Me.Ex_Special_5.Tag = "5"
        '
        'Ex_Special_4
        '
        Me.Ex_Special_4.Image = CType(resources.GetObject("Ex_Special_4.Image"), System.Drawing.Image)
        Me.Ex_Special_4.Location = New System.Drawing.Point(150, 10)
        Me.Ex_Special_4.Name = "Ex_Special_4"
        Me.Ex_Special_4.Size = New System.Drawing.Size(115, 120)
        Me.Ex_Special_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ex_Special_4.TabIndex = 18
        Me.Ex_Special_4.TabStop = False
        Me.Ex_Special_4.Tag = "4"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(53, 327)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 13)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "32"" H"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(53, 205)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 13)
        Me.Label16.TabIndex = 14
        Me.Label16.Text = "24"" H"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(53, 110)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(35, 13)
        Me.Label23.TabIndex = 13
        Me.Label23.Text = "16"" H"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(53, 36)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 13)
        Me.Label24.TabIndex = 12
        Me.Label24.Text = "8"" H"
        '
        'Ex_Special_3
        '
        Me.Ex_Special_3.Image = CType(resources.GetObject("Ex_Special_3.Image"), System.Drawing.Image)
        Me.Ex_Special_3.Location = New System.Drawing.Point(15, 229)
        Me.Ex_Special_3.Name = "Ex_Special_3"
        Me.Ex_Special_3.Size = New System.Drawing.Size(115, 96)
        Me.Ex_Special_3.TabIndex = 11
        Me.Ex_Special_3.TabStop = False
        Me.Ex_Special_3.Tag = "3"
        '
        'Ex_Special_2
        '
        Me.Ex_Special_2.Image = CType(resources.GetObject("Ex_Special_2.Image"), System.Drawing.Image)
        Me.Ex_Special_2.Location = New System.Drawing.Point(15, 132)
        Me.Ex_Special_2.Name = "Ex_Special_2"
        Me.Ex_Special_2.Size = New System.Drawing.Size(115, 72)
        Me.Ex_Special_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Special_2.TabIndex = 10
        Me.Ex_Special_2.TabStop = False
        Me.Ex_Special_2.Tag = "2"
        '
        'Ex_Special_1
        '
        Me.Ex_Special_1.Image = CType(resources.GetObject("Ex_Special_1.Image"), System.Drawing.Image)
    End Sub

End Class
