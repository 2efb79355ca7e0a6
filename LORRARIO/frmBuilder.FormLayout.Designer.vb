Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuilder))
        '
        'Ex_Fabric3
        '
        Me.Ex_Fabric3.Size = New System.Drawing.Size(115, 20)
        Me.Ex_Fabric3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ex_Fabric3.TabIndex = 0
        Me.Ex_Fabric3.TabStop = False
        Me.Ex_Fabric3.Tag = "3"
        '
        'TabPage2
        '
        Me.TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Ex_Acoustic2)
        Me.TabPage2.Controls.Add(Me.Ex_Acoustic0)
        Me.TabPage2.Controls.Add(Me.Ex_Acoustic3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(282, 293)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Fabric Acoustic Pads"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(8, 270)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(128, 14)
        Me.Label13.TabIndex = 38
        Me.Label13.Text = "32"" Acoustic Super Base"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(38, 100)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(68, 14)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "16"" Acoustic"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(38, 38)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(68, 14)
        Me.Label9.TabIndex = 35
        Me.Label9.Text = "10"" Acoustic"
        '
        'Ex_Acoustic2
        '
        Me.Ex_Acoustic2.Image = CType(resources.GetObject("Ex_Acoustic2.Image"), System.Drawing.Image)
        Me.Ex_Acoustic2.Location = New System.Drawing.Point(15, 65)
        Me.Ex_Acoustic2.Name = "Ex_Acoustic2"
        Me.Ex_Acoustic2.Size = New System.Drawing.Size(115, 32)
        Me.Ex_Acoustic2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ex_Acoustic2.TabIndex = 34
        Me.Ex_Acoustic2.TabStop = False
        Me.Ex_Acoustic2.Tag = "2"
        '
        'Ex_Acoustic0
        '
        Me.Ex_Acoustic0.Image = CType(resources.GetObject("Ex_Acoustic0.Image"), System.Drawing.Image)
        Me.Ex_Acoustic0.Location = New System.Drawing.Point(15, 205)
        Me.Ex_Acoustic0.Name = "Ex_Acoustic0"
        Me.Ex_Acoustic0.Size = New System.Drawing.Size(115, 64)
        Me.Ex_Acoustic0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ex_Acoustic0.TabIndex = 33
        Me.Ex_Acoustic0.TabStop = False
        Me.Ex_Acoustic0.Tag = "0"
        '
        'Ex_Acoustic3
        '
        Me.Ex_Acoustic3.Image = CType(resources.GetObject("Ex_Acoustic3.Image"), System.Drawing.Image)
        Me.Ex_Acoustic3.Location = New System.Drawing.Point(15, 15)
        Me.Ex_Acoustic3.Name = "Ex_Acoustic3"
        Me.Ex_Acoustic3.Size = New System.Drawing.Size(115, 20)
        Me.Ex_Acoustic3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ex_Acoustic3.TabIndex = 32
        Me.Ex_Acoustic3.TabStop = False
        Me.Ex_Acoustic3.Tag = "3"
        '
        'frmBuilder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(868, 455)
        Me.Controls.Add(Me.pnlGroup)
        Me.Controls.Add(Me.mnuMain)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.MnuToolBar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmBuilder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmBuilder - HW"
        Me.TopMost = True
        Me.mnuPopupPanel.ResumeLayout(False)
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.TabPage26.ResumeLayout(False)
        Me.TabPage26.PerformLayout()
        CType(Me.Ex_WoodSet5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_WoodSet6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_WoodSet4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_WoodSet7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_WoodSet9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_WoodSet8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFrame7OPT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.mnuPopupTile.ResumeLayout(False)
        Me.MnuToolBar.ResumeLayout(False)
        Me.MnuToolBar.PerformLayout()
        Me.pnlGroup.ResumeLayout(False)
        Me.Tab_Page5.ResumeLayout(False)
        Me.TabPage19.ResumeLayout(False)
        Me.TabPage19.PerformLayout()
        CType(Me.Expl_Stackon2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Expl_Stackon0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Expl_Stackon1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage22.ResumeLayout(False)
        Me.TabPage22.PerformLayout()
        CType(Me.Expl_Stackon3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Expl_Stackon4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage23.ResumeLayout(False)
        Me.TabPage23.PerformLayout()
        CType(Me.Expl_Stackon5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Expl_Stackon6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page14.ResumeLayout(False)
        Me.TabPage21.ResumeLayout(False)
        Me.TabPage21.PerformLayout()
        CType(Me.picSuperBase32, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage20.ResumeLayout(False)
        Me.TabPage20.PerformLayout()
        CType(Me.picMonolithicBase80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMonolithicBase53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMonolithicBase64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMonolithicBase48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMonolithicBase42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMonolithicBase32, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.PanelTypeTooBar.ResumeLayout(False)
        Me.PanelTypeTooBar.PerformLayout()
        CType(Me.C1DockingTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTab.ResumeLayout(False)
        Me.c1dtpPanelTypes.ResumeLayout(False)
        Me.c1dtpProperties.ResumeLayout(False)
        Me.pnlDesign.ResumeLayout(False)
        Me.pnlPartnumber7.ResumeLayout(False)
        Me.pnlPartnumber7.PerformLayout()
        Me.pnlPartnumber4.ResumeLayout(False)
        Me.pnlPartnumber4.PerformLayout()
        CType(Me.lblFrame4OPT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPartnumber6.ResumeLayout(False)
        Me.pnlPartnumber6.PerformLayout()
        CType(Me.lblFrame6OPT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPartnumber5.ResumeLayout(False)
        Me.pnlPartnumber5.PerformLayout()
        CType(Me.lblFrame5OPT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPartnumber3.ResumeLayout(False)
        Me.pnlPartnumber3.PerformLayout()
        CType(Me.lblFrame3OPT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlType.ResumeLayout(False)
        Me.pnlType.PerformLayout()
        Me.InsideBaseRail.ResumeLayout(False)
        Me.InsideBaseRail.PerformLayout()
        Me.pnlTopCap.ResumeLayout(False)
        Me.pnlTopCap.PerformLayout()
        CType(Me.picTopTrimOption, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSideLabel.ResumeLayout(False)
        Me.pnlSideLabel.PerformLayout()
        Me.pnlNRCPartnumber.ResumeLayout(False)
        Me.pnlNRCPartnumber.PerformLayout()
        CType(Me.picNRCOption, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OutsideBaseRail.ResumeLayout(False)
        Me.OutsideBaseRail.PerformLayout()
        Me.picHeightBox.ResumeLayout(False)
        Me.picHeightBox.PerformLayout()
        Me.pnlPartnumber0.ResumeLayout(False)
        Me.pnlPartnumber0.PerformLayout()
        CType(Me.lblFrame0OPT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPartnumber2.ResumeLayout(False)
        Me.pnlPartnumber2.PerformLayout()
        CType(Me.lblFrame2OPT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPartnumber1.ResumeLayout(False)
        Me.pnlPartnumber1.PerformLayout()
        CType(Me.lblFrame1OPT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page8.ResumeLayout(False)
        Me.TabPage18.ResumeLayout(False)
        Me.TabPage18.PerformLayout()
        CType(Me.Ex_OffModularWood0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_OffModularTrans0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_OffModularPerfo0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_OffModularFab0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_OffModularPnt0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_OffModularAco0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page12.ResumeLayout(False)
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        CType(Me.Ex_Markerboard2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Markerboard0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Markerboard3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page3.ResumeLayout(False)
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        CType(Me.Ex_Painted2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Painted0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Painted3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page2.ResumeLayout(False)
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        CType(Me.Ex_Perforated2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Perforated0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page0.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.Ex_Open1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Open2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.Ex_DblGlazed2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_SngGlazed2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page7.ResumeLayout(False)
        Me.TabPage25.ResumeLayout(False)
        Me.TabPage25.PerformLayout()
        CType(Me.picDoorPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page11.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        CType(Me.Ex_Translucent2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Translucent0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Translucent3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page6.ResumeLayout(False)
        Me.TabPage24.ResumeLayout(False)
        Me.TabPage24.PerformLayout()
        CType(Me.picGlazedPanel80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGlazedPanel64, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page15.ResumeLayout(False)
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage15.PerformLayout()
        CType(Me.Ex_Special2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Special0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Special3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page13.ResumeLayout(False)
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        CType(Me.Ex_Wood1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Wood2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Wood0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Wood3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page9.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.Ex_Monolithic7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Monolithic5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Monolithic4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Monolithic6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page10.ResumeLayout(False)
        Me.TabPage16.ResumeLayout(False)
        Me.TabPage16.PerformLayout()
        CType(Me.Ex_Slat2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Slat3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage17.ResumeLayout(False)
        Me.TabPage17.PerformLayout()
        CType(Me.Ex_FabHard2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page4.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.Ex_PortedSlat2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_PortedFab2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_PortedFab3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.Ex_Fabric1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Fabric2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Fabric0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Fabric3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.Ex_Acoustic2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Acoustic0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Acoustic3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
