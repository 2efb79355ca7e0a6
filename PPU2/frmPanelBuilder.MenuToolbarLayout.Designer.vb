Partial Class frmPanelBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPanelBuilder))
        '
        'c1dtpProperties
        '
        Me.c1dtpProperties.TabBackColor = System.Drawing.Color.Silver
        Me.c1dtpProperties.TabBackColorSelected = System.Drawing.Color.Lime
        Me.c1dtpProperties.TabForeColor = System.Drawing.Color.Black
        Me.c1dtpProperties.TabIndex = 1
        Me.c1dtpProperties.Text = "Properties"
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
        Me.PanelPropertyGrid.Size = New System.Drawing.Size(158, 242)
        Me.PanelPropertyGrid.TabIndex = 1
        Me.PanelPropertyGrid.ToolbarVisible = False
        Me.PanelPropertyGrid.ViewForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(1, Byte), Integer))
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
        Me.ToptrimPropertyGrid.Size = New System.Drawing.Size(158, 242)
        Me.ToptrimPropertyGrid.TabIndex = 223
        Me.ToptrimPropertyGrid.ToolbarVisible = False
        Me.ToptrimPropertyGrid.ViewForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(1, Byte), Integer))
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
        Me.ElementPropertyGrid.Size = New System.Drawing.Size(158, 242)
        Me.ElementPropertyGrid.TabIndex = 215
        Me.ElementPropertyGrid.ToolbarVisible = False
        Me.ElementPropertyGrid.ViewForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(1, Byte), Integer))
        '
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuView, Me.mnuOptions, Me.mnuHelp})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(790, 24)
        Me.mnuMain.TabIndex = 225
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNew, Me.mnuOpen, Me.mnuSave, Me.ToolStripSeparator1, Me.mnuPrintPreview, Me.mnuPrint, Me.ToolStripSeparator2, Me.mnuClose})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(37, 20)
        Me.mnuFile.Text = "&File"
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
        'mnuOpen
        '
        Me.mnuOpen.Image = CType(resources.GetObject("mnuOpen.Image"), System.Drawing.Image)
        Me.mnuOpen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuOpen.Size = New System.Drawing.Size(176, 22)
        Me.mnuOpen.Text = "&Open"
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
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(173, 6)
        '
        'mnuPrintPreview
        '
        Me.mnuPrintPreview.Image = CType(resources.GetObject("mnuPrintPreview.Image"), System.Drawing.Image)
        Me.mnuPrintPreview.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuPrintPreview.Name = "mnuPrintPreview"
        Me.mnuPrintPreview.Size = New System.Drawing.Size(176, 22)
        Me.mnuPrintPreview.Text = "Preview Panel Type"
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
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(173, 6)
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
        'mnuView
        '
        Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPN, Me.mnuGraphic, Me.ToolStripSeparator3, Me.mnuOnTop, Me.mnuPath, Me.mnuStatusbar, Me.mnuShowTip})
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
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(155, 6)
        '
        'mnuOnTop
        '
        Me.mnuOnTop.Image = CType(resources.GetObject("mnuOnTop.Image"), System.Drawing.Image)
        Me.mnuOnTop.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuOnTop.Name = "mnuOnTop"
        Me.mnuOnTop.Size = New System.Drawing.Size(158, 22)
        Me.mnuOnTop.Text = "Always on Top"
        '
        'mnuPath
        '
        Me.mnuPath.Image = CType(resources.GetObject("mnuPath.Image"), System.Drawing.Image)
        Me.mnuPath.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuPath.Name = "mnuPath"
        Me.mnuPath.Size = New System.Drawing.Size(158, 22)
        Me.mnuPath.Text = "Project Path"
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
        'mnuOptions
        '
        Me.mnuOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSIFOptions, Me.mnuPanelOptions, Me.ToolStripSeparator4, Me.mnuRemoveTop, Me.mnuRemoveAll, Me.mnuClearAll, Me.ToolStripSeparator5, Me.mnuMatch, Me.mnuProperties})
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.Size = New System.Drawing.Size(61, 20)
        Me.mnuOptions.Text = "Options"
        '
        'mnuSIFOptions
        '
        Me.mnuSIFOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSIFTAG3, Me.ToolStripSeparator17, Me.mnuSIFTAG4, Me.ToolStripSeparator6, Me.mnuSifTag5SideLevel, Me.mnuSIFTag5Color})
        Me.mnuSIFOptions.Image = CType(resources.GetObject("mnuSIFOptions.Image"), System.Drawing.Image)
        Me.mnuSIFOptions.Name = "mnuSIFOptions"
        Me.mnuSIFOptions.Overflow = System.Windows.Forms.ToolStripItemOverflow.Always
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
        'mnuSIFTAG4
        '
        Me.mnuSIFTAG4.Name = "mnuSIFTAG4"
        Me.mnuSIFTAG4.Size = New System.Drawing.Size(235, 22)
        Me.mnuSIFTAG4.Text = "SIF Tag4"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(232, 6)
        '
        'mnuSifTag5SideLevel
        '
        Me.mnuSifTag5SideLevel.Name = "mnuSifTag5SideLevel"
        Me.mnuSifTag5SideLevel.Size = New System.Drawing.Size(235, 22)
        Me.mnuSifTag5SideLevel.Text = "SIF Tag5 = Type + Side + Level"
        '
        'mnuSIFTag5Color
        '
        Me.mnuSIFTag5Color.Name = "mnuSIFTag5Color"
        Me.mnuSIFTag5Color.Size = New System.Drawing.Size(235, 22)
        Me.mnuSIFTag5Color.Text = "SIF Tag5 = Color"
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
        'MnuToolBar
        '
        Me.MnuToolBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnuToolBar.AutoSize = False
        Me.MnuToolBar.Dock = System.Windows.Forms.DockStyle.None
        Me.MnuToolBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btNew, Me.btOpen, Me.btSave, Me.ToolStripSeparator13, Me.btPrint, Me.btPrintPreview, Me.ToolStripSeparator14, Me.btPN, Me.btGraphic, Me.ToolStripSeparator15, Me.btCatalogView, Me.btOnTop, Me.btStatus, Me.btTips, Me.ToolStripSeparator16, Me.btHelp, Me.btExit})
        Me.MnuToolBar.Location = New System.Drawing.Point(0, 26)
        Me.MnuToolBar.Name = "MnuToolBar"
        Me.MnuToolBar.Size = New System.Drawing.Size(788, 25)
        Me.MnuToolBar.TabIndex = 226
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
        Me.btPN.ToolTipText = "Show Part Number"
        '
        'btGraphic
        '
        Me.btGraphic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btGraphic.Image = CType(resources.GetObject("btGraphic.Image"), System.Drawing.Image)
        Me.btGraphic.ImageTransparentColor = System.Drawing.Color.White
        Me.btGraphic.Name = "btGraphic"
        Me.btGraphic.Size = New System.Drawing.Size(23, 22)
        Me.btGraphic.Tag = "Graph"
        Me.btGraphic.ToolTipText = "Show Tile Graphic"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 25)
        '
        'btCatalogView
        '
        Me.btCatalogView.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btCatalogView.Image = CType(resources.GetObject("btCatalogView.Image"), System.Drawing.Image)
        Me.btCatalogView.ImageTransparentColor = System.Drawing.Color.White
        Me.btCatalogView.Name = "btCatalogView"
        Me.btCatalogView.Size = New System.Drawing.Size(23, 22)
        Me.btCatalogView.Tag = "Catalog"
        Me.btCatalogView.Text = "Catalog View"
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
        'btTips
        '
        Me.btTips.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btTips.Image = CType(resources.GetObject("btTips.Image"), System.Drawing.Image)
        Me.btTips.ImageTransparentColor = System.Drawing.Color.White
        Me.btTips.Name = "btTips"
        Me.btTips.Size = New System.Drawing.Size(23, 22)
        Me.btTips.Tag = "Tip"
        Me.btTips.ToolTipText = "Tool Tip"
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
        Me.btHelp.ToolTipText = "About"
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
        'StatusBar
        '
        Me.StatusBar.AllowMerge = False
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel0, Me.ToolStripStatusLabel7, Me.ToolStripStatusLabel8, Me.ToolStripStatusLabel10, Me.picStatusBarColor, Me.ToolStripStatusLabel9})
        Me.StatusBar.Location = New System.Drawing.Point(0, 450)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(790, 24)
        Me.StatusBar.SizingGrip = False
        Me.StatusBar.Stretch = False
        Me.StatusBar.TabIndex = 227
        '
        'ToolStripStatusLabel0
        '
        Me.ToolStripStatusLabel0.AutoSize = False
        Me.ToolStripStatusLabel0.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ToolStripStatusLabel0.Image = CType(resources.GetObject("ToolStripStatusLabel0.Image"), System.Drawing.Image)
        Me.ToolStripStatusLabel0.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripStatusLabel0.Name = "ToolStripStatusLabel0"
        Me.ToolStripStatusLabel0.Size = New System.Drawing.Size(520, 19)
        Me.ToolStripStatusLabel0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.AutoSize = False
        Me.ToolStripStatusLabel7.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ToolStripStatusLabel7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatusLabel7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(85, 19)
        Me.ToolStripStatusLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.AutoSize = False
        Me.ToolStripStatusLabel8.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ToolStripStatusLabel8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatusLabel8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(85, 19)
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.AutoSize = False
        Me.ToolStripStatusLabel10.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(80, 19)
        '
        'picStatusBarColor
        '
        Me.picStatusBarColor.AutoSize = False
        Me.picStatusBarColor.AutoToolTip = True
        Me.picStatusBarColor.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.picStatusBarColor.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.picStatusBarColor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.picStatusBarColor.Name = "picStatusBarColor"
        Me.picStatusBarColor.Size = New System.Drawing.Size(20, 19)
        Me.picStatusBarColor.ToolTipText = "Click to change default fabric color."
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(121, 15)
        Me.ToolStripStatusLabel9.Text = "ToolStripStatusLabel9"
        '
        'pnlGroup
        '
        Me.pnlGroup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlGroup.Controls.Add(Me.Tab_Page_8)
        Me.pnlGroup.Controls.Add(Me.optionPage)
        Me.pnlGroup.Controls.Add(Me.Pages_1)
        Me.pnlGroup.Controls.Add(Me.Pages_3)
        Me.pnlGroup.Controls.Add(Me.Pages_0)
        Me.pnlGroup.Controls.Add(Me.Pages_2)
        Me.pnlGroup.Controls.Add(Me.Pages_7)
        Me.pnlGroup.Controls.Add(Me.Pages_9)
        Me.pnlGroup.Controls.Add(Me.Pages_6)
        Me.pnlGroup.Controls.Add(Me.FlowLayoutPanel1)
        Me.pnlGroup.Controls.Add(Me.Pages_5)
        Me.pnlGroup.Controls.Add(Me.Pages_4)
        Me.pnlGroup.Controls.Add(Me.Pages_8)
        Me.pnlGroup.Controls.Add(Me.pnlDesign)
        Me.pnlGroup.Controls.Add(Me.Label1)
        Me.pnlGroup.Controls.Add(Me.Tab_Page_0)
        Me.pnlGroup.Controls.Add(Me.Tab_Page_4)
        Me.pnlGroup.Controls.Add(Me.Tab_Page_9)
        Me.pnlGroup.Controls.Add(Me.Tab_Page_5)
        Me.pnlGroup.Controls.Add(Me.Tab_Page_7)
        Me.pnlGroup.Controls.Add(Me.Tab_Page_6)
        Me.pnlGroup.Controls.Add(Me.Tab_Page_1)
        Me.pnlGroup.Controls.Add(Me.Tab_Page_3)
        Me.pnlGroup.Controls.Add(Me.Tab_Page_2)
        Me.pnlGroup.Location = New System.Drawing.Point(0, 52)
        Me.pnlGroup.Name = "pnlGroup"
        Me.pnlGroup.Size = New System.Drawing.Size(790, 396)
        Me.pnlGroup.TabIndex = 228
        '
        'Tab_Page_8
        '
        Me.Tab_Page_8.Controls.Add(Me.TabPage17)
        Me.Tab_Page_8.Controls.Add(Me.TabPage18)
        Me.Tab_Page_8.Location = New System.Drawing.Point(295, 34)
        Me.Tab_Page_8.Name = "Tab_Page_8"
        Me.Tab_Page_8.Padding = New System.Drawing.Point(28, 3)
        Me.Tab_Page_8.SelectedIndex = 0
        Me.Tab_Page_8.Size = New System.Drawing.Size(291, 357)
        Me.Tab_Page_8.TabIndex = 40
        Me.Tab_Page_8.TabStop = False
        '
        'TabPage17
        '
        Me.TabPage17.AutoScroll = True
        Me.TabPage17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage17.Controls.Add(Me.Ex_Fabric_10)
        Me.TabPage17.Controls.Add(Me.Ex_Fabric_9)
        Me.TabPage17.Controls.Add(Me.Ex_Fabric_8)
        Me.TabPage17.Controls.Add(Me.Ex_Fabric_7)
        Me.TabPage17.Controls.Add(Me.Ex_Fabric_6)
        Me.TabPage17.Controls.Add(Me.Ex_Fabric_5)
        Me.TabPage17.Controls.Add(Me.Label23)
        Me.TabPage17.Controls.Add(Me.Label24)
        Me.TabPage17.Controls.Add(Me.Label25)
        Me.TabPage17.Controls.Add(Me.Label26)
        Me.TabPage17.Controls.Add(Me.Label27)
        Me.TabPage17.Controls.Add(Me.Label28)
        Me.TabPage17.Controls.Add(Me.Ex_Fabric_4)
        Me.TabPage17.Controls.Add(Me.Ex_Fabric_3)
        Me.TabPage17.Controls.Add(Me.Label31)
        Me.TabPage17.Controls.Add(Me.Label32)
        Me.TabPage17.Location = New System.Drawing.Point(4, 22)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage17.Size = New System.Drawing.Size(283, 331)
        Me.TabPage17.TabIndex = 0
        Me.TabPage17.Text = "Fabric Base Insert"
        Me.TabPage17.UseVisualStyleBackColor = True
        '
        'Ex_Fabric_10
        '
        Me.Ex_Fabric_10.BackColor = System.Drawing.Color.Transparent
        Me.Ex_Fabric_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_Fabric_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ex_Fabric_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ex_Fabric_10.Image = CType(resources.GetObject("Ex_Fabric_10.Image"), System.Drawing.Image)
        Me.Ex_Fabric_10.Location = New System.Drawing.Point(360, 133)
        Me.Ex_Fabric_10.Name = "Ex_Fabric_10"
        Me.Ex_Fabric_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ex_Fabric_10.Size = New System.Drawing.Size(100, 150)
        Me.Ex_Fabric_10.TabIndex = 290
        '
        'Ex_Fabric_9
        '
        Me.Ex_Fabric_9.BackColor = System.Drawing.Color.Transparent
        Me.Ex_Fabric_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_Fabric_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ex_Fabric_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ex_Fabric_9.Image = CType(resources.GetObject("Ex_Fabric_9.Image"), System.Drawing.Image)
        Me.Ex_Fabric_9.Location = New System.Drawing.Point(246, 148)
        Me.Ex_Fabric_9.Name = "Ex_Fabric_9"
        Me.Ex_Fabric_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ex_Fabric_9.Size = New System.Drawing.Size(100, 135)
        Me.Ex_Fabric_9.TabIndex = 289
        '
        'Ex_Fabric_8
        '
        Me.Ex_Fabric_8.BackColor = System.Drawing.Color.Transparent
        Me.Ex_Fabric_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_Fabric_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ex_Fabric_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ex_Fabric_8.Image = CType(resources.GetObject("Ex_Fabric_8.Image"), System.Drawing.Image)
        Me.Ex_Fabric_8.Location = New System.Drawing.Point(246, 10)
        Me.Ex_Fabric_8.Name = "Ex_Fabric_8"
        Me.Ex_Fabric_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ex_Fabric_8.Size = New System.Drawing.Size(100, 120)
        Me.Ex_Fabric_8.TabIndex = 288
        '
        'Ex_Fabric_7
        '
        Me.Ex_Fabric_7.BackColor = System.Drawing.Color.Transparent
        Me.Ex_Fabric_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_Fabric_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ex_Fabric_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ex_Fabric_7.Image = CType(resources.GetObject("Ex_Fabric_7.Image"), System.Drawing.Image)
        Me.Ex_Fabric_7.Location = New System.Drawing.Point(132, 178)
        Me.Ex_Fabric_7.Name = "Ex_Fabric_7"
        Me.Ex_Fabric_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ex_Fabric_7.Size = New System.Drawing.Size(100, 105)
        Me.Ex_Fabric_7.TabIndex = 287
        '
        'Ex_Fabric_6
        '
        Me.Ex_Fabric_6.BackColor = System.Drawing.Color.Transparent
        Me.Ex_Fabric_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_Fabric_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ex_Fabric_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ex_Fabric_6.Image = CType(resources.GetObject("Ex_Fabric_6.Image"), System.Drawing.Image)
        Me.Ex_Fabric_6.Location = New System.Drawing.Point(132, 10)
        Me.Ex_Fabric_6.Name = "Ex_Fabric_6"
        Me.Ex_Fabric_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ex_Fabric_6.Size = New System.Drawing.Size(100, 90)
        Me.Ex_Fabric_6.TabIndex = 286
        '
        'Ex_Fabric_5
        '
        Me.Ex_Fabric_5.BackColor = System.Drawing.Color.Transparent
        Me.Ex_Fabric_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_Fabric_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ex_Fabric_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ex_Fabric_5.Image = CType(resources.GetObject("Ex_Fabric_5.Image"), System.Drawing.Image)
        Me.Ex_Fabric_5.Location = New System.Drawing.Point(18, 208)
        Me.Ex_Fabric_5.Name = "Ex_Fabric_5"
        Me.Ex_Fabric_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ex_Fabric_5.Size = New System.Drawing.Size(100, 75)
        Me.Ex_Fabric_5.TabIndex = 285
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(389, 283)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(42, 14)
        Me.Label23.TabIndex = 284
        Me.Label23.Text = "80"" Tile"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(277, 283)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(42, 14)
        Me.Label24.TabIndex = 283
        Me.Label24.Text = "72"" Tile"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(154, 283)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(42, 14)
        Me.Label25.TabIndex = 282
        Me.Label25.Text = "56"" Tile"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(277, 130)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(42, 14)
        Me.Label26.TabIndex = 281
        Me.Label26.Text = "64"" Tile"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(44, 283)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(42, 14)
        Me.Label27.TabIndex = 280
        Me.Label27.Text = "40"" Tile"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(154, 99)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(42, 14)
        Me.Label28.TabIndex = 279
        Me.Label28.Text = "48"" Tile"
        '
        'Ex_Fabric_4
        '
        Me.Ex_Fabric_4.BackColor = System.Drawing.Color.Transparent
        Me.Ex_Fabric_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_Fabric_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ex_Fabric_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ex_Fabric_4.Image = CType(resources.GetObject("Ex_Fabric_4.Image"), System.Drawing.Image)
        Me.Ex_Fabric_4.Location = New System.Drawing.Point(18, 94)
        Me.Ex_Fabric_4.Name = "Ex_Fabric_4"
        Me.Ex_Fabric_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ex_Fabric_4.Size = New System.Drawing.Size(100, 60)
        Me.Ex_Fabric_4.TabIndex = 278
        '
        'Ex_Fabric_3
        '
        Me.Ex_Fabric_3.BackColor = System.Drawing.Color.Transparent
        Me.Ex_Fabric_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_Fabric_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ex_Fabric_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ex_Fabric_3.Image = CType(resources.GetObject("Ex_Fabric_3.Image"), System.Drawing.Image)
        Me.Ex_Fabric_3.Location = New System.Drawing.Point(18, 10)
        Me.Ex_Fabric_3.Name = "Ex_Fabric_3"
        Me.Ex_Fabric_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ex_Fabric_3.Size = New System.Drawing.Size(100, 30)
        Me.Ex_Fabric_3.TabIndex = 277
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(44, 154)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(42, 14)
        Me.Label31.TabIndex = 276
        Me.Label31.Text = "32"" Tile"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(44, 41)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(42, 14)
        Me.Label32.TabIndex = 275
        Me.Label32.Text = "16"" Tile"
        '
        'TabPage18
        '
        Me.TabPage18.AutoScroll = True
        Me.TabPage18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage18.Controls.Add(Me.Ex_Fabric_2)
        Me.TabPage18.Controls.Add(Me.Ex_Fabric_1)
        Me.TabPage18.Controls.Add(Me.Label15)
        Me.TabPage18.Controls.Add(Me.Label16)
        Me.TabPage18.Location = New System.Drawing.Point(4, 22)
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage18.Size = New System.Drawing.Size(283, 331)
        Me.TabPage18.TabIndex = 1
        Me.TabPage18.Text = "Fabric Upper Insert"
        Me.TabPage18.UseVisualStyleBackColor = True
        '
        'Ex_Fabric_2
        '
        Me.Ex_Fabric_2.BackColor = System.Drawing.Color.Transparent
        Me.Ex_Fabric_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_Fabric_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ex_Fabric_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ex_Fabric_2.Image = CType(resources.GetObject("Ex_Fabric_2.Image"), System.Drawing.Image)
        Me.Ex_Fabric_2.Location = New System.Drawing.Point(18, 69)
        Me.Ex_Fabric_2.Name = "Ex_Fabric_2"
        Me.Ex_Fabric_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ex_Fabric_2.Size = New System.Drawing.Size(100, 30)
        Me.Ex_Fabric_2.TabIndex = 273
        '
        'Ex_Fabric_1
        '
        Me.Ex_Fabric_1.BackColor = System.Drawing.Color.Transparent
        Me.Ex_Fabric_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ex_Fabric_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ex_Fabric_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ex_Fabric_1.Image = CType(resources.GetObject("Ex_Fabric_1.Image"), System.Drawing.Image)
        Me.Ex_Fabric_1.Location = New System.Drawing.Point(18, 10)
        Me.Ex_Fabric_1.Name = "Ex_Fabric_1"
        Me.Ex_Fabric_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ex_Fabric_1.Size = New System.Drawing.Size(100, 15)
        Me.Ex_Fabric_1.TabIndex = 272
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(44, 99)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(42, 14)
        Me.Label15.TabIndex = 270
        Me.Label15.Text = "16"" Tile"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(44, 26)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(36, 14)
        Me.Label16.TabIndex = 269
        Me.Label16.Text = "8"" Tile"
        '
        'Pages_7
        '
        Me.Pages_7.Appearance = System.Windows.Forms.Appearance.Button
        Me.Pages_7.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.Pages_7.FlatAppearance.BorderSize = 2
        Me.Pages_7.Image = CType(resources.GetObject("Pages_7.Image"), System.Drawing.Image)
        Me.Pages_7.Location = New System.Drawing.Point(510, 0)
        Me.Pages_7.Name = "Pages_7"
        Me.Pages_7.Size = New System.Drawing.Size(55, 27)
        Me.Pages_7.TabIndex = 11
        Me.Pages_7.Tag = "7"
        Me.Pages_7.UseVisualStyleBackColor = True
        Me.Pages_7.Visible = False
        '
        'Pages_6
        '
        Me.Pages_6.Appearance = System.Windows.Forms.Appearance.Button
        Me.Pages_6.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.Pages_6.FlatAppearance.BorderSize = 2
        Me.Pages_6.Image = CType(resources.GetObject("Pages_6.Image"), System.Drawing.Image)
        Me.Pages_6.Location = New System.Drawing.Point(455, 0)
        Me.Pages_6.Name = "Pages_6"
        Me.Pages_6.Size = New System.Drawing.Size(55, 27)
        Me.Pages_6.TabIndex = 9
        Me.Pages_6.Tag = "6"
        Me.Pages_6.UseVisualStyleBackColor = True
        Me.Pages_6.Visible = False
        '
        'Pages_5
        '
        Me.Pages_5.Appearance = System.Windows.Forms.Appearance.Button
        Me.Pages_5.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.Pages_5.FlatAppearance.BorderSize = 2
        Me.Pages_5.Image = CType(resources.GetObject("Pages_5.Image"), System.Drawing.Image)
        Me.Pages_5.Location = New System.Drawing.Point(565, 0)
        Me.Pages_5.Name = "Pages_5"
        Me.Pages_5.Size = New System.Drawing.Size(55, 27)
        Me.Pages_5.TabIndex = 5
        Me.Pages_5.Tag = "5"
        Me.Pages_5.UseVisualStyleBackColor = True
        Me.Pages_5.Visible = False
        '
        'pnlDesign
        '
        Me.pnlDesign.BackColor = System.Drawing.Color.White
        Me.pnlDesign.ContextMenuStrip = Me.mnuPopupPanel
        Me.pnlDesign.Controls.Add(Me.pnlType)
        Me.pnlDesign.Controls.Add(Me.picHeightBox)
        Me.pnlDesign.Location = New System.Drawing.Point(6, 6)
        Me.pnlDesign.Name = "pnlDesign"
        Me.pnlDesign.Size = New System.Drawing.Size(280, 380)
        Me.pnlDesign.TabIndex = 2
        '
        'pnlType
        '
        Me.pnlType.BackColor = System.Drawing.Color.Transparent
        Me.pnlType.Controls.Add(Me.pnlSideLabel)
        Me.pnlType.Controls.Add(Me.lblTopCap)
        Me.pnlType.Controls.Add(Me.OutsidePanel_4)
        Me.pnlType.Controls.Add(Me.OutsidePanel_0)
        Me.pnlType.Controls.Add(Me.InsidePanel_1)
        Me.pnlType.Controls.Add(Me.InsidePanel_0)
        Me.pnlType.Controls.Add(Me.InsidePanel_2)
        Me.pnlType.Controls.Add(Me.InsidePanel_3)
        Me.pnlType.Controls.Add(Me.InsidePanel_4)
        Me.pnlType.Controls.Add(Me.OutsidePanel_1)
        Me.pnlType.Controls.Add(Me.picInsideframebase)
        Me.pnlType.Controls.Add(Me.OutsidePanel_2)
        Me.pnlType.Controls.Add(Me.picoutsideframebase)
        Me.pnlType.Controls.Add(Me.OutsidePanel_3)
        Me.pnlType.Location = New System.Drawing.Point(23, 38)
        Me.pnlType.Name = "pnlType"
        Me.pnlType.Size = New System.Drawing.Size(227, 320)
        Me.pnlType.TabIndex = 57
        '
        'pnlSideLabel
        '
        Me.pnlSideLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlSideLabel.BackColor = System.Drawing.Color.Transparent
        Me.pnlSideLabel.Controls.Add(Me.lblInside)
        Me.pnlSideLabel.Controls.Add(Me.lblOutside)
        Me.pnlSideLabel.Controls.Add(Me.lblDoorSwing)
        Me.pnlSideLabel.Location = New System.Drawing.Point(0, 301)
        Me.pnlSideLabel.Name = "pnlSideLabel"
        Me.pnlSideLabel.Size = New System.Drawing.Size(227, 19)
        Me.pnlSideLabel.TabIndex = 104
        '
        'lblInside
        '
        Me.lblInside.AutoSize = True
        Me.lblInside.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInside.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblInside.Location = New System.Drawing.Point(156, 2)
        Me.lblInside.Name = "lblInside"
        Me.lblInside.Size = New System.Drawing.Size(41, 14)
        Me.lblInside.TabIndex = 8
        Me.lblInside.Text = "Inside"
        '
        'lblOutside
        '
        Me.lblOutside.AutoSize = True
        Me.lblOutside.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOutside.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblOutside.Location = New System.Drawing.Point(24, 1)
        Me.lblOutside.Name = "lblOutside"
        Me.lblOutside.Size = New System.Drawing.Size(50, 14)
        Me.lblOutside.TabIndex = 7
        Me.lblOutside.Text = "Outside"
        '
        'lblDoorSwing
        '
        Me.lblDoorSwing.AutoSize = True
        Me.lblDoorSwing.BackColor = System.Drawing.Color.Transparent
        Me.lblDoorSwing.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDoorSwing.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDoorSwing.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblDoorSwing.Location = New System.Drawing.Point(105, 0)
        Me.lblDoorSwing.Name = "lblDoorSwing"
        Me.lblDoorSwing.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDoorSwing.Size = New System.Drawing.Size(14, 14)
        Me.lblDoorSwing.TabIndex = 144
        Me.lblDoorSwing.Text = "L"
        Me.lblDoorSwing.Visible = False
        '
        'lblTopCap
        '
        Me.lblTopCap.AutoSize = True
        Me.lblTopCap.BackColor = System.Drawing.Color.Transparent
        Me.lblTopCap.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTopCap.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
End Class
