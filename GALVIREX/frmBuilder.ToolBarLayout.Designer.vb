Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuilder))
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(53, 36)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(29, 13)
        Me.Label41.TabIndex = 12
        Me.Label41.Text = "8"" H"
        '
        'Ex_Markboard_3
        '
        Me.Ex_Markboard_3.Image = CType(resources.GetObject("Ex_Markboard_3.Image"), System.Drawing.Image)
        Me.Ex_Markboard_3.Location = New System.Drawing.Point(15, 229)
        Me.Ex_Markboard_3.Name = "Ex_Markboard_3"
        Me.Ex_Markboard_3.Size = New System.Drawing.Size(115, 96)
        Me.Ex_Markboard_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Markboard_3.TabIndex = 11
        Me.Ex_Markboard_3.TabStop = False
        Me.Ex_Markboard_3.Tag = "3"
        '
        'Ex_Markboard_2
        '
        Me.Ex_Markboard_2.Image = CType(resources.GetObject("Ex_Markboard_2.Image"), System.Drawing.Image)
        Me.Ex_Markboard_2.Location = New System.Drawing.Point(15, 132)
        Me.Ex_Markboard_2.Name = "Ex_Markboard_2"
        Me.Ex_Markboard_2.Size = New System.Drawing.Size(115, 72)
        Me.Ex_Markboard_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Markboard_2.TabIndex = 10
        Me.Ex_Markboard_2.TabStop = False
        Me.Ex_Markboard_2.Tag = "2"
        '
        'Ex_Markboard_1
        '
        Me.Ex_Markboard_1.Image = CType(resources.GetObject("Ex_Markboard_1.Image"), System.Drawing.Image)
        Me.Ex_Markboard_1.Location = New System.Drawing.Point(15, 59)
        Me.Ex_Markboard_1.Name = "Ex_Markboard_1"
        Me.Ex_Markboard_1.Size = New System.Drawing.Size(115, 48)
        Me.Ex_Markboard_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Markboard_1.TabIndex = 9
        Me.Ex_Markboard_1.TabStop = False
        Me.Ex_Markboard_1.Tag = "1"
        '
        'Ex_Markboard_0
        '
        Me.Ex_Markboard_0.Image = CType(resources.GetObject("Ex_Markboard_0.Image"), System.Drawing.Image)
        Me.Ex_Markboard_0.Location = New System.Drawing.Point(15, 10)
        Me.Ex_Markboard_0.Name = "Ex_Markboard_0"
        Me.Ex_Markboard_0.Size = New System.Drawing.Size(115, 24)
        Me.Ex_Markboard_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Markboard_0.TabIndex = 8
        Me.Ex_Markboard_0.TabStop = False
        Me.Ex_Markboard_0.Tag = "0"
        '
        'ToolTip
        '
        Me.ToolTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'MnuToolBar
        '
        Me.MnuToolBar.AutoSize = False
        Me.MnuToolBar.Dock = System.Windows.Forms.DockStyle.None
        Me.MnuToolBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btNew, Me.btOpen, Me.btSave, Me.ToolStripSeparator13, Me.btPrint, Me.btPrintPreview, Me.ToolStripSeparator14, Me.btPN, Me.btCatalogView, Me.btGraphic, Me.ToolStripSeparator15, Me.btOnTop, Me.btStatus, Me.btToolTip, Me.ToolStripSeparator16, Me.btHelp, Me.btExit})
        Me.MnuToolBar.Location = New System.Drawing.Point(0, 25)
        Me.MnuToolBar.Name = "MnuToolBar"
        Me.MnuToolBar.Size = New System.Drawing.Size(1001, 25)
        Me.MnuToolBar.TabIndex = 93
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
        'frmBuilder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(875, 525)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.mnuMain)
        Me.Controls.Add(Me.pnlGroup)
        Me.Controls.Add(Me.MnuToolBar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmBuilder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmBuilder_HC"
        Me.TopMost = True
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        CType(Me.Ex_BaseFrame_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_BaseFrame_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_BaseFrame_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_BaseFrame_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_BaseFrame_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_BaseFrame_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PanelOptions1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.Ex_OpenBaseFrame_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_OpenBaseFrame_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_OpenBaseFrame_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_OpenBaseFrame_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_OpenBaseFrame_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_OpenBaseFrame_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage17.ResumeLayout(False)
        Me.TabPage17.PerformLayout()
        CType(Me.Ex_Special_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Special_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Special_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Special_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Special_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Special_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Special_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Special_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Special_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page4.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        CType(Me.Ex_WoodSet_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_WoodSet_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_WoodSet_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_WoodSet_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_WoodSet_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_WoodSet_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page8.ResumeLayout(False)
        Me.Tab_Page5.ResumeLayout(False)
        Me.Tab_Page9.ResumeLayout(False)
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        CType(Me.Ex_Fab_Green7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Fab_Green0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Fab_Green1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Fab_Green2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Fab_Green3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Fab_Green4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Fab_Green5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Fab_Green6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Fab_Green8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        CType(Me.Ex_Fab_Green_Tech6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Fab_Green_Tech3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Fab_Green_Tech5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Fab_Green_Tech2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Fab_Green_Tech4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Fab_Green_Tech1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuPopupPanel.ResumeLayout(False)
        CType(Me.Ex_Laminate1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuPopupTile.ResumeLayout(False)
        Me.TabPage23.ResumeLayout(False)
        Me.TabPage23.PerformLayout()
        CType(Me.Ex_Laminate_Tech4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Laminate_Tech1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Laminate_Tech2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Laminate_Tech5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Laminate_Tech3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Laminate_Tech6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page13.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.Ex_Glass1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        CType(Me.EX_Open1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Laminate3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTopCap.ResumeLayout(False)
        Me.pnlTopCap.PerformLayout()
        CType(Me.picTopTrimOption, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page11.ResumeLayout(False)
        Me.TabPage25.ResumeLayout(False)
        Me.TabPage25.PerformLayout()
        CType(Me.Ex_Laminate8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Laminate7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Laminate6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Laminate5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Laminate4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Laminate2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Laminate0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.picHeightBox.ResumeLayout(False)
        Me.picHeightBox.PerformLayout()
        Me.pnlSideLabel.ResumeLayout(False)
        Me.pnlSideLabel.PerformLayout()
        Me.InsidePanel_2.ResumeLayout(False)
        Me.c1dtpPanelTypes.ResumeLayout(False)
        Me.OutsidePanel_0.ResumeLayout(False)
        Me.lblBeltlinePower2.ResumeLayout(False)
        Me.lblBeltlinePower1.ResumeLayout(False)
        Me.c1dtpProperties.ResumeLayout(False)
        Me.OutsidePanel_2.ResumeLayout(False)
        Me.OutsidePanel_raceway.ResumeLayout(False)
        Me.OutsidePanel_raceway.PerformLayout()
        Me.bRacewayPower2.ResumeLayout(False)
        Me.bRacewayPower1.ResumeLayout(False)
        Me.pnlType.ResumeLayout(False)
        Me.InsidePanel_raceway.ResumeLayout(False)
        Me.InsidePanel_raceway.PerformLayout()
        Me.bRacewayPower4.ResumeLayout(False)
        Me.bRacewayPower3.ResumeLayout(False)
        Me.InsidePanel_1.ResumeLayout(False)
        Me.InsidePanel_0.ResumeLayout(False)
        Me.lblBeltlinePower4.ResumeLayout(False)
        Me.lblBeltlinePower3.ResumeLayout(False)
        Me.OutsidePanel_1.ResumeLayout(False)
        Me.PanelTypeTooBar.ResumeLayout(False)
        Me.PanelTypeTooBar.PerformLayout()
        CType(Me.C1DockingTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTab.ResumeLayout(False)
        Me.pnlProperty.ResumeLayout(False)
        Me.pnlProperty.PerformLayout()
        Me.pnlGroup.ResumeLayout(False)
        Me.pnlDesign.ResumeLayout(False)
        Me.pnlPartnumber0.ResumeLayout(False)
        Me.pnlPartnumber0.PerformLayout()
        CType(Me.lblFrame0OPT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPartnumber2.ResumeLayout(False)
        Me.pnlPartnumber2.PerformLayout()
        CType(Me.lblFrame2OPT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPartnumber1.ResumeLayout(False)
        Me.pnlPartnumber1.PerformLayout()
        CType(Me.lblFrame1OPT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page6.ResumeLayout(False)
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_AddFrame_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_AddFrame_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_AddFrame_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page7.ResumeLayout(False)
        Me.tbglasspanel.ResumeLayout(False)
        Me.tbglasspanel.PerformLayout()
        CType(Me.PanelOptions2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_GlassFrame_RC3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_GlassFrame_RC4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_GlassFrame_RC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_GlassFrame_RC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_GlassFrame_RC0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbglassNRW.ResumeLayout(False)
        Me.tbglassNRW.PerformLayout()
        CType(Me.PanelOptions5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_GlassFrame_NRC3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_GlassFrame_NRC4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_GlassFrame_NRC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_GlassFrame_NRC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_GlassFrame_NRC0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page0.ResumeLayout(False)
        Me.TabPage19.ResumeLayout(False)
        Me.TabPage19.PerformLayout()
        CType(Me.Ex_Wood_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Wood_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Wood_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Wood_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Wood_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Wood_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Wood_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Wood_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Wood_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage22.ResumeLayout(False)
        Me.TabPage22.PerformLayout()
        CType(Me.Wood_Tech1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Wood_Tech4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Wood_Tech2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Wood_Tech5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Wood_Tech3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Wood_Tech6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page12.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.Ex_SlidingDoor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_SlidingDoor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_SlidingDoor0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelOptions6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page10.ResumeLayout(False)
        Me.TabPage24.ResumeLayout(False)
        Me.TabPage24.PerformLayout()
        CType(Me.Ex_Steel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Steel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Steel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Steel0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.Ex_Fabric_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Fabric_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Fabric_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Fabric_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Fabric_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Fabric_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Fabric_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Fabric_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Fabric_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage26.ResumeLayout(False)
        Me.TabPage26.PerformLayout()
        CType(Me.Ex_Technology_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Technology_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Technology_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Technology_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Technology_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Technology_5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page2.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.Ex_Slat_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Slat_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage21.ResumeLayout(False)
        Me.TabPage21.PerformLayout()
        CType(Me.Ex_Slat_Tech1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Slat_Tech2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Slat_Tech3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page3.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        CType(Me.Ex_Markboard_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Markboard_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Markboard_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Markboard_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MnuToolBar.ResumeLayout(False)
        Me.MnuToolBar.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
