Option Strict Off
Option Explicit On
Imports PBComm.modCrypto
Imports System.Math
Imports LORRARIO.MasterDesignList
Imports LORRARIO.ExcelReport
Imports C1.Win.C1Command
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form
#Region "designer code"
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuilder))
        Dim ToolStripItem_4() As System.Windows.Forms.ToolStripItem
        Me.Label63.Location = New System.Drawing.Point(97, 72)
        Me.Label63.Name = "Label63"
        Me.Label63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label63.Size = New System.Drawing.Size(86, 14)
        Me.Label63.TabIndex = 41
        Me.Label63.Text = "16"" Fabric Scrim"
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label62.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(97, 144)
        Me.Label62.Name = "Label62"
        Me.Label62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label62.Size = New System.Drawing.Size(83, 14)
        Me.Label62.TabIndex = 39
        Me.Label62.Text = "16"" Translucent"
        Me.Expl_Stackon3.Image = CType(resources.GetObject("Expl_Stackon3.Image"), System.Drawing.Image)
        Me.Expl_Stackon3.Location = New System.Drawing.Point(115, 53)
        Me.Expl_Stackon3.Name = "Expl_Stackon3"
        Me.Expl_Stackon3.Size = New System.Drawing.Size(49, 16)
        Me.Expl_Stackon3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Expl_Stackon3.TabIndex = 40
        Me.Expl_Stackon3.TabStop = False
        Me.Expl_Stackon3.Tag = "3"
        Me.Expl_Stackon4.Image = CType(resources.GetObject("Expl_Stackon4.Image"), System.Drawing.Image)
        Me.Expl_Stackon4.Location = New System.Drawing.Point(115, 125)
        Me.Expl_Stackon4.Name = "Expl_Stackon4"
        Me.Expl_Stackon4.Size = New System.Drawing.Size(49, 16)
        Me.Expl_Stackon4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Expl_Stackon4.TabIndex = 38
        Me.Expl_Stackon4.TabStop = False
        Me.Expl_Stackon4.Tag = "4"
        Me.TabPage23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage23.Controls.Add(Me.lblStackOn_Indicator6)
        Me.TabPage23.Controls.Add(Me.lblStackOn_Indicator5)
        Me.TabPage23.Controls.Add(Me.Label68)
        Me.TabPage23.Controls.Add(Me.Label72)
        Me.TabPage23.Controls.Add(Me.Expl_Stackon5)
        Me.TabPage23.Controls.Add(Me.Expl_Stackon6)
        Me.TabPage23.Location = New System.Drawing.Point(4, 22)
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.Size = New System.Drawing.Size(282, 293)
        Me.TabPage23.TabIndex = 2
        Me.TabPage23.Text = "Canoppy"
        Me.TabPage23.UseVisualStyleBackColor = True
        Me.lblStackOn_Indicator6.AutoSize = True
        Me.lblStackOn_Indicator6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStackOn_Indicator6.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblStackOn_Indicator6.Location = New System.Drawing.Point(133, 108)
        Me.lblStackOn_Indicator6.Name = "lblStackOn_Indicator6"
        Me.lblStackOn_Indicator6.Size = New System.Drawing.Size(13, 13)
        Me.lblStackOn_Indicator6.TabIndex = 47
        Me.lblStackOn_Indicator6.Tag = "6"
        Me.lblStackOn_Indicator6.Text = "0"
        Me.lblStackOn_Indicator5.AutoSize = True
        Me.lblStackOn_Indicator5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStackOn_Indicator5.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblStackOn_Indicator5.Location = New System.Drawing.Point(133, 35)
        Me.lblStackOn_Indicator5.Name = "lblStackOn_Indicator5"
        Me.lblStackOn_Indicator5.Size = New System.Drawing.Size(13, 13)
        Me.lblStackOn_Indicator5.TabIndex = 46
        Me.lblStackOn_Indicator5.Tag = "5"
        Me.lblStackOn_Indicator5.Text = "0"
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label68.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label68.Location = New System.Drawing.Point(114, 72)
        Me.Label68.Name = "Label68"
        Me.Label68.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label68.Size = New System.Drawing.Size(54, 14)
        Me.Label68.TabIndex = 45
        Me.Label68.Text = "16"" Inside"
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label72.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label72.Location = New System.Drawing.Point(110, 144)
        Me.Label72.Name = "Label72"
        Me.Label72.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label72.Size = New System.Drawing.Size(63, 14)
        Me.Label72.TabIndex = 43
        Me.Label72.Text = "16"" Outside"
        Me.Expl_Stackon5.Image = CType(resources.GetObject("Expl_Stackon5.Image"), System.Drawing.Image)
        Me.Expl_Stackon5.Location = New System.Drawing.Point(114, 53)
        Me.Expl_Stackon5.Name = "Expl_Stackon5"
        Me.Expl_Stackon5.Size = New System.Drawing.Size(53, 16)
        Me.Expl_Stackon5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Expl_Stackon5.TabIndex = 44
        Me.Expl_Stackon5.TabStop = False
        Me.Expl_Stackon5.Tag = "5"
        Me.Expl_Stackon6.Image = CType(resources.GetObject("Expl_Stackon6.Image"), System.Drawing.Image)
        Me.Expl_Stackon6.Location = New System.Drawing.Point(114, 125)
        Me.Expl_Stackon6.Name = "Expl_Stackon6"
        Me.Expl_Stackon6.Size = New System.Drawing.Size(53, 16)
        Me.Expl_Stackon6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Expl_Stackon6.TabIndex = 42
        Me.Expl_Stackon6.TabStop = False
        Me.Expl_Stackon6.Tag = "6"
        Me.Tab_Page14.Controls.Add(Me.TabPage21)
        Me.Tab_Page14.Controls.Add(Me.TabPage20)
        Me.Tab_Page14.Location = New System.Drawing.Point(366, 57)
        Me.Tab_Page14.Name = "Tab_Page14"
        Me.Tab_Page14.Padding = New System.Drawing.Point(22, 3)
        Me.Tab_Page14.SelectedIndex = 0
        Me.Tab_Page14.Size = New System.Drawing.Size(290, 319)
        Me.Tab_Page14.TabIndex = 69
        Me.Tab_Page14.Tag = "14"
        Me.TabPage21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage21.Controls.Add(Me.Label86)
        Me.TabPage21.Controls.Add(Me.picSuperBase32)
        Me.TabPage21.Location = New System.Drawing.Point(4, 22)
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.Size = New System.Drawing.Size(282, 293)
        Me.TabPage21.TabIndex = 1
        Me.TabPage21.Text = "Super Base Frame"
        Me.TabPage21.UseVisualStyleBackColor = True
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label86.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label86.Location = New System.Drawing.Point(120, 149)
        Me.Label86.Name = "Label86"
        Me.Label86.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label86.Size = New System.Drawing.Size(40, 29)
        Me.Label86.TabIndex = 41
        Me.Label86.Tag = "32"
        Me.Label86.Text = "  32""   Super"
        Me.picSuperBase32.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picSuperBase32.Image = CType(resources.GetObject("picSuperBase32.Image"), System.Drawing.Image)
        Me.picSuperBase32.Location = New System.Drawing.Point(116, 112)
        Me.picSuperBase32.Name = "picSuperBase32"
        Me.picSuperBase32.Size = New System.Drawing.Size(48, 32)
        Me.picSuperBase32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSuperBase32.TabIndex = 40
        Me.picSuperBase32.TabStop = False
        Me.TabPage20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage20.Controls.Add(Me.Label83)
        Me.TabPage20.Controls.Add(Me.Label84)
        Me.TabPage20.Controls.Add(Me.Label85)
        Me.TabPage20.Controls.Add(Me.Label82)
        Me.TabPage20.Controls.Add(Me.Label56)
        Me.TabPage20.Controls.Add(Me.Label81)
        Me.TabPage20.Controls.Add(Me.picMonolithicBase80)
        Me.TabPage20.Controls.Add(Me.picMonolithicBase53)
        Me.TabPage20.Controls.Add(Me.picMonolithicBase64)
        Me.TabPage20.Controls.Add(Me.picMonolithicBase48)
        Me.TabPage20.Controls.Add(Me.picMonolithicBase42)
        Me.TabPage20.Controls.Add(Me.picMonolithicBase32)
        Me.TabPage20.Location = New System.Drawing.Point(4, 22)
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage20.Size = New System.Drawing.Size(282, 293)
        Me.TabPage20.TabIndex = 0
        Me.TabPage20.Text = "Monolithic Base Frame"
        Me.TabPage20.UseVisualStyleBackColor = True
        Me.Label83.BackColor = System.Drawing.Color.Transparent
        Me.Label83.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label83.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label83.Location = New System.Drawing.Point(164, 237)
        Me.Label83.Name = "Label83"
        Me.Label83.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label83.Size = New System.Drawing.Size(55, 29)
        Me.Label83.TabIndex = 44
        Me.Label83.Text = "     80""   Monolithic"
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label84.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label84.Location = New System.Drawing.Point(97, 237)
        Me.Label84.Name = "Label84"
        Me.Label84.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label84.Size = New System.Drawing.Size(55, 29)
        Me.Label84.TabIndex = 43
        Me.Label84.Text = "     64""   Monolithic"
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label85.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label85.Location = New System.Drawing.Point(30, 237)
        Me.Label85.Name = "Label85"
        Me.Label85.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label85.Size = New System.Drawing.Size(55, 29)
        Me.Label85.TabIndex = 42
        Me.Label85.Tag = "53"
        Me.Label85.Text = "     53""   Monolithic"
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label82.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label82.Location = New System.Drawing.Point(164, 100)
        Me.Label82.Name = "Label82"
        Me.Label82.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label82.Size = New System.Drawing.Size(55, 29)
        Me.Label82.TabIndex = 41
        Me.Label82.Text = "     48""   Monolithic"
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label56.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label56.Location = New System.Drawing.Point(97, 100)
        Me.Label56.Name = "Label56"
        Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label56.Size = New System.Drawing.Size(55, 29)
        Me.Label56.TabIndex = 40
        Me.Label56.Text = "     42""   Monolithic"
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label81.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label81.Location = New System.Drawing.Point(30, 100)
        Me.Label81.Name = "Label81"
        Me.Label81.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label81.Size = New System.Drawing.Size(55, 29)
        Me.Label81.TabIndex = 39
        Me.Label81.Text = "     32""   Monolithic"
        Me.picMonolithicBase80.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMonolithicBase80.Image = CType(resources.GetObject("picMonolithicBase80.Image"), System.Drawing.Image)
        Me.picMonolithicBase80.Location = New System.Drawing.Point(167, 157)
        Me.picMonolithicBase80.Name = "picMonolithicBase80"
        Me.picMonolithicBase80.Size = New System.Drawing.Size(48, 80)
        Me.picMonolithicBase80.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMonolithicBase80.TabIndex = 38
        Me.picMonolithicBase80.TabStop = False
        Me.picMonolithicBase80.Tag = "80"
        Me.picMonolithicBase53.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMonolithicBase53.Image = CType(resources.GetObject("picMonolithicBase53.Image"), System.Drawing.Image)
        Me.picMonolithicBase53.Location = New System.Drawing.Point(33, 184)
        Me.picMonolithicBase53.Name = "picMonolithicBase53"
        Me.picMonolithicBase53.Size = New System.Drawing.Size(48, 53)
        Me.picMonolithicBase53.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMonolithicBase53.TabIndex = 37
        Me.picMonolithicBase53.TabStop = False
        Me.picMonolithicBase53.Tag = "53"
        Me.picMonolithicBase64.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMonolithicBase64.Image = CType(resources.GetObject("picMonolithicBase64.Image"), System.Drawing.Image)
        Me.picMonolithicBase64.Location = New System.Drawing.Point(100, 173)
        Me.picMonolithicBase64.Name = "picMonolithicBase64"
        Me.picMonolithicBase64.Size = New System.Drawing.Size(48, 64)
        Me.picMonolithicBase64.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMonolithicBase64.TabIndex = 36
        Me.picMonolithicBase64.TabStop = False
        Me.picMonolithicBase64.Tag = "64"
        Me.picMonolithicBase48.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMonolithicBase48.Image = CType(resources.GetObject("picMonolithicBase48.Image"), System.Drawing.Image)
        Me.picMonolithicBase48.Location = New System.Drawing.Point(167, 49)
        Me.picMonolithicBase48.Name = "picMonolithicBase48"
        Me.picMonolithicBase48.Size = New System.Drawing.Size(48, 48)
        Me.picMonolithicBase48.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMonolithicBase48.TabIndex = 35
        Me.picMonolithicBase48.TabStop = False
        Me.picMonolithicBase48.Tag = "48"
        Me.picMonolithicBase42.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMonolithicBase42.Image = CType(resources.GetObject("picMonolithicBase42.Image"), System.Drawing.Image)
        Me.picMonolithicBase42.Location = New System.Drawing.Point(100, 55)
        Me.picMonolithicBase42.Name = "picMonolithicBase42"
        Me.picMonolithicBase42.Size = New System.Drawing.Size(48, 42)
        Me.picMonolithicBase42.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMonolithicBase42.TabIndex = 34
        Me.picMonolithicBase42.TabStop = False
        Me.picMonolithicBase42.Tag = "42"
        Me.picMonolithicBase32.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMonolithicBase32.Image = CType(resources.GetObject("picMonolithicBase32.Image"), System.Drawing.Image)
        Me.picMonolithicBase32.Location = New System.Drawing.Point(33, 65)
        Me.picMonolithicBase32.Name = "picMonolithicBase32"
        Me.picMonolithicBase32.Size = New System.Drawing.Size(48, 32)
        Me.picMonolithicBase32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMonolithicBase32.TabIndex = 33
        Me.picMonolithicBase32.TabStop = False
        Me.picMonolithicBase32.Tag = "32"
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.FlowLayoutPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel1.Controls.Add(Me.Label19)
        Me.FlowLayoutPanel1.Controls.Add(Me.cboTypes)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label175)
        Me.FlowLayoutPanel1.Controls.Add(Me.txtPanelTypeDescription)
        Me.FlowLayoutPanel1.Controls.Add(Me.PanelTypeTooBar)
        Me.FlowLayoutPanel1.Controls.Add(Me.C1DockingTab)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(700, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(167, 376)
        Me.FlowLayoutPanel1.TabIndex = 225
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(3, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(158, 15)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "Panel Type Name:"
        Me.cboTypes.FormattingEnabled = True
        Me.cboTypes.Location = New System.Drawing.Point(3, 18)
        Me.cboTypes.MaxLength = 20
        Me.cboTypes.Name = "cboTypes"
        Me.cboTypes.Size = New System.Drawing.Size(158, 21)
        Me.cboTypes.TabIndex = 1
        Me.cboTypes.TabStop = False
        Me.Label175.BackColor = System.Drawing.Color.Transparent
        Me.Label175.Location = New System.Drawing.Point(3, 42)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(142, 16)
        Me.Label175.TabIndex = 7
        Me.Label175.Text = "Panel Type Description"
        Me.Label175.UseMnemonic = False
        Me.txtPanelTypeDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPanelTypeDescription.Location = New System.Drawing.Point(3, 61)
        Me.txtPanelTypeDescription.Name = "txtPanelTypeDescription"
        Me.txtPanelTypeDescription.Size = New System.Drawing.Size(158, 20)
        Me.txtPanelTypeDescription.TabIndex = 8
        Me.PanelTypeTooBar.AutoSize = False
        Me.PanelTypeTooBar.Dock = System.Windows.Forms.DockStyle.None
        Me.PanelTypeTooBar.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        ToolStripItem_4 = New System.Windows.Forms.ToolStripItem() {Me.btnOpenPanelType, Me.btnSavePanelType, Me.btnPreviewPanelType, _
            Me.ToolStripButton6, Me.mnuDeleteType, Me.mnuRefreshType}
        Me.PanelTypeTooBar.Items.AddRange(ToolStripItem_4)
        Me.PanelTypeTooBar.Location = New System.Drawing.Point(0, 84)
        Me.PanelTypeTooBar.Name = "PanelTypeTooBar"
        Me.PanelTypeTooBar.Size = New System.Drawing.Size(166, 25)
        Me.PanelTypeTooBar.TabIndex = 3
        Me.btnOpenPanelType.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnOpenPanelType.Image = CType(resources.GetObject("btnOpenPanelType.Image"), System.Drawing.Image)
        Me.btnOpenPanelType.ImageTransparentColor = System.Drawing.Color.White
        Me.btnOpenPanelType.Name = "btnOpenPanelType"
        Me.btnOpenPanelType.Size = New System.Drawing.Size(23, 22)
        Me.btnOpenPanelType.Tag = "Open"
        Me.btnOpenPanelType.ToolTipText = "Open selected panel type"
        Me.btnSavePanelType.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSavePanelType.Image = CType(resources.GetObject("btnSavePanelType.Image"), System.Drawing.Image)
        Me.btnSavePanelType.ImageTransparentColor = System.Drawing.Color.White
        Me.btnSavePanelType.Name = "btnSavePanelType"
        Me.btnSavePanelType.Size = New System.Drawing.Size(23, 22)
        Me.btnSavePanelType.Tag = "Save"
        Me.btnSavePanelType.ToolTipText = "Save panel type"
        Me.btnPreviewPanelType.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPreviewPanelType.Image = CType(resources.GetObject("btnPreviewPanelType.Image"), System.Drawing.Image)
        Me.btnPreviewPanelType.ImageTransparentColor = System.Drawing.Color.White
        Me.btnPreviewPanelType.Name = "btnPreviewPanelType"
        Me.btnPreviewPanelType.Size = New System.Drawing.Size(23, 22)
        Me.btnPreviewPanelType.Tag = "Preview"
        Me.btnPreviewPanelType.ToolTipText = "Preview Panel Type(s)"
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton6.Tag = "Select"
        Me.ToolStripButton6.ToolTipText = "Select all panel types"
        Me.mnuDeleteType.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuDeleteType.Image = CType(resources.GetObject("mnuDeleteType.Image"), System.Drawing.Image)
        Me.mnuDeleteType.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuDeleteType.Name = "mnuDeleteType"
        Me.mnuDeleteType.Size = New System.Drawing.Size(23, 22)
        Me.mnuDeleteType.Tag = "Delete"
        Me.mnuDeleteType.ToolTipText = "Delete selected panel type(s)"
        Me.mnuRefreshType.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuRefreshType.Image = CType(resources.GetObject("mnuRefreshType.Image"), System.Drawing.Image)
        Me.mnuRefreshType.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuRefreshType.Name = "mnuRefreshType"
        Me.mnuRefreshType.Size = New System.Drawing.Size(23, 22)
        Me.mnuRefreshType.Tag = "Refresh"
        Me.C1DockingTab.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.C1DockingTab.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1DockingTab.Controls.Add(Me.c1dtpPanelTypes)
        Me.C1DockingTab.Controls.Add(Me.c1dtpProperties)
        Me.C1DockingTab.Indent = 2
        Me.C1DockingTab.Location = New System.Drawing.Point(3, 112)
        Me.C1DockingTab.Name = "C1DockingTab"
        Me.C1DockingTab.Padding = New System.Drawing.Point(3, 0)
        Me.C1DockingTab.SelectedTabBold = True
        Me.C1DockingTab.Size = New System.Drawing.Size(158, 259)
        Me.C1DockingTab.TabIndex = 0
        Me.C1DockingTab.TabSizeMode = C1.Win.C1Command.TabSizeModeEnum.FitToLongestText
        Me.C1DockingTab.TabsSpacing = 5
        Me.C1DockingTab.TabStyle = C1.Win.C1Command.TabStyleEnum.Office2007
        Me.C1DockingTab.VisualStyle = C1.Win.C1Command.VisualStyle.Office2007Black
        Me.C1DockingTab.VisualStyleBase = C1.Win.C1Command.VisualStyle.Office2007Black
        Me.c1dtpPanelTypes.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.c1dtpPanelTypes.Controls.Add(Me.lstTypesList)
        Me.c1dtpPanelTypes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c1dtpPanelTypes.Location = New System.Drawing.Point(0, 0)
        Me.c1dtpPanelTypes.Name = "c1dtpPanelTypes"
        Me.c1dtpPanelTypes.Size = New System.Drawing.Size(158, 241)
        Me.c1dtpPanelTypes.TabBackColor = System.Drawing.Color.Silver
        Me.c1dtpPanelTypes.TabBackColorSelected = System.Drawing.Color.Lime
        Me.c1dtpPanelTypes.TabForeColor = System.Drawing.Color.Black
        Me.c1dtpPanelTypes.TabForeColorSelected = System.Drawing.SystemColors.ControlText
        Me.c1dtpPanelTypes.TabIndex = 0
        Me.c1dtpPanelTypes.Text = "Panel Types"
        Me.lstTypesList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lstTypesList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstTypesList.FormattingEnabled = True
        Me.lstTypesList.Location = New System.Drawing.Point(3, 3)
        Me.lstTypesList.Name = "lstTypesList"
        Me.lstTypesList.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstTypesList.Size = New System.Drawing.Size(158, 223)
        Me.lstTypesList.TabIndex = 2
        Me.lstTypesList.TabStop = False
        Me.c1dtpProperties.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.c1dtpProperties.Controls.Add(Me.lblProperties)
        Me.c1dtpProperties.Controls.Add(Me.PanelPropertyGrid)
        Me.c1dtpProperties.Controls.Add(Me.ToptrimPropertyGrid)
        Me.c1dtpProperties.Controls.Add(Me.ElementPropertyGrid)
        Me.c1dtpProperties.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c1dtpProperties.Location = New System.Drawing.Point(0, 0)
        Me.c1dtpProperties.Name = "c1dtpProperties"
        Me.c1dtpProperties.Size = New System.Drawing.Size(158, 241)
        Me.c1dtpProperties.TabBackColor = System.Drawing.Color.Silver
        Me.c1dtpProperties.TabBackColorSelected = System.Drawing.Color.Lime
        Me.c1dtpProperties.TabForeColor = System.Drawing.Color.Black
        Me.c1dtpProperties.TabIndex = 1
        Me.c1dtpProperties.Text = "Properties"
        Me.lblProperties.BackColor = System.Drawing.Color.Silver
        Me.lblProperties.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProperties.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblProperties.Location = New System.Drawing.Point(0, 0)
        Me.lblProperties.Name = "lblProperties"
        Me.lblProperties.Size = New System.Drawing.Size(158, 16)
        Me.lblProperties.TabIndex = 4
        Me.lblProperties.Text = "Panel Properties:"
        Me.lblProperties.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.PanelPropertyGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelPropertyGrid.BackColor = System.Drawing.Color.LightSteelBlue
        Me.PanelPropertyGrid.CommandsDisabledLinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelPropertyGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelPropertyGrid.LineColor = System.Drawing.SystemColors.ButtonFace
        Me.PanelPropertyGrid.Location = New System.Drawing.Point(0, 16)
        Me.PanelPropertyGrid.Name = "PanelPropertyGrid"
        Me.PanelPropertyGrid.Size = New System.Drawing.Size(158, 226)
        Me.PanelPropertyGrid.TabIndex = 1
        Me.PanelPropertyGrid.ToolbarVisible = False
        Me.PanelPropertyGrid.ViewForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.ToptrimPropertyGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ToptrimPropertyGrid.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ToptrimPropertyGrid.CommandsDisabledLinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ToptrimPropertyGrid.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToptrimPropertyGrid.LineColor = System.Drawing.SystemColors.ButtonFace
        Me.ToptrimPropertyGrid.Location = New System.Drawing.Point(0, 16)
        Me.ToptrimPropertyGrid.Name = "ToptrimPropertyGrid"
        Me.ToptrimPropertyGrid.Size = New System.Drawing.Size(158, 226)
        Me.ToptrimPropertyGrid.TabIndex = 223
        Me.ToptrimPropertyGrid.ToolbarVisible = False
        Me.ToptrimPropertyGrid.ViewForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.ElementPropertyGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ElementPropertyGrid.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ElementPropertyGrid.CommandsDisabledLinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ElementPropertyGrid.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ElementPropertyGrid.LineColor = System.Drawing.SystemColors.ButtonFace
        Me.ElementPropertyGrid.Location = New System.Drawing.Point(0, 16)
        Me.ElementPropertyGrid.Name = "ElementPropertyGrid"
        Me.ElementPropertyGrid.Size = New System.Drawing.Size(158, 226)
        Me.ElementPropertyGrid.TabIndex = 215
        Me.ElementPropertyGrid.ToolbarVisible = False
        Me.ElementPropertyGrid.ViewForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.pnlDesign.BackColor = System.Drawing.Color.White
        Me.pnlDesign.ContextMenuStrip = Me.mnuPopupPanel
        Me.pnlDesign.Controls.Add(Me.pnlPartnumber7)
        Me.pnlDesign.Controls.Add(Me.pnlPartnumber4)
        Me.pnlDesign.Controls.Add(Me.pnlPartnumber6)
        Me.pnlDesign.Controls.Add(Me.pnlPartnumber5)
        Me.pnlDesign.Controls.Add(Me.pnlPartnumber3)
        Me.pnlDesign.Controls.Add(Me.pnlType)
        Me.pnlDesign.Controls.Add(Me.picHeightBox)
        Me.pnlDesign.Controls.Add(Me.pnlPartnumber0)
        Me.pnlDesign.Controls.Add(Me.pnlPartnumber2)
        Me.pnlDesign.Controls.Add(Me.pnlPartnumber1)
        Me.pnlDesign.Location = New System.Drawing.Point(6, 8)
        Me.pnlDesign.Name = "pnlDesign"
        Me.pnlDesign.Size = New System.Drawing.Size(350, 360)
        Me.pnlDesign.TabIndex = 52
        Me.pnlPartnumber7.ContextMenuStrip = Me.mnuPopupPanel
        Me.pnlPartnumber7.Controls.Add(Me.lblFrame7OPT)
        Me.pnlPartnumber7.Controls.Add(Me.lblFrame7PN)
        Me.pnlPartnumber7.Location = New System.Drawing.Point(258, 49)
        Me.pnlPartnumber7.Name = "pnlPartnumber7"
        Me.pnlPartnumber7.Size = New System.Drawing.Size(90, 15)
        Me.pnlPartnumber7.TabIndex = 177
        Me.pnlPartnumber7.Tag = "7"
        Me.pnlPartnumber7.Visible = False
        Me.lblFrame7PN.AutoSize = True
        Me.lblFrame7PN.ContextMenuStrip = Me.mnuPopupPanel
        Me.lblFrame7PN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrame7PN.ForeColor = System.Drawing.Color.Black
        Me.lblFrame7PN.Location = New System.Drawing.Point(0, 0)
        Me.lblFrame7PN.Name = "lblFrame7PN"
        Me.lblFrame7PN.Size = New System.Drawing.Size(22, 14)
        Me.lblFrame7PN.TabIndex = 161
        Me.lblFrame7PN.Tag = "7"
        Me.lblFrame7PN.Text = "NM"
        Me.pnlPartnumber4.ContextMenuStrip = Me.mnuPopupPanel
        Me.pnlPartnumber4.Controls.Add(Me.lblFrame4PN)
        Me.pnlPartnumber4.Controls.Add(Me.lblFrame4OPT)
        Me.pnlPartnumber4.Location = New System.Drawing.Point(258, 136)
        Me.pnlPartnumber4.Name = "pnlPartnumber4"
        Me.pnlPartnumber4.Size = New System.Drawing.Size(90, 15)
        Me.pnlPartnumber4.TabIndex = 174
        Me.pnlPartnumber4.Tag = "4"
        Me.pnlPartnumber4.Visible = False
        Me.lblFrame4PN.AutoSize = True
        Me.lblFrame4PN.ContextMenuStrip = Me.mnuPopupPanel
        Me.lblFrame4PN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrame4PN.ForeColor = System.Drawing.Color.Black
        Me.lblFrame4PN.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFrame4PN.Location = New System.Drawing.Point(0, 0)
        Me.lblFrame4PN.Name = "lblFrame4PN"
        Me.lblFrame4PN.Size = New System.Drawing.Size(32, 14)
        Me.lblFrame4PN.TabIndex = 167
        Me.lblFrame4PN.Tag = "4"
        Me.lblFrame4PN.Text = "None"
        Me.lblFrame4OPT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFrame4OPT.ContextMenuStrip = Me.mnuPopupPanel
        Me.lblFrame4OPT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFrame4OPT.Image = CType(resources.GetObject("lblFrame4OPT.Image"), System.Drawing.Image)
        Me.lblFrame4OPT.Location = New System.Drawing.Point(80, 0)
        Me.lblFrame4OPT.Name = "lblFrame4OPT"
        Me.lblFrame4OPT.Size = New System.Drawing.Size(10, 10)
        Me.lblFrame4OPT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblFrame4OPT.TabIndex = 169
        Me.lblFrame4OPT.TabStop = False
        Me.lblFrame4OPT.Tag = "4"
        Me.pnlPartnumber6.ContextMenuStrip = Me.mnuPopupPanel
        Me.pnlPartnumber6.Controls.Add(Me.lblFrame6OPT)
        Me.pnlPartnumber6.Controls.Add(Me.lblFrame6PN)
        Me.pnlPartnumber6.Location = New System.Drawing.Point(258, 77)
        Me.pnlPartnumber6.Name = "pnlPartnumber6"
        Me.pnlPartnumber6.Size = New System.Drawing.Size(90, 15)
        Me.pnlPartnumber6.TabIndex = 176
        Me.pnlPartnumber6.Tag = "6"
        Me.pnlPartnumber6.Visible = False
        Me.lblFrame6OPT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFrame6OPT.ContextMenuStrip = Me.mnuPopupPanel
        Me.lblFrame6OPT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFrame6OPT.Image = CType(resources.GetObject("lblFrame6OPT.Image"), System.Drawing.Image)
        Me.lblFrame6OPT.Location = New System.Drawing.Point(80, 0)
        Me.lblFrame6OPT.Name = "lblFrame6OPT"
        Me.lblFrame6OPT.Size = New System.Drawing.Size(10, 10)
        Me.lblFrame6OPT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblFrame6OPT.TabIndex = 163
        Me.lblFrame6OPT.TabStop = False
        Me.lblFrame6OPT.Tag = "6"
        Me.lblFrame6PN.AutoSize = True
        Me.lblFrame6PN.ContextMenuStrip = Me.mnuPopupPanel
        Me.lblFrame6PN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrame6PN.ForeColor = System.Drawing.Color.Black
        Me.lblFrame6PN.Location = New System.Drawing.Point(0, 0)
        Me.lblFrame6PN.Name = "lblFrame6PN"
        Me.lblFrame6PN.Size = New System.Drawing.Size(32, 14)
        Me.lblFrame6PN.TabIndex = 161
        Me.lblFrame6PN.Tag = "6"
        Me.lblFrame6PN.Text = "None"
        Me.pnlPartnumber5.ContextMenuStrip = Me.mnuPopupPanel
        Me.pnlPartnumber5.Controls.Add(Me.lblFrame5OPT)
        Me.pnlPartnumber5.Controls.Add(Me.lblFrame5PN)
        Me.pnlPartnumber5.Location = New System.Drawing.Point(258, 108)
        Me.pnlPartnumber5.Name = "pnlPartnumber5"
        Me.pnlPartnumber5.Size = New System.Drawing.Size(90, 15)
        Me.pnlPartnumber5.TabIndex = 175
        Me.pnlPartnumber5.Tag = "5"
        Me.pnlPartnumber5.Visible = False
        Me.lblFrame5OPT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFrame5OPT.ContextMenuStrip = Me.mnuPopupPanel
        Me.lblFrame5OPT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFrame5OPT.Image = CType(resources.GetObject("lblFrame5OPT.Image"), System.Drawing.Image)
        Me.lblFrame5OPT.Location = New System.Drawing.Point(80, 0)
        Me.lblFrame5OPT.Name = "lblFrame5OPT"
        Me.lblFrame5OPT.Size = New System.Drawing.Size(10, 10)
        Me.lblFrame5OPT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblFrame5OPT.TabIndex = 166
        Me.lblFrame5OPT.TabStop = False
        Me.lblFrame5OPT.Tag = "5"
        Me.lblFrame5PN.AutoSize = True
        Me.lblFrame5PN.ContextMenuStrip = Me.mnuPopupPanel
        Me.lblFrame5PN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrame5PN.ForeColor = System.Drawing.Color.Black
        Me.lblFrame5PN.Location = New System.Drawing.Point(0, 0)
        Me.lblFrame5PN.Name = "lblFrame5PN"
        Me.lblFrame5PN.Size = New System.Drawing.Size(32, 14)
        Me.lblFrame5PN.TabIndex = 164
        Me.lblFrame5PN.Tag = "5"
        Me.lblFrame5PN.Text = "None"
        Me.pnlPartnumber3.ContextMenuStrip = Me.mnuPopupPanel
        Me.pnlPartnumber3.Controls.Add(Me.lblFrame3OPT)
        Me.pnlPartnumber3.Controls.Add(Me.lblFrame3PN)
        Me.pnlPartnumber3.Location = New System.Drawing.Point(258, 182)
        Me.pnlPartnumber3.Name = "pnlPartnumber3"
        Me.pnlPartnumber3.Size = New System.Drawing.Size(90, 15)
        Me.pnlPartnumber3.TabIndex = 173
        Me.pnlPartnumber3.Tag = "3"
        Me.pnlPartnumber3.Visible = False
        Me.lblFrame3OPT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFrame3OPT.ContextMenuStrip = Me.mnuPopupPanel
        Me.lblFrame3OPT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFrame3OPT.Image = CType(resources.GetObject("lblFrame3OPT.Image"), System.Drawing.Image)
        Me.lblFrame3OPT.Location = New System.Drawing.Point(80, 0)
        Me.lblFrame3OPT.Name = "lblFrame3OPT"
        Me.lblFrame3OPT.Size = New System.Drawing.Size(10, 10)
        Me.lblFrame3OPT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lblFrame3OPT.TabIndex = 163
        Me.lblFrame3OPT.TabStop = False
        Me.lblFrame3OPT.Tag = "3"
        Me.lblFrame3PN.AutoSize = True
        Me.lblFrame3PN.ContextMenuStrip = Me.mnuPopupPanel
        Me.lblFrame3PN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrame3PN.ForeColor = System.Drawing.Color.Black
        Me.lblFrame3PN.Location = New System.Drawing.Point(0, 0)
        Me.lblFrame3PN.Name = "lblFrame3PN"
        Me.lblFrame3PN.Size = New System.Drawing.Size(50, 14)
        Me.lblFrame3PN.TabIndex = 161
        Me.lblFrame3PN.Tag = "3"
        Me.lblFrame3PN.Text = "NMFF-32"
        Me.pnlType.BackColor = System.Drawing.Color.White
        Me.pnlType.ContextMenuStrip = Me.mnuPopupPanel
        Me.pnlType.Controls.Add(Me.InsidePanel_0)
        Me.pnlType.Controls.Add(Me.OutsidePanel_0)
        Me.pnlType.Controls.Add(Me.OutsidePanel_4)
        Me.pnlType.Controls.Add(Me.OutsidePanel_6)
        Me.pnlType.Controls.Add(Me.OutsidePanel_7)
        Me.pnlType.Controls.Add(Me.OutsidePanel_5)
        Me.pnlType.Controls.Add(Me.OutsidePanel_3)
        Me.pnlType.Controls.Add(Me.OutsidePanel_1)
        Me.pnlType.Controls.Add(Me.OutsidePanel_2)
        Me.pnlType.Controls.Add(Me.InsidePanel_3)
        Me.pnlType.Controls.Add(Me.InsidePanel_4)
        Me.pnlType.Controls.Add(Me.InsidePanel_5)
        Me.pnlType.Controls.Add(Me.InsidePanel_6)
        Me.pnlType.Controls.Add(Me.InsidePanel_7)
        Me.pnlType.Controls.Add(Me.InsidePanel_1)
        Me.pnlType.Controls.Add(Me.InsidePanel_2)
        Me.pnlType.Controls.Add(Me.InsideBaseRail)
        Me.pnlType.Controls.Add(Me.pnlTopCap)
        Me.pnlType.Controls.Add(Me.pnlSideLabel)
        Me.pnlType.Controls.Add(Me.OutsideBaseRail)
        Me.pnlType.Controls.Add(Me.lblSCrossBar7)
        Me.pnlType.Controls.Add(Me.lblSCrossBar4)
        Me.pnlType.Controls.Add(Me.lblSCrossBar5)
        Me.pnlType.Controls.Add(Me.lblSCrossBar6)
        Me.pnlType.Controls.Add(Me.lblSCrossBar3)
        Me.pnlType.Controls.Add(Me.lblSCrossBar2)
        Me.pnlType.Location = New System.Drawing.Point(10, 35)
        Me.pnlType.Name = "pnlType"
        Me.pnlType.Size = New System.Drawing.Size(247, 323)
        Me.pnlType.TabIndex = 88
        Me.InsidePanel_0.BackColor = System.Drawing.Color.White
        Me.InsidePanel_0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.InsidePanel_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.InsidePanel_0.ContextMenuStrip = Me.mnuPopupPanel
        Me.InsidePanel_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InsidePanel_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.InsidePanel_0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.InsidePanel_0.Location = New System.Drawing.Point(130, 227)
        Me.InsidePanel_0.Name = "InsidePanel_0"
        Me.InsidePanel_0.Size = New System.Drawing.Size(116, 64)
        Me.InsidePanel_0.TabIndex = 6
        Me.InsidePanel_0.Tag = "0"
        Me.InsidePanel_0.Visible = False
        Me.OutsidePanel_0.BackColor = System.Drawing.Color.White
        Me.OutsidePanel_0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.OutsidePanel_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OutsidePanel_0.ContextMenuStrip = Me.mnuPopupPanel
        Me.OutsidePanel_0.Location = New System.Drawing.Point(0, 227)
        Me.OutsidePanel_0.Name = "OutsidePanel_0"
        Me.OutsidePanel_0.Size = New System.Drawing.Size(116, 64)
        Me.OutsidePanel_0.TabIndex = 5
        Me.OutsidePanel_0.Tag = "0"
        Me.OutsidePanel_0.Visible = False
        Me.OutsidePanel_4.BackColor = System.Drawing.Color.White
        Me.OutsidePanel_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.OutsidePanel_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OutsidePanel_4.ContextMenuStrip = Me.mnuPopupPanel
        Me.OutsidePanel_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.OutsidePanel_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutsidePanel_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OutsidePanel_4.Location = New System.Drawing.Point(0, 73)
        Me.OutsidePanel_4.Name = "OutsidePanel_4"
        Me.OutsidePanel_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OutsidePanel_4.Size = New System.Drawing.Size(116, 30)
        Me.OutsidePanel_4.TabIndex = 176
        Me.OutsidePanel_4.Tag = "4"
        Me.OutsidePanel_4.Visible = False
        Me.OutsidePanel_6.BackColor = System.Drawing.Color.SlateBlue
        Me.OutsidePanel_6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.OutsidePanel_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OutsidePanel_6.ContextMenuStrip = Me.mnuPopupPanel
        Me.OutsidePanel_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.OutsidePanel_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutsidePanel_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OutsidePanel_6.Location = New System.Drawing.Point(0, 193)
        Me.OutsidePanel_6.Name = "OutsidePanel_6"
        Me.OutsidePanel_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OutsidePanel_6.Size = New System.Drawing.Size(116, 30)
        Me.OutsidePanel_6.TabIndex = 175
        Me.OutsidePanel_6.Tag = "6"
        Me.OutsidePanel_6.Visible = False
        Me.OutsidePanel_7.BackColor = System.Drawing.Color.White
        Me.OutsidePanel_7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.OutsidePanel_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OutsidePanel_7.ContextMenuStrip = Me.mnuPopupPanel
        Me.OutsidePanel_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.OutsidePanel_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutsidePanel_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OutsidePanel_7.Location = New System.Drawing.Point(0, 163)
        Me.OutsidePanel_7.Name = "OutsidePanel_7"
        Me.OutsidePanel_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OutsidePanel_7.Size = New System.Drawing.Size(116, 30)
        Me.OutsidePanel_7.TabIndex = 174
        Me.OutsidePanel_7.Tag = "7"
        Me.OutsidePanel_7.Visible = False
        Me.OutsidePanel_5.BackColor = System.Drawing.Color.White
        Me.OutsidePanel_5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.OutsidePanel_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OutsidePanel_5.ContextMenuStrip = Me.mnuPopupPanel
        Me.OutsidePanel_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.OutsidePanel_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutsidePanel_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OutsidePanel_5.Location = New System.Drawing.Point(0, 133)
        Me.OutsidePanel_5.Name = "OutsidePanel_5"
        Me.OutsidePanel_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OutsidePanel_5.Size = New System.Drawing.Size(116, 30)
        Me.OutsidePanel_5.TabIndex = 173
        Me.OutsidePanel_5.Tag = "5"
        Me.OutsidePanel_5.Visible = False
        Me.OutsidePanel_3.BackColor = System.Drawing.Color.White
        Me.OutsidePanel_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.OutsidePanel_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OutsidePanel_3.ContextMenuStrip = Me.mnuPopupPanel
        Me.OutsidePanel_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.OutsidePanel_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutsidePanel_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OutsidePanel_3.Location = New System.Drawing.Point(0, 13)
        Me.OutsidePanel_3.Name = "OutsidePanel_3"
        Me.OutsidePanel_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OutsidePanel_3.Size = New System.Drawing.Size(116, 30)
        Me.OutsidePanel_3.TabIndex = 167
        Me.OutsidePanel_3.Tag = "3"
        Me.OutsidePanel_3.Visible = False
        Me.OutsidePanel_1.BackColor = System.Drawing.Color.White
        Me.OutsidePanel_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.OutsidePanel_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OutsidePanel_1.ContextMenuStrip = Me.mnuPopupPanel
        Me.OutsidePanel_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.OutsidePanel_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutsidePanel_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OutsidePanel_1.Location = New System.Drawing.Point(0, 103)
        Me.OutsidePanel_1.Name = "OutsidePanel_1"
        Me.OutsidePanel_1.RightToLeft = System.Windows.Forms.RightToLeft.No
    End Sub
#End Region
End Class
