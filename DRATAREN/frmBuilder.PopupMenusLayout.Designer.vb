Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by "Windows Form Designer"
    'It can be modified using "Windows Form Designer."  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuilder))
        Me.mnuPopupStanchionKit.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCatalogView_stanchionkit, Me.mnuPopupStanchionFacingFront, Me.ToolStripSeparator17, Me.mnuPopupStanchionHeight, Me.mnuPopupStanchionWidth, Me.mnuPopupStanchionType, Me.mnuPopupStanchionAccessorySlots, Me.mnuPopupStanchionFunctionOption, Me.ToolStripSeparator12, Me.mnuHutchShelf, Me.ToolStripSeparator23, Me.mnuRemoveTopStanchionKit, Me.mnuPopupHutchShelfRemove, Me.mnuPopupOverheadRemove, Me.ToolStripSeparator3, Me.mnuStanchionKitProperty})
        Me.mnuPopupStanchionKit.Name = "mnuPopupTile"
        Me.mnuPopupStanchionKit.Size = New System.Drawing.Size(268, 292)
        '
        'mnuCatalogView_stanchionkit
        '
        Me.mnuCatalogView_stanchionkit.Image = CType(resources.GetObject("mnuCatalogView_stanchionkit.Image"), System.Drawing.Image)
        Me.mnuCatalogView_stanchionkit.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCatalogView_stanchionkit.Name = "mnuCatalogView_stanchionkit"
        Me.mnuCatalogView_stanchionkit.Size = New System.Drawing.Size(267, 22)
        Me.mnuCatalogView_stanchionkit.Text = "Catalog View"
        '
        'mnuPopupStanchionFacingFront
        '
        Me.mnuPopupStanchionFacingFront.Name = "mnuPopupStanchionFacingFront"
        Me.mnuPopupStanchionFacingFront.Size = New System.Drawing.Size(267, 22)
        Me.mnuPopupStanchionFacingFront.Text = "Facing Front"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(264, 6)
        '
        'mnuPopupStanchionHeight
        '
        Me.mnuPopupStanchionHeight.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCboStanchionHeight})
        Me.mnuPopupStanchionHeight.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuPopupStanchionHeight.Name = "mnuPopupStanchionHeight"
        Me.mnuPopupStanchionHeight.Size = New System.Drawing.Size(267, 22)
        Me.mnuPopupStanchionHeight.Text = "Stanchion Height"
        '
        'mnuCboStanchionHeight
        '
        Me.mnuCboStanchionHeight.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.mnuCboStanchionHeight.Items.AddRange(New Object() {"10", "11", "12", "15", "16", "18"})
        Me.mnuCboStanchionHeight.Name = "mnuCboStanchionHeight"
        Me.mnuCboStanchionHeight.Size = New System.Drawing.Size(121, 23)
        Me.mnuCboStanchionHeight.Text = "10"
        '
        'mnuPopupStanchionWidth
        '
        Me.mnuPopupStanchionWidth.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCboStanchionwidth})
        Me.mnuPopupStanchionWidth.Name = "mnuPopupStanchionWidth"
        Me.mnuPopupStanchionWidth.Size = New System.Drawing.Size(267, 22)
        Me.mnuPopupStanchionWidth.Text = "Stanchion Width"
        '
        'mnuCboStanchionwidth
        '
        Me.mnuCboStanchionwidth.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.mnuCboStanchionwidth.Items.AddRange(New Object() {"24", "30", "36", "42", "48", "54", "60", "66", "72"})
        Me.mnuCboStanchionwidth.Name = "mnuCboStanchionwidth"
        Me.mnuCboStanchionwidth.Size = New System.Drawing.Size(121, 23)
        Me.mnuCboStanchionwidth.Text = "24"
        '
        'mnuPopupStanchionType
        '
        Me.mnuPopupStanchionType.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCboKits})
        Me.mnuPopupStanchionType.Name = "mnuPopupStanchionType"
        Me.mnuPopupStanchionType.Size = New System.Drawing.Size(267, 22)
        Me.mnuPopupStanchionType.Text = "Stanchion Configuration"
        '
        'mnuCboKits
        '
        Me.mnuCboKits.Name = "mnuCboKits"
        Me.mnuCboKits.Size = New System.Drawing.Size(121, 23)
        '
        'mnuPopupStanchionAccessorySlots
        '
        Me.mnuPopupStanchionAccessorySlots.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnucboAccessoryFun})
        Me.mnuPopupStanchionAccessorySlots.Name = "mnuPopupStanchionAccessorySlots"
        Me.mnuPopupStanchionAccessorySlots.Size = New System.Drawing.Size(267, 22)
        Me.mnuPopupStanchionAccessorySlots.Text = "Stanchion Accessory Slots"
        '
        'mnucboAccessoryFun
        '
        Me.mnucboAccessoryFun.Name = "mnucboAccessoryFun"
        Me.mnucboAccessoryFun.Size = New System.Drawing.Size(121, 23)
        '
        'mnuPopupStanchionFunctionOption
        '
        Me.mnuPopupStanchionFunctionOption.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCboStanchionFunctionOption})
        Me.mnuPopupStanchionFunctionOption.Name = "mnuPopupStanchionFunctionOption"
        Me.mnuPopupStanchionFunctionOption.Size = New System.Drawing.Size(267, 22)
        Me.mnuPopupStanchionFunctionOption.Text = "Stanchion Function Option"
        '
        'mnuCboStanchionFunctionOption
        '
        Me.mnuCboStanchionFunctionOption.Name = "mnuCboStanchionFunctionOption"
        Me.mnuCboStanchionFunctionOption.Size = New System.Drawing.Size(121, 23)
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(264, 6)
        '
        'mnuHutchShelf
        '
        Me.mnuHutchShelf.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCatalogView_HutchShelf, Me.ToolStripSeparator24, Me.mnuCmbHutchShelf})
        Me.mnuHutchShelf.Name = "mnuHutchShelf"
        Me.mnuHutchShelf.Size = New System.Drawing.Size(267, 22)
        Me.mnuHutchShelf.Text = "Hutch Shelf"
        '
        'mnuCatalogView_HutchShelf
        '
        Me.mnuCatalogView_HutchShelf.Image = CType(resources.GetObject("mnuCatalogView_HutchShelf.Image"), System.Drawing.Image)
        Me.mnuCatalogView_HutchShelf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCatalogView_HutchShelf.Name = "mnuCatalogView_HutchShelf"
        Me.mnuCatalogView_HutchShelf.Size = New System.Drawing.Size(181, 22)
        Me.mnuCatalogView_HutchShelf.Text = "Catalog View"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(178, 6)
        '
        'mnuCmbHutchShelf
        '
        Me.mnuCmbHutchShelf.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.mnuCmbHutchShelf.Name = "mnuCmbHutchShelf"
        Me.mnuCmbHutchShelf.Size = New System.Drawing.Size(121, 23)
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(264, 6)
        '
        'mnuRemoveTopStanchionKit
        '
        Me.mnuRemoveTopStanchionKit.Image = CType(resources.GetObject("mnuRemoveTopStanchionKit.Image"), System.Drawing.Image)
        Me.mnuRemoveTopStanchionKit.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuRemoveTopStanchionKit.Name = "mnuRemoveTopStanchionKit"
        Me.mnuRemoveTopStanchionKit.Size = New System.Drawing.Size(267, 22)
        Me.mnuRemoveTopStanchionKit.Text = "Remove Stanchion"
        Me.mnuRemoveTopStanchionKit.ToolTipText = "Remove the top Stanchion Kit and attached Hutch Shelf"
        '
        'mnuPopupHutchShelfRemove
        '
        Me.mnuPopupHutchShelfRemove.Image = CType(resources.GetObject("mnuPopupHutchShelfRemove.Image"), System.Drawing.Image)
        Me.mnuPopupHutchShelfRemove.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuPopupHutchShelfRemove.Name = "mnuPopupHutchShelfRemove"
        Me.mnuPopupHutchShelfRemove.Size = New System.Drawing.Size(267, 22)
        Me.mnuPopupHutchShelfRemove.Text = "Remove Hutch Shelf"
        Me.mnuPopupHutchShelfRemove.ToolTipText = "Remove the hutch shelf attached to the top stanchion"
        '
        'mnuPopupOverheadRemove
        '
        Me.mnuPopupOverheadRemove.Image = CType(resources.GetObject("mnuPopupOverheadRemove.Image"), System.Drawing.Image)
        Me.mnuPopupOverheadRemove.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuPopupOverheadRemove.Name = "mnuPopupOverheadRemove"
        Me.mnuPopupOverheadRemove.Size = New System.Drawing.Size(267, 22)
        Me.mnuPopupOverheadRemove.Text = "Remove Overhead"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(264, 6)
        '
        'mnuStanchionKitProperty
        '
        Me.mnuStanchionKitProperty.Image = CType(resources.GetObject("mnuStanchionKitProperty.Image"), System.Drawing.Image)
        Me.mnuStanchionKitProperty.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuStanchionKitProperty.Name = "mnuStanchionKitProperty"
        Me.mnuStanchionKitProperty.Size = New System.Drawing.Size(267, 22)
        Me.mnuStanchionKitProperty.Text = "Stanchion Kit/Hutch Shelf Properties"
        '
        'mnuPopupOverhead
        '
        Me.mnuPopupOverhead.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOverheadOption, Me.mnuCatalogView_Overhead, Me.mnuOverheadFacingFront, Me.mnuPopupOverheadType, Me.ToolStripSeparator4, Me.mnuRemoveOverhead, Me.ToolStripSeparator5, Me.mnuOverheadProperty})
        Me.mnuPopupOverhead.Name = "mnuPopupTile"
        Me.mnuPopupOverhead.Size = New System.Drawing.Size(182, 148)
        '
        'mnuOverheadOption
        '
        Me.mnuOverheadOption.Name = "mnuOverheadOption"
        Me.mnuOverheadOption.Size = New System.Drawing.Size(181, 22)
        Me.mnuOverheadOption.Text = "Overhead Options"
        '
        'mnuCatalogView_Overhead
        '
        Me.mnuCatalogView_Overhead.Image = CType(resources.GetObject("mnuCatalogView_Overhead.Image"), System.Drawing.Image)
        Me.mnuCatalogView_Overhead.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCatalogView_Overhead.Name = "mnuCatalogView_Overhead"
        Me.mnuCatalogView_Overhead.Size = New System.Drawing.Size(181, 22)
        Me.mnuCatalogView_Overhead.Text = "Catalog View"
        '
        'mnuOverheadFacingFront
        '
        Me.mnuOverheadFacingFront.Name = "mnuOverheadFacingFront"
        Me.mnuOverheadFacingFront.Size = New System.Drawing.Size(181, 22)
        Me.mnuOverheadFacingFront.Text = "Facing Front"
        '
        'mnuPopupOverheadType
        '
        Me.mnuPopupOverheadType.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCboOverheadType})
        Me.mnuPopupOverheadType.Name = "mnuPopupOverheadType"
        Me.mnuPopupOverheadType.Size = New System.Drawing.Size(181, 22)
        Me.mnuPopupOverheadType.Text = "Overhead Unit"
        '
        'mnuCboOverheadType
        '
        Me.mnuCboOverheadType.DropDownWidth = 180
        Me.mnuCboOverheadType.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.mnuCboOverheadType.Name = "mnuCboOverheadType"
        Me.mnuCboOverheadType.Size = New System.Drawing.Size(200, 23)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(178, 6)
        '
        'mnuRemoveOverhead
        '
        Me.mnuRemoveOverhead.Image = CType(resources.GetObject("mnuRemoveOverhead.Image"), System.Drawing.Image)
        Me.mnuRemoveOverhead.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuRemoveOverhead.Name = "mnuRemoveOverhead"
        Me.mnuRemoveOverhead.Size = New System.Drawing.Size(181, 22)
        Me.mnuRemoveOverhead.Text = "Remove Overhead"
        Me.mnuRemoveOverhead.ToolTipText = "Remove Overhead"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(178, 6)
        '
        'mnuOverheadProperty
        '
        Me.mnuOverheadProperty.Image = CType(resources.GetObject("mnuOverheadProperty.Image"), System.Drawing.Image)
        Me.mnuOverheadProperty.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuOverheadProperty.Name = "mnuOverheadProperty"
        Me.mnuOverheadProperty.Size = New System.Drawing.Size(181, 22)
        Me.mnuOverheadProperty.Text = overheadPropertyText
        '
        'mnuPopupFillerPanel
        '
        Me.mnuPopupFillerPanel.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFillerPanelGap})
        Me.mnuPopupFillerPanel.Name = "mnuPopupTile"
        Me.mnuPopupFillerPanel.Size = New System.Drawing.Size(156, 26)
        '
        'mnuFillerPanelGap
        '
        Me.mnuFillerPanelGap.Name = "mnuFillerPanelGap"
        Me.mnuFillerPanelGap.Size = New System.Drawing.Size(155, 22)
        Me.mnuFillerPanelGap.Text = "Filler Panel Gap"
        '
        'frmBuilder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1036, 800)
        Me.Controls.Add(Me.pnlContainer)
        Me.Controls.Add(Me.C1CommandDock1)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.mnuToolBar)
        Me.Controls.Add(Me.MenuStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.MaximizeBox = False
        Me.Name = "frmBuilder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Beside Storage"
        Me.TopMost = True
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.mnuToolBar.ResumeLayout(False)
        Me.mnuToolBar.PerformLayout()
        CType(Me.C1DockingTab_Design, System.Windows.Forms.Control).ResumeLayout(False)
        Me.pnlType.ResumeLayout(False)
        Me.pnlType.PerformLayout()
        Me.tlbPanelType.ResumeLayout(False)
        Me.tlbPanelType.PerformLayout()
        Me.pnlDesign.ResumeLayout(False)
        Me.tabctrlDesign.ResumeLayout(False)
        Me.tabBaseUnit.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.BaseUnitType12.ResumeLayout(False)
        Me.TabPage20.ResumeLayout(False)
        Me.Open_1and1HalfH.ResumeLayout(False)
        Me.Open_1and1HalfH.PerformLayout()
        CType(Me.Single_Open2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Open_2H.ResumeLayout(False)
        Me.Open_2H.PerformLayout()
        CType(Me.Single_Open3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Open_1H.ResumeLayout(False)
        Me.Open_1H.PerformLayout()
        CType(Me.Single_Open1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BaseUnitType16.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        Me.Open_1and1HalfHD.ResumeLayout(False)
        Me.Open_1and1HalfHD.PerformLayout()
        CType(Me.Double_Open2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Open_2HD.ResumeLayout(False)
        Me.Open_2HD.PerformLayout()
        CType(Me.Double_Open3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Open_1HD.ResumeLayout(False)
        Me.Open_1HD.PerformLayout()
        CType(Me.Double_Open1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BaseUnitType8.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.HingedDoor_DrawerCombination_Dbl_1and1HalfH.ResumeLayout(False)
        Me.HingedDoor_DrawerCombination_Dbl_1and1HalfH.PerformLayout()
        CType(Me.DoubleHingedDoor_DrawerCombination_BDO_R2_D12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleHingedDoor_DrawerCombination_BDO_L2_D12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HingedDoor_DrawerCombination_Dbl_2H.ResumeLayout(False)
        Me.HingedDoor_DrawerCombination_Dbl_2H.PerformLayout()
        CType(Me.DoubleHingedDoor_DrawerCombination_BDO_R3_D18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleHingedDoor_DrawerCombination_BDO_L3_D18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BaseUnitType13.ResumeLayout(False)
        Me.TabPage21.ResumeLayout(False)
        Me.OpenStorageWidthDrawer_Dbl_2H.ResumeLayout(False)
        Me.OpenStorageWidthDrawer_Dbl_2H.PerformLayout()
        CType(Me.DoubleOpenStorageWithDrawer_OLO_3R, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleOpenStorageWithDrawer_OBL_3R, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleOpenStorageWithDrawer_OBL_3L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleOpenStorageWithDrawer_BO_3L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleOpenStorageWithDrawer_BO_3R, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleOpenStorageWithDrawer_OLO_3L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OpenStorageWidthDrawer_Dlb_1and1halfH.ResumeLayout(False)
        Me.OpenStorageWidthDrawer_Dlb_1and1halfH.PerformLayout()
        CType(Me.DoubleOpenStorageWithDrawer_BO_2R, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleOpenStorageWithDrawer_OLO_2R, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleOpenStorageWithDrawer_BO_2L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleOpenStorageWithDrawer_OLO_2L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BaseUnitType6.ResumeLayout(False)
        Me.TabPage31.ResumeLayout(False)
        Me.HingedDoor_Trl_1H.ResumeLayout(False)
        Me.HingedDoor_Trl_1H.PerformLayout()
        CType(Me.TripleHingedDoor_ODO1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TripleHingedDoor_DDD1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TripleHingedDoor_DOD1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HingedDoor_Trl_1and1HalfH.ResumeLayout(False)
        Me.HingedDoor_Trl_1and1HalfH.PerformLayout()
        CType(Me.TripleHingedDoor_ODO2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TripleHingedDoor_DDD2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TripleHingedDoor_DOD2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BaseUnitType17.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.DoubleSlidingDoor_1HT.ResumeLayout(False)
        Me.DoubleSlidingDoor_1HT.PerformLayout()
        CType(Me.DoubleSlidingDoor_C, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DoubleSlidingDoor_1and1HalfHT.ResumeLayout(False)
        Me.DoubleSlidingDoor_1and1HalfHT.PerformLayout()
        CType(Me.DoubleSlidingDoor_2C, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BaseUnitType0.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.DoubleSlidingDoor_2H.ResumeLayout(False)
        Me.DoubleSlidingDoor_2H.PerformLayout()
        CType(Me.DoubleSlidingDoor_3L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleSlidingDoor_3R, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DoubleSlidingDoor_1H.ResumeLayout(False)
        Me.DoubleSlidingDoor_1H.PerformLayout()
        CType(Me.DoubleSlidingDoor_1L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleSlidingDoor_1R, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DoubleSlidingDoor_1and1HalfH.ResumeLayout(False)
        Me.DoubleSlidingDoor_1and1HalfH.PerformLayout()
        CType(Me.DoubleSlidingDoor_2R, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleSlidingDoor_2L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BaseUnitType2.ResumeLayout(False)
        Me.TabPage26.ResumeLayout(False)
        Me.DrawerCombinations_Sngl_1H.ResumeLayout(False)
        Me.DrawerCombinations_Sngl_1H.PerformLayout()
        CType(Me.Single_Lateral1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DrawerCombinations_Sngl_1and1HalfH.ResumeLayout(False)
        Me.DrawerCombinations_Sngl_1and1HalfH.PerformLayout()
        CType(Me.Single_BoxLateral2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DrawerCombinations_Sngl_2H.ResumeLayout(False)
        Me.DrawerCombinations_Sngl_2H.PerformLayout()
        CType(Me.Single_LateralLateral3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BaseUnitType10.ResumeLayout(False)
        Me.TabPage11.ResumeLayout(False)
        Me.HingedDoor_OpenStorageUnit_Sngl_1and1HalfH.ResumeLayout(False)
        Me.HingedDoor_OpenStorageUnit_Sngl_1and1HalfH.PerformLayout()
        CType(Me.SingleHingedDoor_OpenHingedDoor2_12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HingedDoor_OpenStorageUnit_Sngl_2H.ResumeLayout(False)
        Me.HingedDoor_OpenStorageUnit_Sngl_2H.PerformLayout()
        CType(Me.SingleHingedDoor_OpenHingedDoor3_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SingleHingedDoor_OpenHingedDoor3_18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BaseUnitType5.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.Hinged_Door_Sngl_1and1HalfH.ResumeLayout(False)
        Me.Hinged_Door_Sngl_1and1HalfH.PerformLayout()
        CType(Me.SingleHingedDoor_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Hinged_Door_Sngl_1H.ResumeLayout(False)
        Me.Hinged_Door_Sngl_1H.PerformLayout()
        CType(Me.SingleHingedDoor_1_D12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Hinged_Door_Sngl_2H.ResumeLayout(False)
        Me.Hinged_Door_Sngl_2H.PerformLayout()
        CType(Me.SingleHingedDoor_3__D18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BaseUnitType4.ResumeLayout(False)
        Me.TabPage27.ResumeLayout(False)
        Me.HingedDoor_Dbl_1H.ResumeLayout(False)
        Me.HingedDoor_Dbl_1H.PerformLayout()
        CType(Me.DoubleHingedDoor_1L12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleHingedDoor_1R12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HingedDoor_Dbl_1and1HalfH.ResumeLayout(False)
        Me.HingedDoor_Dbl_1and1HalfH.PerformLayout()
        CType(Me.DoubleHingedDoor_2R18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleHingedDoor_2L18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HingedDoor_Dbl_2H.ResumeLayout(False)
        Me.HingedDoor_Dbl_2H.PerformLayout()
        CType(Me.DoubleHingedDoor_3R24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleHingedDoor_3L24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BaseUnitType1.ResumeLayout(False)
        Me.TabPage19.ResumeLayout(False)
        Me.DrawerCombinations_dbl_1and1HalfH.ResumeLayout(False)
        Me.DrawerCombinations_dbl_1and1HalfH.PerformLayout()
        CType(Me.DoubleDrawerCombination_BLO_2R, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleDrawerCombination_BLO_2L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DrawerCombinations_dbl_1H.ResumeLayout(False)
        Me.DrawerCombinations_dbl_1H.PerformLayout()
        CType(Me.DoubleDrawerCombination_OLO_1R, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleDrawerCombination_OLO_1L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DrawerCombinations_dbl_2H.ResumeLayout(False)
        Me.DrawerCombinations_dbl_2H.PerformLayout()
        CType(Me.DoubleDrawerCombination_LLO_3R, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleDrawerCombination_LLO_3L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BaseUnitType11.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.HingedDoor_OpenStorageUnit_dbl_1and1HalfH.ResumeLayout(False)
        Me.HingedDoor_OpenStorageUnit_dbl_1and1HalfH.PerformLayout()
        CType(Me.DoubleHingedDoorOpenStorage_ODO_2R_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleHingedDoorOpenStorage_ODO_2L_12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HingedDoor_OpenStorageUnit_dbl_2H.ResumeLayout(False)
        Me.HingedDoor_OpenStorageUnit_dbl_2H.PerformLayout()
        CType(Me.DoubleHingedDoorOpenStorage_ODO_L_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleHingedDoorOpenStorage_ODO_R_18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleHingedDoorOpenStorage_ODO_R_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DoubleHingedDoorOpenStorage_ODO_L_18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BaseUnitType15.ResumeLayout(False)
        Me.TabPage16.ResumeLayout(False)
        Me.SingleSlidingDoor_1and1HalfH.ResumeLayout(False)
        Me.SingleSlidingDoor_1and1HalfH.PerformLayout()
        CType(Me.SingleSlidingDoor_R2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SingleSlidingDoor_L2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SingleSlidingDoor_1H.ResumeLayout(False)
        Me.SingleSlidingDoor_1H.PerformLayout()
        CType(Me.SingleSlidingDoor_R1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SingleSlidingDoor_L1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SingleSlidingDoor_2H.ResumeLayout(False)
        Me.SingleSlidingDoor_2H.PerformLayout()
        CType(Me.SingleSlidingDoor_R3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SingleSlidingDoor_L3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BaseUnitType3.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.DrawerCombinations_Triple_1H.ResumeLayout(False)
        Me.DrawerCombinations_Triple_1H.PerformLayout()
        CType(Me.BT_OpenStorage_Lateral_OpenStorage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DrawerCombinations_Triple_1and1HalfH.ResumeLayout(False)
        Me.DrawerCombinations_Triple_1and1HalfH.PerformLayout()
        CType(Me.BT_OpenStorage_BoxLateral_OpenStorage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BaseUnitType7.ResumeLayout(False)
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        Me.HingedDoor_DrawerCombination_Sngl_2H.ResumeLayout(False)
        Me.HingedDoor_DrawerCombination_Sngl_2H.PerformLayout()
        CType(Me.SingleHingedDoorDrawerCombination_BD_18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HingedDoor_DrawerCombination_Sngl_1and1HalfH.ResumeLayout(False)
        Me.HingedDoor_DrawerCombination_Sngl_1and1HalfH.PerformLayout()
        CType(Me.SingleHingedDoorDrawerCombination_BD_12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BaseUnitType14.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.OpenStorageWidthDrawer_Single_2H.ResumeLayout(False)
        Me.OpenStorageWidthDrawer_Single_2H.PerformLayout()
        CType(Me.Single_OpenLateral3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Single_BoxOpen3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Single_OpenBoxLateral3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OpenStorageWidthDrawer_Single_1and1halfH.ResumeLayout(False)
        Me.OpenStorageWidthDrawer_Single_1and1halfH.PerformLayout()
        CType(Me.Single_OpenLateral2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Single_BoxOpen2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BaseUnitType9.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.HingedDoor_DrawerCombination_Trl_1and1HalfH.ResumeLayout(False)
        Me.HingedDoor_DrawerCombination_Trl_1and1HalfH.PerformLayout()
        CType(Me.TripleHingedDoor_DrawerCombination_DBDD2_D18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TripleHingedDoor_DrawerCombination_DBLD2_D18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TripleHingedDoor_DrawerCombination_OBDO2_D18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HingedDoor_DrawerCombination_Trl_1H.ResumeLayout(False)
        Me.HingedDoor_DrawerCombination_Trl_1H.PerformLayout()
        CType(Me.TripleHingedDoor_DrawerCombination_DLD1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHight.ResumeLayout(False)
        Me.grpHight.PerformLayout()
        Me.tabTop.ResumeLayout(False)
        Me.tabTop.PerformLayout()
        Me.grpWood.ResumeLayout(False)
        CType(Me.StorageTop_WKG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StorageTop_WJG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StorageTop_WKS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StorageTop_WJS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLaminate.ResumeLayout(False)
        CType(Me.StorageTop_LKG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StorageTop_LKS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StorageTop_LJG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StorageTop_LJS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabStanchionKit.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        CType(Me.Hutch_Shelf_W, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Hutch_Shelf_L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpstanchionKits.ResumeLayout(False)
        Me.grpstanchionKits.PerformLayout()
        Me.grpFuncationOption.ResumeLayout(False)
        Me.Kit_H.ResumeLayout(False)
        Me.Kit_H.PerformLayout()
        CType(Me.picKitH_FunctionOption3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picKitH_FunctionOption1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picKitH_FunctionOption2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Kit_G.ResumeLayout(False)
        Me.Kit_G.PerformLayout()
        CType(Me.picKitG_FunctionOption2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picKitG_FunctionOption1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picKitG_FunctionOption3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Kit_Q.ResumeLayout(False)
        Me.Kit_Q.PerformLayout()
        CType(Me.picKitQ_FunctionOption1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picKitQ_FunctionOption2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picKitQ_FunctionOption3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Kit_M.ResumeLayout(False)
        Me.Kit_M.PerformLayout()
        CType(Me.picKitM_FunctionOption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Kit_N.ResumeLayout(False)
        Me.Kit_N.PerformLayout()
        CType(Me.picKitN_FunctionOption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Kit_P.ResumeLayout(False)
        Me.Kit_P.PerformLayout()
        CType(Me.picKitP_FunctionOption1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picKitP_FunctionOption3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picKitP_FunctionOption2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabOverhead.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.grpSingleSidedSlidingDoor.ResumeLayout(False)
        Me.grpSingleSidedSlidingDoor.PerformLayout()
        CType(Me.picSingleSidedDoubleDoor_SlidingRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSingleSidedDoubleDoor_SlidingLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSingleSidedSlidingDoor_SlidingRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSingleSidedSlidingDoor_SlidingLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSinglesidedHingedDoor.ResumeLayout(False)
        Me.grpSinglesidedHingedDoor.PerformLayout()
        CType(Me.PicSingleSidedHingedDoor_OpenLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSingleSidedHingedDoor_OpenRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSingleSidedHingedDoor_Full, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSingleSidedOpen.ResumeLayout(False)
        Me.grpSingleSidedOpen.PerformLayout()
        CType(Me.picSingleSidedOpen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDualSidedOpen.ResumeLayout(False)
        Me.grpDualSidedOpen.PerformLayout()
        CType(Me.picDualSideOpen_Left, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDualSideOpen_Right, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDualSidedSlidingDoor.ResumeLayout(False)
        Me.grpDualSidedSlidingDoor.PerformLayout()
        CType(Me.picDualSideSlidingDoor_SlidingLeftRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDualSideSlidingDoor_SlidingLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1DockingTab_Projects, System.Windows.Forms.Control).ResumeLayout(False)
        Me.pnlProjects.ResumeLayout(False)
        CType(Me.C1DockingTab_Properties, System.Windows.Forms.Control).ResumeLayout(False)
        Me.pnlProperties.ResumeLayout(False)
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        CType(Me.C1CommandDock1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1CommandDock1, System.Windows.Forms.Control).ResumeLayout(False)
        CType(Me.C1DockingTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1DockingTabControl, System.Windows.Forms.Control).ResumeLayout(False)
        Me.pnlContainer.ResumeLayout(False)
        Me.pnldesigner.ResumeLayout(False)
        Me.pnlRoom.ResumeLayout(False)
        Me.pnlRoom.PerformLayout()
        Me.picUP.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.picDown.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuPopupBase.ResumeLayout(False)
        Me.mnuPopupStanchionKit.ResumeLayout(False)
        Me.mnuPopupOverhead.ResumeLayout(False)
        Me.mnuPopupFillerPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
