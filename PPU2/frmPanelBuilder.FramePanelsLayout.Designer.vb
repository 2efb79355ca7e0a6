Option Strict Off
Option Explicit On
Imports PBPrint
Partial Public Class frmPanelBuilder
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPanelBuilder))
		lblTopCap.ForeColor = System.Drawing.Color.Fuchsia
		Me.lblTopCap.Location = New System.Drawing.Point(0, 0)
		Me.lblTopCap.Name = "lblTopCap"
		Me.lblTopCap.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTopCap.Size = New System.Drawing.Size(82, 14)
		Me.lblTopCap.TabIndex = 159
		Me.lblTopCap.Text = "Steel Top Cap"
		Me.lblTopCap.Visible = False
		OutsidePanel_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		OutsidePanel_4.BackgroundImage = CType(resources.GetObject("OutsidePanel_4.BackgroundImage"), System.Drawing.Image)
		OutsidePanel_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		OutsidePanel_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		OutsidePanel_4.Controls.Add(outsidePic_4)
		OutsidePanel_4.Controls.Add(lblOutside_4)
		OutsidePanel_4.Cursor = System.Windows.Forms.Cursors.Default
		OutsidePanel_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		OutsidePanel_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.OutsidePanel_4.Location = New System.Drawing.Point(0, 13)
		Me.OutsidePanel_4.Name = "OutsidePanel_4"
		Me.OutsidePanel_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OutsidePanel_4.Size = New System.Drawing.Size(104, 30)
		Me.OutsidePanel_4.TabIndex = 153
		Me.OutsidePanel_4.Visible = False
		outsidePic_4.BackColor = System.Drawing.Color.Transparent
		outsidePic_4.ContextMenuStrip = mnuPopupPanel
		Me.outsidePic_4.Location = New System.Drawing.Point(87, 9)
		Me.outsidePic_4.Name = "outsidePic_4"
		Me.outsidePic_4.Size = New System.Drawing.Size(11, 11)
		Me.outsidePic_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.outsidePic_4.TabIndex = 185
		Me.outsidePic_4.TabStop = False
		Me.outsidePic_4.Tag = "4"
		lblOutside_4.BackColor = System.Drawing.Color.Transparent
		lblOutside_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		lblOutside_4.ContextMenuStrip = mnuPopupPanel
		Me.lblOutside_4.Location = New System.Drawing.Point(1, 1)
		Me.lblOutside_4.Name = "lblOutside_4"
		Me.lblOutside_4.Size = New System.Drawing.Size(100, 26)
		Me.lblOutside_4.TabIndex = 77
		Me.lblOutside_4.Text = "AddOn_Glazed"
		Me.lblOutside_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		OutsidePanel_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		OutsidePanel_0.BackgroundImage = CType(resources.GetObject("OutsidePanel_0.BackgroundImage"), System.Drawing.Image)
		OutsidePanel_0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		OutsidePanel_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		OutsidePanel_0.ContextMenuStrip = mnuPopupPanel
		OutsidePanel_0.Controls.Add(outsidePic_0)
		OutsidePanel_0.Controls.Add(MarkOutside_3)
		OutsidePanel_0.Controls.Add(MarkOutside_7)
		OutsidePanel_0.Controls.Add(MarkOutside_2)
		OutsidePanel_0.Controls.Add(MarkOutside_1)
		OutsidePanel_0.Controls.Add(MarkOutside_8)
		OutsidePanel_0.Controls.Add(MarkOutside_4)
		OutsidePanel_0.Controls.Add(MarkOutside_5)
		OutsidePanel_0.Controls.Add(MarkOutside_6)
		OutsidePanel_0.Controls.Add(lblOutside_0)
		Me.OutsidePanel_0.Location = New System.Drawing.Point(0, 140)
		Me.OutsidePanel_0.Name = "OutsidePanel_0"
		Me.OutsidePanel_0.Size = New System.Drawing.Size(104, 150)
		Me.OutsidePanel_0.TabIndex = 5
		Me.OutsidePanel_0.Tag = "0"
		Me.OutsidePanel_0.Visible = False
		outsidePic_0.Anchor = System.Windows.Forms.AnchorStyles.None
		outsidePic_0.BackColor = System.Drawing.Color.Transparent
		outsidePic_0.ContextMenuStrip = mnuPopupPanel
		Me.outsidePic_0.Location = New System.Drawing.Point(87, 69)
		Me.outsidePic_0.Name = "outsidePic_0"
		Me.outsidePic_0.Size = New System.Drawing.Size(11, 11)
		Me.outsidePic_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.outsidePic_0.TabIndex = 184
		Me.outsidePic_0.TabStop = False
		Me.outsidePic_0.Tag = "0"
		MarkOutside_3.BackColor = System.Drawing.Color.Black
		Me.MarkOutside_3.Location = New System.Drawing.Point(0, 90)
		Me.MarkOutside_3.Name = "MarkOutside_3"
		Me.MarkOutside_3.Size = New System.Drawing.Size(104, 1)
		Me.MarkOutside_3.TabIndex = 10
		MarkOutside_7.BackColor = System.Drawing.Color.Black
		Me.MarkOutside_7.Location = New System.Drawing.Point(0, 30)
		Me.MarkOutside_7.Name = "MarkOutside_7"
		Me.MarkOutside_7.Size = New System.Drawing.Size(104, 1)
		Me.MarkOutside_7.TabIndex = 9
		MarkOutside_2.BackColor = System.Drawing.Color.Black
		Me.MarkOutside_2.Location = New System.Drawing.Point(0, 105)
		Me.MarkOutside_2.Name = "MarkOutside_2"
		Me.MarkOutside_2.Size = New System.Drawing.Size(5, 1)
		Me.MarkOutside_2.TabIndex = 8
		MarkOutside_1.BackColor = System.Drawing.Color.Black
		Me.MarkOutside_1.Location = New System.Drawing.Point(0, 120)
		Me.MarkOutside_1.Name = "MarkOutside_1"
		Me.MarkOutside_1.Size = New System.Drawing.Size(5, 1)
		Me.MarkOutside_1.TabIndex = 7
		MarkOutside_8.BackColor = System.Drawing.Color.Black
		Me.MarkOutside_8.Location = New System.Drawing.Point(0, 15)
		Me.MarkOutside_8.Name = "MarkOutside_8"
		Me.MarkOutside_8.Size = New System.Drawing.Size(5, 1)
		Me.MarkOutside_8.TabIndex = 6
		MarkOutside_4.BackColor = System.Drawing.Color.Black
		Me.MarkOutside_4.Location = New System.Drawing.Point(0, 75)
		Me.MarkOutside_4.Name = "MarkOutside_4"
		Me.MarkOutside_4.Size = New System.Drawing.Size(5, 1)
		Me.MarkOutside_4.TabIndex = 5
		MarkOutside_5.BackColor = System.Drawing.Color.Black
		Me.MarkOutside_5.Location = New System.Drawing.Point(0, 60)
		Me.MarkOutside_5.Name = "MarkOutside_5"
		Me.MarkOutside_5.Size = New System.Drawing.Size(104, 1)
		Me.MarkOutside_5.TabIndex = 4
		MarkOutside_6.BackColor = System.Drawing.Color.Black
		Me.MarkOutside_6.Location = New System.Drawing.Point(0, 45)
		Me.MarkOutside_6.Name = "MarkOutside_6"
		Me.MarkOutside_6.Size = New System.Drawing.Size(5, 1)
		Me.MarkOutside_6.TabIndex = 3
		lblOutside_0.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
		lblOutside_0.BackColor = System.Drawing.Color.Transparent
		lblOutside_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		lblOutside_0.ContextMenuStrip = mnuPopupPanel
		Me.lblOutside_0.Location = New System.Drawing.Point(1, 1)
		Me.lblOutside_0.Name = "lblOutside_0"
		Me.lblOutside_0.Size = New System.Drawing.Size(100, 146)
		Me.lblOutside_0.TabIndex = 79
		Me.lblOutside_0.Text = "Glazed"
		Me.lblOutside_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		InsidePanel_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		InsidePanel_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		InsidePanel_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		InsidePanel_1.Controls.Add(lblInside_1)
		InsidePanel_1.Cursor = System.Windows.Forms.Cursors.Default
		InsidePanel_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		InsidePanel_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.InsidePanel_1.Location = New System.Drawing.Point(122, 111)
		Me.InsidePanel_1.Name = "InsidePanel_1"
		Me.InsidePanel_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.InsidePanel_1.Size = New System.Drawing.Size(104, 30)
		Me.InsidePanel_1.TabIndex = 156
		Me.InsidePanel_1.Visible = False
		lblInside_1.BackColor = System.Drawing.Color.Transparent
		lblInside_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		lblInside_1.ContextMenuStrip = mnuPopupPanel
		Me.lblInside_1.Location = New System.Drawing.Point(1, 1)
		Me.lblInside_1.Name = "lblInside_1"
		Me.lblInside_1.Size = New System.Drawing.Size(100, 26)
		Me.lblInside_1.TabIndex = 78
		Me.lblInside_1.Text = "AddOn_Glazed"
		Me.lblInside_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		InsidePanel_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(208, Byte), Integer))
		InsidePanel_0.BackgroundImage = CType(resources.GetObject("InsidePanel_0.BackgroundImage"), System.Drawing.Image)
		InsidePanel_0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		InsidePanel_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		InsidePanel_0.ContextMenuStrip = mnuPopupPanel
		InsidePanel_0.Controls.Add(MarkInside_1)
		InsidePanel_0.Controls.Add(MarkInside_2)
		InsidePanel_0.Controls.Add(MarkInside_3)
		InsidePanel_0.Controls.Add(MarkInside_4)
		InsidePanel_0.Controls.Add(MarkInside_5)
		InsidePanel_0.Controls.Add(MarkInside_6)
		InsidePanel_0.Controls.Add(MarkInside_7)
		InsidePanel_0.Controls.Add(MarkInside_8)
		InsidePanel_0.Controls.Add(lblInside_0)
		Me.InsidePanel_0.Location = New System.Drawing.Point(122, 140)
		Me.InsidePanel_0.Name = "InsidePanel_0"
		Me.InsidePanel_0.Size = New System.Drawing.Size(104, 150)
		Me.InsidePanel_0.TabIndex = 6
		Me.InsidePanel_0.Tag = "0"
		Me.InsidePanel_0.Visible = False
		MarkInside_1.BackColor = System.Drawing.Color.Black
		Me.MarkInside_1.Location = New System.Drawing.Point(0, 120)
		Me.MarkInside_1.Name = "MarkInside_1"
		Me.MarkInside_1.Size = New System.Drawing.Size(5, 1)
		Me.MarkInside_1.TabIndex = 18
		MarkInside_2.BackColor = System.Drawing.Color.Black
		Me.MarkInside_2.Location = New System.Drawing.Point(0, 105)
		Me.MarkInside_2.Name = "MarkInside_2"
		Me.MarkInside_2.Size = New System.Drawing.Size(5, 1)
		Me.MarkInside_2.TabIndex = 17
		MarkInside_3.BackColor = System.Drawing.Color.Black
		Me.MarkInside_3.Location = New System.Drawing.Point(0, 90)
		Me.MarkInside_3.Name = "MarkInside_3"
		Me.MarkInside_3.Size = New System.Drawing.Size(104, 1)
		Me.MarkInside_3.TabIndex = 16
		MarkInside_4.BackColor = System.Drawing.Color.Black
		Me.MarkInside_4.Location = New System.Drawing.Point(0, 75)
		Me.MarkInside_4.Name = "MarkInside_4"
		Me.MarkInside_4.Size = New System.Drawing.Size(5, 1)
		Me.MarkInside_4.TabIndex = 15
		MarkInside_5.BackColor = System.Drawing.Color.Black
		Me.MarkInside_5.Location = New System.Drawing.Point(0, 60)
		Me.MarkInside_5.Name = "MarkInside_5"
		Me.MarkInside_5.Size = New System.Drawing.Size(104, 1)
		Me.MarkInside_5.TabIndex = 14
		MarkInside_6.BackColor = System.Drawing.Color.Black
		Me.MarkInside_6.Location = New System.Drawing.Point(0, 45)
		Me.MarkInside_6.Name = "MarkInside_6"
		Me.MarkInside_6.Size = New System.Drawing.Size(5, 1)
		Me.MarkInside_6.TabIndex = 13
		MarkInside_7.BackColor = System.Drawing.Color.Black
		Me.MarkInside_7.Location = New System.Drawing.Point(0, 30)
		Me.MarkInside_7.Name = "MarkInside_7"
		Me.MarkInside_7.Size = New System.Drawing.Size(104, 1)
		Me.MarkInside_7.TabIndex = 12
		MarkInside_8.BackColor = System.Drawing.Color.Black
		Me.MarkInside_8.Location = New System.Drawing.Point(0, 15)
		Me.MarkInside_8.Name = "MarkInside_8"
		Me.MarkInside_8.Size = New System.Drawing.Size(5, 1)
		Me.MarkInside_8.TabIndex = 11
		lblInside_0.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
		lblInside_0.BackColor = System.Drawing.Color.Transparent
		lblInside_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		lblInside_0.ContextMenuStrip = mnuPopupPanel
		lblInside_0.ForeColor = System.Drawing.Color.Black
		Me.lblInside_0.Location = New System.Drawing.Point(1, 1)
		Me.lblInside_0.Name = "lblInside_0"
		Me.lblInside_0.Size = New System.Drawing.Size(100, 146)
		Me.lblInside_0.TabIndex = 80
		Me.lblInside_0.Text = "Glazed"
		Me.lblInside_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		InsidePanel_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		InsidePanel_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		InsidePanel_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		InsidePanel_2.Controls.Add(lblInside_2)
		InsidePanel_2.Cursor = System.Windows.Forms.Cursors.Default
		InsidePanel_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		InsidePanel_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.InsidePanel_2.Location = New System.Drawing.Point(122, 79)
		Me.InsidePanel_2.Name = "InsidePanel_2"
		Me.InsidePanel_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.InsidePanel_2.Size = New System.Drawing.Size(104, 30)
		Me.InsidePanel_2.TabIndex = 155
		Me.InsidePanel_2.Visible = False
		lblInside_2.BackColor = System.Drawing.Color.Transparent
		lblInside_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		lblInside_2.ContextMenuStrip = mnuPopupPanel
		Me.lblInside_2.Location = New System.Drawing.Point(1, 1)
		Me.lblInside_2.Name = "lblInside_2"
		Me.lblInside_2.Size = New System.Drawing.Size(100, 26)
		Me.lblInside_2.TabIndex = 78
		Me.lblInside_2.Text = "AddOn_Glazed"
		Me.lblInside_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		InsidePanel_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		InsidePanel_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		InsidePanel_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		InsidePanel_3.Controls.Add(lblInside_3)
		InsidePanel_3.Cursor = System.Windows.Forms.Cursors.Default
		InsidePanel_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		InsidePanel_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.InsidePanel_3.Location = New System.Drawing.Point(122, 47)
		Me.InsidePanel_3.Name = "InsidePanel_3"
		Me.InsidePanel_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.InsidePanel_3.Size = New System.Drawing.Size(104, 30)
		Me.InsidePanel_3.TabIndex = 154
		Me.InsidePanel_3.Visible = False
		lblInside_3.BackColor = System.Drawing.Color.Transparent
		lblInside_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		lblInside_3.ContextMenuStrip = mnuPopupPanel
		Me.lblInside_3.Location = New System.Drawing.Point(1, 1)
		Me.lblInside_3.Name = "lblInside_3"
		Me.lblInside_3.Size = New System.Drawing.Size(100, 26)
		Me.lblInside_3.TabIndex = 78
		Me.lblInside_3.Text = "AddOn_Glazed"
		Me.lblInside_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		InsidePanel_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		InsidePanel_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		InsidePanel_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		InsidePanel_4.Controls.Add(lblInside_4)
		InsidePanel_4.Cursor = System.Windows.Forms.Cursors.Default
		InsidePanel_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		InsidePanel_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.InsidePanel_4.Location = New System.Drawing.Point(122, 15)
		Me.InsidePanel_4.Name = "InsidePanel_4"
		Me.InsidePanel_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.InsidePanel_4.Size = New System.Drawing.Size(104, 30)
		Me.InsidePanel_4.TabIndex = 157
		Me.InsidePanel_4.Visible = False
		lblInside_4.BackColor = System.Drawing.Color.Transparent
		lblInside_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		lblInside_4.ContextMenuStrip = mnuPopupPanel
		Me.lblInside_4.Location = New System.Drawing.Point(1, 1)
		Me.lblInside_4.Name = "lblInside_4"
		Me.lblInside_4.Size = New System.Drawing.Size(100, 26)
		Me.lblInside_4.TabIndex = 78
		Me.lblInside_4.Text = "AddOn_Glazed"
		Me.lblInside_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		OutsidePanel_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		OutsidePanel_1.BackgroundImage = CType(resources.GetObject("OutsidePanel_1.BackgroundImage"), System.Drawing.Image)
		OutsidePanel_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		OutsidePanel_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		OutsidePanel_1.Controls.Add(outsidePic_1)
		OutsidePanel_1.Controls.Add(lblOutside_1)
		OutsidePanel_1.Cursor = System.Windows.Forms.Cursors.Default
		OutsidePanel_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		OutsidePanel_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.OutsidePanel_1.Location = New System.Drawing.Point(0, 109)
		Me.OutsidePanel_1.Name = "OutsidePanel_1"
		Me.OutsidePanel_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OutsidePanel_1.Size = New System.Drawing.Size(104, 30)
		Me.OutsidePanel_1.TabIndex = 152
		Me.OutsidePanel_1.Visible = False
		outsidePic_1.BackColor = System.Drawing.Color.Transparent
		outsidePic_1.ContextMenuStrip = mnuPopupPanel
		Me.outsidePic_1.Location = New System.Drawing.Point(87, 9)
		Me.outsidePic_1.Name = "outsidePic_1"
		Me.outsidePic_1.Size = New System.Drawing.Size(11, 11)
		Me.outsidePic_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.outsidePic_1.TabIndex = 185
		Me.outsidePic_1.TabStop = False
		Me.outsidePic_1.Tag = "1"
		lblOutside_1.BackColor = System.Drawing.Color.Transparent
		lblOutside_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		lblOutside_1.ContextMenuStrip = mnuPopupPanel
		Me.lblOutside_1.Location = New System.Drawing.Point(1, 1)
		Me.lblOutside_1.Name = "lblOutside_1"
		Me.lblOutside_1.Size = New System.Drawing.Size(100, 26)
		Me.lblOutside_1.TabIndex = 78
		Me.lblOutside_1.Text = "AddOn_Glazed"
		Me.lblOutside_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		picInsideframebase.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
		picInsideframebase.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		picInsideframebase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		picInsideframebase.Controls.Add(BaseRail_Info_5)
		picInsideframebase.Controls.Add(BaseRail_Info_3)
		picInsideframebase.Controls.Add(BaseRail_Info_2)
		picInsideframebase.Controls.Add(InsideBaseRail_S1)
		picInsideframebase.Controls.Add(InsideBaseRail_S2)
		picInsideframebase.Controls.Add(InsidePower_1)
		picInsideframebase.Controls.Add(InsidePower_0)
		picInsideframebase.Controls.Add(BaseRail_WallOutlet_1)
		picInsideframebase.Cursor = System.Windows.Forms.Cursors.Default
		picInsideframebase.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		picInsideframebase.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picInsideframebase.Location = New System.Drawing.Point(122, 290)
		Me.picInsideframebase.Name = "picInsideframebase"
		Me.picInsideframebase.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picInsideframebase.Size = New System.Drawing.Size(104, 11)
		Me.picInsideframebase.TabIndex = 148
		BaseRail_Info_5.BackColor = System.Drawing.Color.White
		BaseRail_Info_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BaseRail_Info_5.Location = New System.Drawing.Point(46, 0)
		Me.BaseRail_Info_5.Name = "BaseRail_Info_5"
		Me.BaseRail_Info_5.Size = New System.Drawing.Size(10, 5)
		Me.BaseRail_Info_5.TabIndex = 0
		Me.BaseRail_Info_5.Visible = False
		BaseRail_Info_3.BackColor = System.Drawing.Color.White
		BaseRail_Info_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BaseRail_Info_3.Location = New System.Drawing.Point(60, 0)
		Me.BaseRail_Info_3.Name = "BaseRail_Info_3"
		Me.BaseRail_Info_3.Size = New System.Drawing.Size(10, 5)
		Me.BaseRail_Info_3.TabIndex = 1
		Me.BaseRail_Info_3.Visible = False
		BaseRail_Info_2.BackColor = System.Drawing.Color.White
		BaseRail_Info_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BaseRail_Info_2.Location = New System.Drawing.Point(29, 0)
		Me.BaseRail_Info_2.Name = "BaseRail_Info_2"
		Me.BaseRail_Info_2.Size = New System.Drawing.Size(10, 5)
		Me.BaseRail_Info_2.TabIndex = 2
		Me.BaseRail_Info_2.Visible = False
		InsideBaseRail_S1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		InsideBaseRail_S1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.InsideBaseRail_S1.Location = New System.Drawing.Point(8, 0)
		Me.InsideBaseRail_S1.Name = "InsideBaseRail_S1"
		Me.InsideBaseRail_S1.Size = New System.Drawing.Size(15, 8)
		Me.InsideBaseRail_S1.TabIndex = 3
		Me.InsideBaseRail_S1.Visible = False
		InsideBaseRail_S2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		InsideBaseRail_S2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.InsideBaseRail_S2.Location = New System.Drawing.Point(77, 0)
		Me.InsideBaseRail_S2.Name = "InsideBaseRail_S2"
		Me.InsideBaseRail_S2.Size = New System.Drawing.Size(15, 8)
		Me.InsideBaseRail_S2.TabIndex = 4
		Me.InsideBaseRail_S2.Visible = False
		InsidePower_1.AutoSize = True
		InsidePower_1.BackColor = System.Drawing.Color.Transparent
		InsidePower_1.Cursor = System.Windows.Forms.Cursors.Default
		InsidePower_1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		InsidePower_1.ForeColor = System.Drawing.Color.Lime
		Me.InsidePower_1.Location = New System.Drawing.Point(93, 0)
		Me.InsidePower_1.Name = "InsidePower_1"
		Me.InsidePower_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.InsidePower_1.Size = New System.Drawing.Size(12, 11)
		Me.InsidePower_1.TabIndex = 146
		Me.InsidePower_1.Text = "N"
		InsidePower_0.AutoSize = True
		InsidePower_0.BackColor = System.Drawing.Color.Transparent
		InsidePower_0.Cursor = System.Windows.Forms.Cursors.Default
		InsidePower_0.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		InsidePower_0.ForeColor = System.Drawing.Color.Lime
		Me.InsidePower_0.Location = New System.Drawing.Point(0, 0)
		Me.InsidePower_0.Name = "InsidePower_0"
		Me.InsidePower_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.InsidePower_0.Size = New System.Drawing.Size(12, 11)
		Me.InsidePower_0.TabIndex = 145
		Me.InsidePower_0.Text = "N"
		BaseRail_WallOutlet_1.BackColor = System.Drawing.Color.White
		BaseRail_WallOutlet_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BaseRail_WallOutlet_1.Location = New System.Drawing.Point(46, 0)
		Me.BaseRail_WallOutlet_1.Name = "BaseRail_WallOutlet_1"
		Me.BaseRail_WallOutlet_1.Size = New System.Drawing.Size(10, 8)
		Me.BaseRail_WallOutlet_1.TabIndex = 147
		Me.BaseRail_WallOutlet_1.Visible = False
		OutsidePanel_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		OutsidePanel_2.BackgroundImage = CType(resources.GetObject("OutsidePanel_2.BackgroundImage"), System.Drawing.Image)
		OutsidePanel_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		OutsidePanel_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		OutsidePanel_2.Controls.Add(outsidePic_2)
		OutsidePanel_2.Controls.Add(lblOutside_2)
		OutsidePanel_2.Cursor = System.Windows.Forms.Cursors.Default
		OutsidePanel_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		OutsidePanel_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.OutsidePanel_2.Location = New System.Drawing.Point(0, 77)
		Me.OutsidePanel_2.Name = "OutsidePanel_2"
		Me.OutsidePanel_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OutsidePanel_2.Size = New System.Drawing.Size(104, 30)
		Me.OutsidePanel_2.TabIndex = 151
		Me.OutsidePanel_2.Visible = False
		outsidePic_2.BackColor = System.Drawing.Color.Transparent
		outsidePic_2.ContextMenuStrip = mnuPopupPanel
		Me.outsidePic_2.Location = New System.Drawing.Point(87, 9)
		Me.outsidePic_2.Name = "outsidePic_2"
		Me.outsidePic_2.Size = New System.Drawing.Size(11, 11)
		Me.outsidePic_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.outsidePic_2.TabIndex = 185
		Me.outsidePic_2.TabStop = False
		Me.outsidePic_2.Tag = "2"
		lblOutside_2.BackColor = System.Drawing.Color.Transparent
		lblOutside_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		lblOutside_2.ContextMenuStrip = mnuPopupPanel
		Me.lblOutside_2.Location = New System.Drawing.Point(1, 1)
		Me.lblOutside_2.Name = "lblOutside_2"
		Me.lblOutside_2.Size = New System.Drawing.Size(100, 26)
		Me.lblOutside_2.TabIndex = 78
		Me.lblOutside_2.Text = "AddOn_Glazed"
		Me.lblOutside_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		picoutsideframebase.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
		picoutsideframebase.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		picoutsideframebase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		picoutsideframebase.Controls.Add(BaseRail_Info_4)
		picoutsideframebase.Controls.Add(BaseRail_Info_1)
		picoutsideframebase.Controls.Add(OutsideBaseRail_S1)
		picoutsideframebase.Controls.Add(OutsideBaseRail_S2)
		picoutsideframebase.Controls.Add(Outsidepower_1)
		picoutsideframebase.Controls.Add(Outsidepower_0)
		picoutsideframebase.Controls.Add(BaseRail_WallOutlet_0)
		picoutsideframebase.Controls.Add(BaseRail_Info_0)
		picoutsideframebase.Cursor = System.Windows.Forms.Cursors.Default
		picoutsideframebase.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		picoutsideframebase.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picoutsideframebase.Location = New System.Drawing.Point(0, 290)
		Me.picoutsideframebase.Name = "picoutsideframebase"
		Me.picoutsideframebase.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picoutsideframebase.Size = New System.Drawing.Size(104, 11)
		Me.picoutsideframebase.TabIndex = 149
		BaseRail_Info_4.BackColor = System.Drawing.Color.White
		BaseRail_Info_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BaseRail_Info_4.Location = New System.Drawing.Point(46, 0)
		Me.BaseRail_Info_4.Name = "BaseRail_Info_4"
		Me.BaseRail_Info_4.Size = New System.Drawing.Size(10, 5)
		Me.BaseRail_Info_4.TabIndex = 0
		Me.BaseRail_Info_4.Visible = False
		BaseRail_Info_1.BackColor = System.Drawing.Color.White
		BaseRail_Info_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BaseRail_Info_1.Location = New System.Drawing.Point(60, 0)
		Me.BaseRail_Info_1.Name = "BaseRail_Info_1"
		Me.BaseRail_Info_1.Size = New System.Drawing.Size(10, 5)
		Me.BaseRail_Info_1.TabIndex = 1
		Me.BaseRail_Info_1.Visible = False
		OutsideBaseRail_S1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		OutsideBaseRail_S1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.OutsideBaseRail_S1.Location = New System.Drawing.Point(8, 0)
		Me.OutsideBaseRail_S1.Name = "OutsideBaseRail_S1"
		Me.OutsideBaseRail_S1.Size = New System.Drawing.Size(15, 8)
		Me.OutsideBaseRail_S1.TabIndex = 2
		Me.OutsideBaseRail_S1.Visible = False
		OutsideBaseRail_S2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		OutsideBaseRail_S2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.OutsideBaseRail_S2.Location = New System.Drawing.Point(77, 0)
		Me.OutsideBaseRail_S2.Name = "OutsideBaseRail_S2"
		Me.OutsideBaseRail_S2.Size = New System.Drawing.Size(15, 8)
		Me.OutsideBaseRail_S2.TabIndex = 3
		Me.OutsideBaseRail_S2.Visible = False
		Outsidepower_1.AutoSize = True
		Outsidepower_1.BackColor = System.Drawing.Color.Transparent
		Outsidepower_1.Cursor = System.Windows.Forms.Cursors.Default
		Outsidepower_1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Outsidepower_1.ForeColor = System.Drawing.Color.Lime
		Me.Outsidepower_1.Location = New System.Drawing.Point(93, 0)
		Me.Outsidepower_1.Name = "Outsidepower_1"
		Me.Outsidepower_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Outsidepower_1.Size = New System.Drawing.Size(12, 11)
		Me.Outsidepower_1.TabIndex = 149
		Me.Outsidepower_1.Text = "N"
		Outsidepower_0.AutoSize = True
		Outsidepower_0.BackColor = System.Drawing.Color.Transparent
		Outsidepower_0.Cursor = System.Windows.Forms.Cursors.Default
		Outsidepower_0.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Outsidepower_0.ForeColor = System.Drawing.Color.Lime
		Me.Outsidepower_0.Location = New System.Drawing.Point(0, 0)
		Me.Outsidepower_0.Name = "Outsidepower_0"
		Me.Outsidepower_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Outsidepower_0.Size = New System.Drawing.Size(12, 11)
		Me.Outsidepower_0.TabIndex = 148
		Me.Outsidepower_0.Text = "N"
		BaseRail_WallOutlet_0.BackColor = System.Drawing.Color.White
		BaseRail_WallOutlet_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BaseRail_WallOutlet_0.Location = New System.Drawing.Point(46, 0)
		Me.BaseRail_WallOutlet_0.Name = "BaseRail_WallOutlet_0"
		Me.BaseRail_WallOutlet_0.Size = New System.Drawing.Size(10, 8)
		Me.BaseRail_WallOutlet_0.TabIndex = 150
		Me.BaseRail_WallOutlet_0.Visible = False
		BaseRail_Info_0.BackColor = System.Drawing.Color.White
		BaseRail_Info_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.BaseRail_Info_0.Location = New System.Drawing.Point(29, 0)
		Me.BaseRail_Info_0.Name = "BaseRail_Info_0"
		Me.BaseRail_Info_0.Size = New System.Drawing.Size(10, 5)
		Me.BaseRail_Info_0.TabIndex = 151
		Me.BaseRail_Info_0.Visible = False
		OutsidePanel_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		OutsidePanel_3.BackgroundImage = CType(resources.GetObject("OutsidePanel_3.BackgroundImage"), System.Drawing.Image)
		OutsidePanel_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		OutsidePanel_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		OutsidePanel_3.Controls.Add(outsidePic_3)
		OutsidePanel_3.Controls.Add(lblOutside_3)
		OutsidePanel_3.Cursor = System.Windows.Forms.Cursors.Default
		OutsidePanel_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		OutsidePanel_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.OutsidePanel_3.Location = New System.Drawing.Point(0, 45)
		Me.OutsidePanel_3.Name = "OutsidePanel_3"
		Me.OutsidePanel_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OutsidePanel_3.Size = New System.Drawing.Size(104, 30)
		Me.OutsidePanel_3.TabIndex = 150
		Me.OutsidePanel_3.Visible = False
		outsidePic_3.BackColor = System.Drawing.Color.Transparent
		outsidePic_3.ContextMenuStrip = mnuPopupPanel
		Me.outsidePic_3.Location = New System.Drawing.Point(87, 9)
		Me.outsidePic_3.Name = "outsidePic_3"
		Me.outsidePic_3.Size = New System.Drawing.Size(11, 11)
		Me.outsidePic_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.outsidePic_3.TabIndex = 184
		Me.outsidePic_3.TabStop = False
		Me.outsidePic_3.Tag = "3"
		lblOutside_3.BackColor = System.Drawing.Color.Transparent
		lblOutside_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		lblOutside_3.ContextMenuStrip = mnuPopupPanel
		Me.lblOutside_3.Location = New System.Drawing.Point(1, 1)
		Me.lblOutside_3.Name = "lblOutside_3"
		Me.lblOutside_3.Size = New System.Drawing.Size(100, 26)
		Me.lblOutside_3.TabIndex = 78
		Me.lblOutside_3.Text = "AddOn_Glazed"
		Me.lblOutside_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		picHeightBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
		picHeightBox.Controls.Add(lblBaseHeight)
		picHeightBox.Controls.Add(lblStackOn)
		picHeightBox.Controls.Add(LabelTotalHeight)
		picHeightBox.Controls.Add(lblTotalHeight)
		picHeightBox.Controls.Add(lblStackHeight)
		picHeightBox.Controls.Add(LabelBaseHeight)
		picHeightBox.Controls.Add(LabelStackHeight)
		picHeightBox.Cursor = System.Windows.Forms.Cursors.Default
		picHeightBox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		picHeightBox.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picHeightBox.Location = New System.Drawing.Point(0, 0)
		Me.picHeightBox.Name = "picHeightBox"
		Me.picHeightBox.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picHeightBox.Size = New System.Drawing.Size(292, 30)
		Me.picHeightBox.TabIndex = 158
		lblBaseHeight.AutoSize = True
		lblBaseHeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
		lblBaseHeight.Cursor = System.Windows.Forms.Cursors.Default
		lblBaseHeight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		lblBaseHeight.ForeColor = System.Drawing.Color.Blue
		Me.lblBaseHeight.Location = New System.Drawing.Point(63, 7)
		Me.lblBaseHeight.Name = "lblBaseHeight"
		Me.lblBaseHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBaseHeight.Size = New System.Drawing.Size(19, 14)
		Me.lblBaseHeight.TabIndex = 24
		Me.lblBaseHeight.Text = "00"
		LabelTotalHeight.AutoSize = True
		LabelTotalHeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
		LabelTotalHeight.Cursor = System.Windows.Forms.Cursors.Default
		LabelTotalHeight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		LabelTotalHeight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.LabelTotalHeight.Location = New System.Drawing.Point(80, 7)
		Me.LabelTotalHeight.Name = "LabelTotalHeight"
		Me.LabelTotalHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LabelTotalHeight.Size = New System.Drawing.Size(68, 14)
		Me.LabelTotalHeight.TabIndex = 29
		Me.LabelTotalHeight.Text = " Total Height:"
		lblTotalHeight.AutoSize = True
		lblTotalHeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
		lblTotalHeight.Cursor = System.Windows.Forms.Cursors.Default
		lblTotalHeight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		lblTotalHeight.ForeColor = System.Drawing.Color.Blue
		Me.lblTotalHeight.Location = New System.Drawing.Point(146, 7)
		Me.lblTotalHeight.Name = "lblTotalHeight"
		Me.lblTotalHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTotalHeight.Size = New System.Drawing.Size(19, 14)
		Me.lblTotalHeight.TabIndex = 27
		Me.lblTotalHeight.Text = "00"
		lblStackHeight.AutoSize = True
		lblStackHeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
		lblStackHeight.Cursor = System.Windows.Forms.Cursors.Default
		lblStackHeight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		lblStackHeight.ForeColor = System.Drawing.Color.Blue
		Me.lblStackHeight.Location = New System.Drawing.Point(245, 7)
		Me.lblStackHeight.Name = "lblStackHeight"
		Me.lblStackHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStackHeight.Size = New System.Drawing.Size(19, 14)
		Me.lblStackHeight.TabIndex = 26
		Me.lblStackHeight.Text = "00"
		LabelBaseHeight.AutoSize = True
		LabelBaseHeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
		LabelBaseHeight.Cursor = System.Windows.Forms.Cursors.Default
		LabelBaseHeight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		LabelBaseHeight.ForeColor = System.Drawing.Color.Black
		Me.LabelBaseHeight.Location = New System.Drawing.Point(-1, 7)
		Me.LabelBaseHeight.Name = "LabelBaseHeight"
		Me.LabelBaseHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LabelBaseHeight.Size = New System.Drawing.Size(68, 14)
		Me.LabelBaseHeight.TabIndex = 25
		Me.LabelBaseHeight.Text = "Base Height:"
		LabelStackHeight.AutoSize = True
		LabelStackHeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
		LabelStackHeight.Cursor = System.Windows.Forms.Cursors.Default
		LabelStackHeight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		LabelStackHeight.ForeColor = System.Drawing.Color.Black
		Me.LabelStackHeight.Location = New System.Drawing.Point(165, 7)
		Me.LabelStackHeight.Name = "LabelStackHeight"
		Me.LabelStackHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LabelStackHeight.Size = New System.Drawing.Size(81, 14)
		Me.LabelStackHeight.TabIndex = 28
		Me.LabelStackHeight.Text = "Add-On Height:"
		Label1.BackColor = System.Drawing.SystemColors.AppWorkspace
		Me.Label1.Location = New System.Drawing.Point(3, 0)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(286, 390)
		Me.Label1.TabIndex = 0
		Tab_Page_0.Controls.Add(TabPage1)
		Tab_Page_0.Controls.Add(TabPage2)
		Tab_Page_0.Controls.Add(TabPage4)
		Tab_Page_0.Controls.Add(TabPage6)
		Tab_Page_0.Controls.Add(TabPage10)
		Me.Tab_Page_0.Location = New System.Drawing.Point(295, 34)
		Me.Tab_Page_0.Name = "Tab_Page_0"
		Me.Tab_Page_0.SelectedIndex = 0
		Me.Tab_Page_0.Size = New System.Drawing.Size(291, 357)
		Me.Tab_Page_0.TabIndex = 32
		TabPage1.BackColor = System.Drawing.Color.White
		TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		TabPage1.Controls.Add(lblFram40_0)
		TabPage1.Controls.Add(lblFram48_0)
		TabPage1.Controls.Add(lblFram56_0)
		TabPage1.Controls.Add(lblFram32_0)
		TabPage1.Controls.Add(lblFram64_0)
		TabPage1.Controls.Add(lblFram72_0)
		TabPage1.Controls.Add(lblFram80_0)
		TabPage1.Controls.Add(_lblComm_22)
		TabPage1.Controls.Add(_lblComm_21)
		TabPage1.Controls.Add(_lblComm_20)
		TabPage1.Controls.Add(_lblComm_17)
		TabPage1.Controls.Add(_lblComm_18)
		TabPage1.Controls.Add(_lblComm_19)
		TabPage1.Controls.Add(_lblComm_3)
		Me.TabPage1.Location = New System.Drawing.Point(4, 22)
		Me.TabPage1.Name = "TabPage1"
		Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPage1.Size = New System.Drawing.Size(283, 331)
		Me.TabPage1.TabIndex = 0
		Me.TabPage1.Text = "Core"
		lblFram40_0.Image = CType(resources.GetObject("lblFram40_0.Image"), System.Drawing.Image)
		lblFram40_0.ImageAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblFram40_0.Location = New System.Drawing.Point(91, 83)
		Me.lblFram40_0.Name = "lblFram40_0"
		Me.lblFram40_0.Size = New System.Drawing.Size(37, 41)
		Me.lblFram40_0.TabIndex = 55
		Me.lblFram40_0.Tag = "0"
		lblFram48_0.Image = CType(resources.GetObject("lblFram48_0.Image"), System.Drawing.Image)
		lblFram48_0.ImageAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblFram48_0.Location = New System.Drawing.Point(149, 74)
		Me.lblFram48_0.Name = "lblFram48_0"
		Me.lblFram48_0.Size = New System.Drawing.Size(37, 50)
		Me.lblFram48_0.TabIndex = 54
		Me.lblFram48_0.Tag = "0"
		lblFram56_0.Image = CType(resources.GetObject("lblFram56_0.Image"), System.Drawing.Image)
		lblFram56_0.ImageAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblFram56_0.Location = New System.Drawing.Point(207, 66)
		Me.lblFram56_0.Name = "lblFram56_0"
		Me.lblFram56_0.Size = New System.Drawing.Size(37, 58)
		Me.lblFram56_0.TabIndex = 53
		Me.lblFram56_0.Tag = "0"
		lblFram32_0.Image = CType(resources.GetObject("lblFram32_0.Image"), System.Drawing.Image)
		lblFram32_0.ImageAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblFram32_0.Location = New System.Drawing.Point(33, 89)
		Me.lblFram32_0.Name = "lblFram32_0"
		Me.lblFram32_0.Size = New System.Drawing.Size(37, 35)
		Me.lblFram32_0.TabIndex = 52
		Me.lblFram32_0.Tag = "0"
		lblFram64_0.Image = CType(resources.GetObject("lblFram64_0.Image"), System.Drawing.Image)
		lblFram64_0.ImageAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblFram64_0.Location = New System.Drawing.Point(33, 182)
		Me.lblFram64_0.Name = "lblFram64_0"
		Me.lblFram64_0.Size = New System.Drawing.Size(37, 66)
		Me.lblFram64_0.TabIndex = 51
		Me.lblFram64_0.Tag = "0"
		lblFram72_0.Image = CType(resources.GetObject("lblFram72_0.Image"), System.Drawing.Image)
		lblFram72_0.ImageAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblFram72_0.Location = New System.Drawing.Point(91, 174)
		Me.lblFram72_0.Name = "lblFram72_0"
		Me.lblFram72_0.Size = New System.Drawing.Size(37, 74)
		Me.lblFram72_0.TabIndex = 50
		Me.lblFram72_0.Tag = "0"
		lblFram80_0.Image = CType(resources.GetObject("lblFram80_0.Image"), System.Drawing.Image)
		lblFram80_0.ImageAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblFram80_0.Location = New System.Drawing.Point(149, 167)
		Me.lblFram80_0.Name = "lblFram80_0"
		Me.lblFram80_0.Size = New System.Drawing.Size(37, 81)
		Me.lblFram80_0.TabIndex = 49
		Me.lblFram80_0.Tag = "0"
		_lblComm_22.AutoSize = True
		_lblComm_22.BackColor = System.Drawing.Color.Transparent
		_lblComm_22.Cursor = System.Windows.Forms.Cursors.Default
		_lblComm_22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		_lblComm_22.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblComm_22.Location = New System.Drawing.Point(144, 248)
		Me._lblComm_22.Name = "_lblComm_22"
		Me._lblComm_22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblComm_22.Size = New System.Drawing.Size(55, 14)
		Me._lblComm_22.TabIndex = 48
		Me._lblComm_22.Text = "80"" Panel "
		_lblComm_21.AutoSize = True
		_lblComm_21.BackColor = System.Drawing.Color.Transparent
		_lblComm_21.Cursor = System.Windows.Forms.Cursors.Default
		_lblComm_21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		_lblComm_21.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblComm_21.Location = New System.Drawing.Point(84, 248)
		Me._lblComm_21.Name = "_lblComm_21"
		Me._lblComm_21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblComm_21.Size = New System.Drawing.Size(55, 14)
		Me._lblComm_21.TabIndex = 47
		Me._lblComm_21.Text = "72"" Panel "
		_lblComm_20.AutoSize = True
		_lblComm_20.BackColor = System.Drawing.Color.Transparent
		_lblComm_20.Cursor = System.Windows.Forms.Cursors.Default
		_lblComm_20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		_lblComm_20.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblComm_20.Location = New System.Drawing.Point(24, 248)
		Me._lblComm_20.Name = "_lblComm_20"
		Me._lblComm_20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblComm_20.Size = New System.Drawing.Size(52, 14)
		Me._lblComm_20.TabIndex = 46
		Me._lblComm_20.Text = "64"" Panel"
		_lblComm_17.AutoSize = True
		_lblComm_17.BackColor = System.Drawing.Color.Transparent
		_lblComm_17.Cursor = System.Windows.Forms.Cursors.Default
		_lblComm_17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		_lblComm_17.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblComm_17.Location = New System.Drawing.Point(84, 124)
		Me._lblComm_17.Name = "_lblComm_17"
		Me._lblComm_17.RightToLeft = System.Windows.Forms.RightToLeft.No
	End Sub
#End Region 
End Class
