Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuilder))
        Me.opt44x72.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt44x72.ForeColor = System.Drawing.Color.Black
        Me.opt44x72.Location = New System.Drawing.Point(269, 123)
        Me.opt44x72.Name = "opt44x72"
        Me.opt44x72.Size = New System.Drawing.Size(70, 18)
        Me.opt44x72.TabIndex = 42
        Me.opt44x72.Text = "44.5 x 72"
        Me.opt44x72.UseVisualStyleBackColor = True
        Me.opt44x72.Visible = False
        '
        'Label23
        '
        Me.Label23.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.BackColor = System.Drawing.Color.Black
        Me.Label23.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label23.Location = New System.Drawing.Point(0, 15)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(194, 1)
        Me.Label23.TabIndex = 12
        '
        'picLight8
        '
        Me.picLight8.Image = CType(resources.GetObject("picLight8.Image"), System.Drawing.Image)
        Me.picLight8.Location = New System.Drawing.Point(23, 326)
        Me.picLight8.Name = "picLight8"
        Me.picLight8.Size = New System.Drawing.Size(16, 16)
        Me.picLight8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLight8.TabIndex = 103
        Me.picLight8.TabStop = False
        Me.picLight8.Visible = False
        '
        'picLight7
        '
        Me.picLight7.Image = CType(resources.GetObject("picLight7.Image"), System.Drawing.Image)
        Me.picLight7.Location = New System.Drawing.Point(23, 326)
        Me.picLight7.Name = "picLight7"
        Me.picLight7.Size = New System.Drawing.Size(16, 16)
        Me.picLight7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLight7.TabIndex = 102
        Me.picLight7.TabStop = False
        Me.picLight7.Visible = False
        '
        'picLight6
        '
        Me.picLight6.Image = CType(resources.GetObject("picLight6.Image"), System.Drawing.Image)
        Me.picLight6.Location = New System.Drawing.Point(23, 326)
        Me.picLight6.Name = "picLight6"
        Me.picLight6.Size = New System.Drawing.Size(16, 16)
        Me.picLight6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLight6.TabIndex = 101
        Me.picLight6.TabStop = False
        Me.picLight6.Visible = False
        '
        'picLight5
        '
        Me.picLight5.Image = CType(resources.GetObject("picLight5.Image"), System.Drawing.Image)
        Me.picLight5.Location = New System.Drawing.Point(23, 326)
        Me.picLight5.Name = "picLight5"
        Me.picLight5.Size = New System.Drawing.Size(16, 16)
        Me.picLight5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLight5.TabIndex = 100
        Me.picLight5.TabStop = False
        Me.picLight5.Visible = False
        '
        'picLight4
        '
        Me.picLight4.Image = CType(resources.GetObject("picLight4.Image"), System.Drawing.Image)
        Me.picLight4.Location = New System.Drawing.Point(23, 326)
        Me.picLight4.Name = "picLight4"
        Me.picLight4.Size = New System.Drawing.Size(16, 16)
        Me.picLight4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLight4.TabIndex = 99
        Me.picLight4.TabStop = False
        Me.picLight4.Visible = False
        '
        'picLight3
        '
        Me.picLight3.Image = CType(resources.GetObject("picLight3.Image"), System.Drawing.Image)
        Me.picLight3.Location = New System.Drawing.Point(23, 326)
        Me.picLight3.Name = "picLight3"
        Me.picLight3.Size = New System.Drawing.Size(16, 16)
        Me.picLight3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLight3.TabIndex = 98
        Me.picLight3.TabStop = False
        Me.picLight3.Visible = False
        '
        'picLight2
        '
        Me.picLight2.Image = CType(resources.GetObject("picLight2.Image"), System.Drawing.Image)
        Me.picLight2.Location = New System.Drawing.Point(23, 326)
        Me.picLight2.Name = "picLight2"
        Me.picLight2.Size = New System.Drawing.Size(16, 16)
        Me.picLight2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLight2.TabIndex = 97
        Me.picLight2.TabStop = False
        Me.picLight2.Visible = False
        '
        'picLight1
        '
        Me.picLight1.Image = CType(resources.GetObject("picLight1.Image"), System.Drawing.Image)
        Me.picLight1.Location = New System.Drawing.Point(23, 326)
        Me.picLight1.Name = "picLight1"
        Me.picLight1.Size = New System.Drawing.Size(16, 16)
        Me.picLight1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLight1.TabIndex = 96
        Me.picLight1.TabStop = False
        Me.picLight1.Visible = False
        '
        'picLight0
        '
        Me.picLight0.Image = CType(resources.GetObject("picLight0.Image"), System.Drawing.Image)
        Me.picLight0.Location = New System.Drawing.Point(23, 326)
        Me.picLight0.Name = "picLight0"
        Me.picLight0.Size = New System.Drawing.Size(16, 16)
        Me.picLight0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLight0.TabIndex = 95
        Me.picLight0.TabStop = False
        Me.picLight0.Visible = False
        '
        'pnlBase
        '
        Me.pnlBase.BackColor = System.Drawing.SystemColors.Control
        Me.pnlBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBase.Controls.Add(Me.picBaseClose)
        Me.pnlBase.Controls.Add(Me.Button1)
        Me.pnlBase.Controls.Add(Me.FlowLayoutPanel1)
        Me.pnlBase.Controls.Add(Me.Label27)
        Me.pnlBase.Location = New System.Drawing.Point(322, 15)
        Me.pnlBase.Name = "pnlBase"
        Me.pnlBase.Size = New System.Drawing.Size(232, 233)
        Me.pnlBase.TabIndex = 94
        Me.pnlBase.Visible = False
        '
        'picBaseClose
        '
        Me.picBaseClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picBaseClose.BackColor = System.Drawing.Color.Transparent
        Me.picBaseClose.Image = CType(resources.GetObject("picBaseClose.Image"), System.Drawing.Image)
        Me.picBaseClose.Location = New System.Drawing.Point(218, 1)
        Me.picBaseClose.Name = "picBaseClose"
        Me.picBaseClose.Size = New System.Drawing.Size(13, 13)
        Me.picBaseClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBaseClose.TabIndex = 25
        Me.picBaseClose.TabStop = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(281, 92)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(67, 20)
        Me.Button1.TabIndex = 18
        Me.Button1.TabStop = False
        Me.Button1.Text = "Ok"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.FlowLayoutPanel1.Controls.Add(Me.optNoneAccess)
        Me.FlowLayoutPanel1.Controls.Add(Me.optBaseAccess)
        Me.FlowLayoutPanel1.Controls.Add(Me.optBaseReceptacleOut)
        Me.FlowLayoutPanel1.Controls.Add(Me.optDeskreceptacleOut)
        Me.FlowLayoutPanel1.Controls.Add(Me.optBaseReceptacleInside)
        Me.FlowLayoutPanel1.Controls.Add(Me.optDeskReceptacleInside)
        Me.FlowLayoutPanel1.Controls.Add(Me.optBaseReceptacleBoth)
        Me.FlowLayoutPanel1.Controls.Add(Me.optVerticalDeskHeightBackToBack)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(7, 20)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(220, 203)
        Me.FlowLayoutPanel1.TabIndex = 24
        '
        'optNoneAccess
        '
        Me.optNoneAccess.AutoSize = True
        Me.optNoneAccess.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNoneAccess.ForeColor = System.Drawing.Color.Black
        Me.optNoneAccess.Location = New System.Drawing.Point(3, 3)
        Me.optNoneAccess.Name = "optNoneAccess"
        Me.optNoneAccess.Size = New System.Drawing.Size(66, 18)
        Me.optNoneAccess.TabIndex = 0
        Me.optNoneAccess.Text = "None"
        Me.optNoneAccess.UseVisualStyleBackColor = True
        '
        'optBaseAccess
        '
        Me.optBaseAccess.AutoSize = True
        Me.optBaseAccess.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBaseAccess.ForeColor = System.Drawing.Color.Black
        Me.optBaseAccess.Location = New System.Drawing.Point(3, 27)
        Me.optBaseAccess.Name = "optBaseAccess"
        Me.optBaseAccess.Size = New System.Drawing.Size(155, 18)
        Me.optBaseAccess.TabIndex = 1
        Me.optBaseAccess.Text = "Vertical Base Access Door"
        Me.optBaseAccess.UseVisualStyleBackColor = True
        '
        'optBaseReceptacleOut
        '
        Me.optBaseReceptacleOut.AutoSize = True
        Me.optBaseReceptacleOut.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBaseReceptacleOut.ForeColor = System.Drawing.Color.Black
        Me.optBaseReceptacleOut.Location = New System.Drawing.Point(3, 51)
        Me.optBaseReceptacleOut.Name = "optBaseReceptacleOut"
        Me.optBaseReceptacleOut.Size = New System.Drawing.Size(137, 18)
        Me.optBaseReceptacleOut.TabIndex = 6
        Me.optBaseReceptacleOut.Text = "Vertical Base (Outside)"
        Me.optBaseReceptacleOut.UseVisualStyleBackColor = True
        '
        'optDeskreceptacleOut
        '
        Me.optDeskreceptacleOut.AutoSize = True
        Me.optDeskreceptacleOut.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDeskreceptacleOut.ForeColor = System.Drawing.Color.Black
        Me.optDeskreceptacleOut.Location = New System.Drawing.Point(3, 75)
        Me.optDeskreceptacleOut.Name = "optDeskreceptacleOut"
        Me.optDeskreceptacleOut.Size = New System.Drawing.Size(136, 18)
        Me.optDeskreceptacleOut.TabIndex = 7
        Me.optDeskreceptacleOut.Text = "Vertical Desk (Outside)"
        Me.optDeskreceptacleOut.UseVisualStyleBackColor = True
        '
        'optBaseReceptacleInside
        '
        Me.optBaseReceptacleInside.AutoSize = True
        Me.optBaseReceptacleInside.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBaseReceptacleInside.ForeColor = System.Drawing.Color.Black
        Me.optBaseReceptacleInside.Location = New System.Drawing.Point(3, 99)
        Me.optBaseReceptacleInside.Name = "optBaseReceptacleInside"
        Me.optBaseReceptacleInside.Size = New System.Drawing.Size(128, 18)
        Me.optBaseReceptacleInside.TabIndex = 2
        Me.optBaseReceptacleInside.Text = "Vertical Base (Inside)"
        Me.optBaseReceptacleInside.UseVisualStyleBackColor = True
        '
        'optDeskReceptacleInside
        '
        Me.optDeskReceptacleInside.AutoSize = True
        Me.optDeskReceptacleInside.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDeskReceptacleInside.ForeColor = System.Drawing.Color.Black
        Me.optDeskReceptacleInside.Location = New System.Drawing.Point(3, 123)
        Me.optDeskReceptacleInside.Name = "optDeskReceptacleInside"
        Me.optDeskReceptacleInside.Size = New System.Drawing.Size(127, 18)
        Me.optDeskReceptacleInside.TabIndex = 3
        Me.optDeskReceptacleInside.Text = "Vertical Desk (Inside)"
        Me.optDeskReceptacleInside.UseVisualStyleBackColor = True
        '
        'optBaseReceptacleBoth
        '
        Me.optBaseReceptacleBoth.AutoSize = True
        Me.optBaseReceptacleBoth.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBaseReceptacleBoth.ForeColor = System.Drawing.Color.Black
        Me.optBaseReceptacleBoth.Location = New System.Drawing.Point(3, 147)
        Me.optBaseReceptacleBoth.Name = "optBaseReceptacleBoth"
        Me.optBaseReceptacleBoth.Size = New System.Drawing.Size(164, 18)
        Me.optBaseReceptacleBoth.TabIndex = 4
        Me.optBaseReceptacleBoth.Text = "Vertical Base (Back-to-back)"
        Me.optBaseReceptacleBoth.UseVisualStyleBackColor = True
        '
        'optVerticalDeskHeightBackToBack
        '
        Me.optVerticalDeskHeightBackToBack.AutoSize = True
        Me.optVerticalDeskHeightBackToBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optVerticalDeskHeightBackToBack.ForeColor = System.Drawing.Color.Black
        Me.optVerticalDeskHeightBackToBack.Location = New System.Drawing.Point(3, 171)
        Me.optVerticalDeskHeightBackToBack.Name = "optVerticalDeskHeightBackToBack"
        Me.optVerticalDeskHeightBackToBack.Size = New System.Drawing.Size(196, 18)
        Me.optVerticalDeskHeightBackToBack.TabIndex = 5
        Me.optVerticalDeskHeightBackToBack.Text = "Vertical desik hieght (Back-to-back)"
        Me.optVerticalDeskHeightBackToBack.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.BackColor = System.Drawing.Color.Black
        Me.Label27.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label27.Location = New System.Drawing.Point(0, 15)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(237, 1)
        Me.Label27.TabIndex = 12
        '
        'lblBaseAccess
        '
        Me.lblBaseAccess.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBaseAccess.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaseAccess.ForeColor = System.Drawing.Color.Black
        Me.lblBaseAccess.Image = CType(resources.GetObject("lblBaseAccess.Image"), System.Drawing.Image)
        Me.lblBaseAccess.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBaseAccess.Location = New System.Drawing.Point(21, 389)
        Me.lblBaseAccess.Name = "lblBaseAccess"
        Me.lblBaseAccess.Size = New System.Drawing.Size(38, 12)
        Me.lblBaseAccess.TabIndex = 92
        Me.lblBaseAccess.Text = "NN"
        Me.lblBaseAccess.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblBaseAccess.Visible = False
        '
        'lblBaseAccess3
        '
        Me.lblBaseAccess3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBaseAccess3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaseAccess3.Image = CType(resources.GetObject("lblBaseAccess3.Image"), System.Drawing.Image)
        Me.lblBaseAccess3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBaseAccess3.Location = New System.Drawing.Point(21, 389)
        Me.lblBaseAccess3.Name = "lblBaseAccess3"
        Me.lblBaseAccess3.Size = New System.Drawing.Size(38, 12)
        Me.lblBaseAccess3.TabIndex = 91
        Me.lblBaseAccess3.Text = "NN"
        Me.lblBaseAccess3.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblBaseAccess3.Visible = False
        '
        'lblBaseAccess1
        '
        Me.lblBaseAccess1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBaseAccess1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaseAccess1.Image = CType(resources.GetObject("lblBaseAccess1.Image"), System.Drawing.Image)
        Me.lblBaseAccess1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBaseAccess1.Location = New System.Drawing.Point(21, 389)
        Me.lblBaseAccess1.Name = "lblBaseAccess1"
        Me.lblBaseAccess1.Size = New System.Drawing.Size(38, 12)
        Me.lblBaseAccess1.TabIndex = 90
        Me.lblBaseAccess1.Text = "NN"
        Me.lblBaseAccess1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblBaseAccess1.Visible = False
        '
        'lblBaseAccess5
        '
        Me.lblBaseAccess5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBaseAccess5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaseAccess5.Image = CType(resources.GetObject("lblBaseAccess5.Image"), System.Drawing.Image)
        Me.lblBaseAccess5.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBaseAccess5.Location = New System.Drawing.Point(21, 389)
        Me.lblBaseAccess5.Name = "lblBaseAccess5"
        Me.lblBaseAccess5.Size = New System.Drawing.Size(38, 12)
        Me.lblBaseAccess5.TabIndex = 89
        Me.lblBaseAccess5.Text = "NN"
        Me.lblBaseAccess5.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblBaseAccess5.Visible = False
        '
        'ContextMenuCase
        '
        Me.ContextMenuCase.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCatalogView_Case, Me.separator, Me.mnuPopUpCaseWidth, Me.mnuPopUpCaseHeight, Me.ToolStripSeparator5, Me.mnupopUpCaseCopy, Me.ToolStripSeparator20, Me.mnuPopUpCaseDelete, Me.mnuPopUpCaseClearAll, Me.mnuPopUpCaseChangeMaterials, Me.ToolStripSeparator6, Me.mnuPopUpCaseWorkwallBacker, Me.mnuPopUpCaseProperty})
        Me.ContextMenuCase.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.ContextMenuCase.Name = "ContextMenuStrip"
        Me.ContextMenuCase.Size = New System.Drawing.Size(202, 226)
        '
        'mnuCatalogView_Case
        '
        Me.mnuCatalogView_Case.Image = CType(resources.GetObject("mnuCatalogView_Case.Image"), System.Drawing.Image)
        Me.mnuCatalogView_Case.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCatalogView_Case.Name = "mnuCatalogView_Case"
        Me.mnuCatalogView_Case.Size = New System.Drawing.Size(201, 22)
        Me.mnuCatalogView_Case.Text = "Catalog View"
        Me.mnuCatalogView_Case.Visible = False
        '
        'separator
        '
        Me.separator.Name = "separator"
        Me.separator.Size = New System.Drawing.Size(198, 6)
        '
        'mnuPopUpCaseWidth
        '
        Me.mnuPopUpCaseWidth.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cboWidth})
        Me.mnuPopUpCaseWidth.Name = "mnuPopUpCaseWidth"
        Me.mnuPopUpCaseWidth.Size = New System.Drawing.Size(201, 22)
        Me.mnuPopUpCaseWidth.Text = "Change Width"
        '
        'cboWidth
        '
        Me.cboWidth.AutoSize = False
        Me.cboWidth.DropDownHeight = 108
        Me.cboWidth.IntegralHeight = False
        Me.cboWidth.Items.AddRange(New Object() {"48 inch", "60 inch", "72 inch", "84 inch", "90 inch", "108 inch", "120 inch", "126 inch", "144 inch", "168 inch"})
        Me.cboWidth.Name = "cboWidth"
        Me.cboWidth.Size = New System.Drawing.Size(82, 23)
        Me.cboWidth.Text = "Select Width"
        '
        'mnuPopUpCaseHeight
        '
        Me.mnuPopUpCaseHeight.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cboHeight})
        Me.mnuPopUpCaseHeight.Name = "mnuPopUpCaseHeight"
        Me.mnuPopUpCaseHeight.Size = New System.Drawing.Size(201, 22)
        Me.mnuPopUpCaseHeight.Text = "Change Height"
        '
        'cboHeight
        '
        Me.cboHeight.AutoCompleteCustomSource.AddRange(New String() {"30.5 inch", "42.5 inch", "54.5 inch", "66.5 inch"})
        Me.cboHeight.Items.AddRange(New Object() {"30.5 inch", "42.5 inch", "54.5 inch", "66.5 inch"})
        Me.cboHeight.Name = "cboHeight"
        Me.cboHeight.Size = New System.Drawing.Size(121, 23)
        Me.cboHeight.Text = "Select Height"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(198, 6)
        '
        'mnupopUpCaseCopy
        '
        Me.mnupopUpCaseCopy.Image = CType(resources.GetObject("mnupopUpCaseCopy.Image"), System.Drawing.Image)
        Me.mnupopUpCaseCopy.ImageTransparentColor = System.Drawing.Color.White
        Me.mnupopUpCaseCopy.Name = "mnupopUpCaseCopy"
        Me.mnupopUpCaseCopy.Size = New System.Drawing.Size(201, 22)
        Me.mnupopUpCaseCopy.Text = "Copy"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(198, 6)
        '
        'mnuPopUpCaseDelete
        '
        Me.mnuPopUpCaseDelete.Image = CType(resources.GetObject("mnuPopUpCaseDelete.Image"), System.Drawing.Image)
        Me.mnuPopUpCaseDelete.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuPopUpCaseDelete.Name = "mnuPopUpCaseDelete"
        Me.mnuPopUpCaseDelete.Size = New System.Drawing.Size(201, 22)
        Me.mnuPopUpCaseDelete.Text = "Delete"
        Me.mnuPopUpCaseDelete.ToolTipText = "Delete"
        '
        'mnuPopUpCaseClearAll
        '
        Me.mnuPopUpCaseClearAll.Name = "mnuPopUpCaseClearAll"
        Me.mnuPopUpCaseClearAll.Size = New System.Drawing.Size(201, 22)
        Me.mnuPopUpCaseClearAll.Text = "Delete All"
        Me.mnuPopUpCaseClearAll.ToolTipText = "Delete All "
        '
        'mnuPopUpCaseChangeMaterials
        '
        Me.mnuPopUpCaseChangeMaterials.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuChangeMaterialVeneer, Me.mnuChangeMaterialLaminate})
        Me.mnuPopUpCaseChangeMaterials.Name = "mnuPopUpCaseChangeMaterials"
        Me.mnuPopUpCaseChangeMaterials.Size = New System.Drawing.Size(201, 22)
        Me.mnuPopUpCaseChangeMaterials.Text = "Change Materials"
        '
        'mnuChangeMaterialVeneer
        '
        Me.mnuChangeMaterialVeneer.Name = "mnuChangeMaterialVeneer"
        Me.mnuChangeMaterialVeneer.Size = New System.Drawing.Size(123, 22)
        Me.mnuChangeMaterialVeneer.Text = "Veneer"
        '
        'mnuChangeMaterialLaminate
        '
        Me.mnuChangeMaterialLaminate.Name = "mnuChangeMaterialLaminate"
        Me.mnuChangeMaterialLaminate.Size = New System.Drawing.Size(123, 22)
        Me.mnuChangeMaterialLaminate.Text = "Laminate"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(198, 6)
        '
        'mnuPopUpCaseWorkwallBacker
        '
        Me.mnuPopUpCaseWorkwallBacker.Name = "mnuPopUpCaseWorkwallBacker"
        Me.mnuPopUpCaseWorkwallBacker.Size = New System.Drawing.Size(201, 22)
        Me.mnuPopUpCaseWorkwallBacker.Text = "Workwall Backer Option"
        Me.mnuPopUpCaseWorkwallBacker.ToolTipText = "Add / Change Backer"
        '
        'mnuPopUpCaseProperty
        '
        Me.mnuPopUpCaseProperty.Image = CType(resources.GetObject("mnuPopUpCaseProperty.Image"), System.Drawing.Image)
        Me.mnuPopUpCaseProperty.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuPopUpCaseProperty.Name = "mnuPopUpCaseProperty"
        Me.mnuPopUpCaseProperty.Size = New System.Drawing.Size(201, 22)
        Me.mnuPopUpCaseProperty.Text = "Properties"
        Me.mnuPopUpCaseProperty.Visible = False
        '
        'lblBaseAccess9
        '
        Me.lblBaseAccess9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBaseAccess9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaseAccess9.Image = CType(resources.GetObject("lblBaseAccess9.Image"), System.Drawing.Image)
        Me.lblBaseAccess9.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBaseAccess9.Location = New System.Drawing.Point(21, 389)
        Me.lblBaseAccess9.Name = "lblBaseAccess9"
        Me.lblBaseAccess9.Size = New System.Drawing.Size(38, 12)
        Me.lblBaseAccess9.TabIndex = 88
        Me.lblBaseAccess9.Text = "NN"
        Me.lblBaseAccess9.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblBaseAccess9.Visible = False
        '
        'lblBaseAccess4
        '
        Me.lblBaseAccess4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBaseAccess4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaseAccess4.Image = CType(resources.GetObject("lblBaseAccess4.Image"), System.Drawing.Image)
        Me.lblBaseAccess4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBaseAccess4.Location = New System.Drawing.Point(21, 389)
        Me.lblBaseAccess4.Name = "lblBaseAccess4"
        Me.lblBaseAccess4.Size = New System.Drawing.Size(38, 12)
        Me.lblBaseAccess4.TabIndex = 87
        Me.lblBaseAccess4.Text = "NN"
        Me.lblBaseAccess4.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblBaseAccess4.Visible = False
        '
        'lblBaseAccess2
        '
        Me.lblBaseAccess2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBaseAccess2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaseAccess2.Image = CType(resources.GetObject("lblBaseAccess2.Image"), System.Drawing.Image)
        Me.lblBaseAccess2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBaseAccess2.Location = New System.Drawing.Point(21, 389)
        Me.lblBaseAccess2.Name = "lblBaseAccess2"
        Me.lblBaseAccess2.Size = New System.Drawing.Size(38, 12)
        Me.lblBaseAccess2.TabIndex = 86
        Me.lblBaseAccess2.Text = "NN"
        Me.lblBaseAccess2.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblBaseAccess2.Visible = False
        '
        'lblBaseAccess7
        '
        Me.lblBaseAccess7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBaseAccess7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaseAccess7.Image = CType(resources.GetObject("lblBaseAccess7.Image"), System.Drawing.Image)
        Me.lblBaseAccess7.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBaseAccess7.Location = New System.Drawing.Point(21, 389)
        Me.lblBaseAccess7.Name = "lblBaseAccess7"
        Me.lblBaseAccess7.Size = New System.Drawing.Size(38, 12)
        Me.lblBaseAccess7.TabIndex = 85
        Me.lblBaseAccess7.Text = "NN"
        Me.lblBaseAccess7.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblBaseAccess7.Visible = False
        '
        'lblBaseAccess8
        '
        Me.lblBaseAccess8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBaseAccess8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaseAccess8.Image = CType(resources.GetObject("lblBaseAccess8.Image"), System.Drawing.Image)
        Me.lblBaseAccess8.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBaseAccess8.Location = New System.Drawing.Point(21, 389)
        Me.lblBaseAccess8.Name = "lblBaseAccess8"
        Me.lblBaseAccess8.Size = New System.Drawing.Size(38, 12)
        Me.lblBaseAccess8.TabIndex = 84
        Me.lblBaseAccess8.Text = "NN"
        Me.lblBaseAccess8.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblBaseAccess8.Visible = False
        '
        'lblBaseAccess6
        '
        Me.lblBaseAccess6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBaseAccess6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaseAccess6.Image = CType(resources.GetObject("lblBaseAccess6.Image"), System.Drawing.Image)
        Me.lblBaseAccess6.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBaseAccess6.Location = New System.Drawing.Point(21, 389)
        Me.lblBaseAccess6.Name = "lblBaseAccess6"
        Me.lblBaseAccess6.Size = New System.Drawing.Size(38, 12)
        Me.lblBaseAccess6.TabIndex = 83
        Me.lblBaseAccess6.Text = "NN"
        Me.lblBaseAccess6.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblBaseAccess6.Visible = False
        '
        'lblBaseAccess0
        '
        Me.lblBaseAccess0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBaseAccess0.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaseAccess0.Image = CType(resources.GetObject("lblBaseAccess0.Image"), System.Drawing.Image)
        Me.lblBaseAccess0.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBaseAccess0.Location = New System.Drawing.Point(21, 389)
        Me.lblBaseAccess0.Name = "lblBaseAccess0"
        Me.lblBaseAccess0.Size = New System.Drawing.Size(38, 12)
        Me.lblBaseAccess0.TabIndex = 82
        Me.lblBaseAccess0.Text = "NN"
        Me.lblBaseAccess0.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblBaseAccess0.Visible = False
        '
        'lblSide
        '
        Me.lblSide.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblSide.AutoSize = True
        Me.lblSide.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSide.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSide.Location = New System.Drawing.Point(267, 40)
        Me.lblSide.Name = "lblSide"
        Me.lblSide.Size = New System.Drawing.Size(49, 13)
        Me.lblSide.TabIndex = 81
        Me.lblSide.Text = "FRONT"
        '
        'picError9
        '
        Me.picError9.BackColor = System.Drawing.Color.Transparent
        Me.picError9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picError9.Image = CType(resources.GetObject("picError9.Image"), System.Drawing.Image)
        Me.picError9.InitialImage = Nothing
        Me.picError9.Location = New System.Drawing.Point(23, 307)
        Me.picError9.Name = "picError9"
        Me.picError9.Size = New System.Drawing.Size(8, 9)
        Me.picError9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picError9.TabIndex = 79
        Me.picError9.TabStop = False
        Me.picError9.Visible = False
        '
        'picError2
        '
        Me.picError2.BackColor = System.Drawing.Color.Transparent
        Me.picError2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picError2.Image = CType(resources.GetObject("picError2.Image"), System.Drawing.Image)
        Me.picError2.InitialImage = Nothing
        Me.picError2.Location = New System.Drawing.Point(23, 307)
        Me.picError2.Name = "picError2"
        Me.picError2.Size = New System.Drawing.Size(8, 9)
        Me.picError2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picError2.TabIndex = 78
        Me.picError2.TabStop = False
        Me.picError2.Visible = False
        '
        'picError5
        '
        Me.picError5.BackColor = System.Drawing.Color.Transparent
        Me.picError5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picError5.Image = CType(resources.GetObject("picError5.Image"), System.Drawing.Image)
        Me.picError5.InitialImage = Nothing
        Me.picError5.Location = New System.Drawing.Point(23, 307)
        Me.picError5.Name = "picError5"
        Me.picError5.Size = New System.Drawing.Size(8, 9)
        Me.picError5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picError5.TabIndex = 77
        Me.picError5.TabStop = False
        Me.picError5.Visible = False
        '
        'picError6
        '
        Me.picError6.BackColor = System.Drawing.Color.Transparent
        Me.picError6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picError6.Image = CType(resources.GetObject("picError6.Image"), System.Drawing.Image)
        Me.picError6.InitialImage = Nothing
        Me.picError6.Location = New System.Drawing.Point(23, 307)
        Me.picError6.Name = "picError6"
        Me.picError6.Size = New System.Drawing.Size(8, 9)
        Me.picError6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picError6.TabIndex = 76
        Me.picError6.TabStop = False
        Me.picError6.Visible = False
        '
        'picError7
        '
        Me.picError7.BackColor = System.Drawing.Color.Transparent
        Me.picError7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picError7.Image = CType(resources.GetObject("picError7.Image"), System.Drawing.Image)
        Me.picError7.InitialImage = Nothing
        Me.picError7.Location = New System.Drawing.Point(23, 307)
        Me.picError7.Name = "picError7"
        Me.picError7.Size = New System.Drawing.Size(8, 9)
        Me.picError7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picError7.TabIndex = 75
        Me.picError7.TabStop = False
        Me.picError7.Visible = False
        '
        'picError8
        '
        Me.picError8.BackColor = System.Drawing.Color.Transparent
        Me.picError8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picError8.Image = CType(resources.GetObject("picError8.Image"), System.Drawing.Image)
        Me.picError8.InitialImage = Nothing
        Me.picError8.Location = New System.Drawing.Point(23, 307)
        Me.picError8.Name = "picError8"
        Me.picError8.Size = New System.Drawing.Size(8, 9)
        Me.picError8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picError8.TabIndex = 74
        Me.picError8.TabStop = False
        Me.picError8.Visible = False
        '
        'picError4
        '
        Me.picError4.BackColor = System.Drawing.Color.Transparent
        Me.picError4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picError4.Image = CType(resources.GetObject("picError4.Image"), System.Drawing.Image)
        Me.picError4.InitialImage = Nothing
        Me.picError4.Location = New System.Drawing.Point(23, 307)
        Me.picError4.Name = "picError4"
        Me.picError4.Size = New System.Drawing.Size(8, 9)
        Me.picError4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picError4.TabIndex = 73
        Me.picError4.TabStop = False
        Me.picError4.Visible = False
        '
        'picError3
        '
        Me.picError3.BackColor = System.Drawing.Color.Transparent
        Me.picError3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picError3.Image = CType(resources.GetObject("picError3.Image"), System.Drawing.Image)
        Me.picError3.InitialImage = Nothing
        Me.picError3.Location = New System.Drawing.Point(23, 307)
        Me.picError3.Name = "picError3"
        Me.picError3.Size = New System.Drawing.Size(8, 9)
        Me.picError3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picError3.TabIndex = 72
        Me.picError3.TabStop = False
        Me.picError3.Visible = False
        '
        'picError1
        '
        Me.picError1.BackColor = System.Drawing.Color.Transparent
        Me.picError1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picError1.Image = CType(resources.GetObject("picError1.Image"), System.Drawing.Image)
        Me.picError1.InitialImage = Nothing
        Me.picError1.Location = New System.Drawing.Point(23, 307)
        Me.picError1.Name = "picError1"
        Me.picError1.Size = New System.Drawing.Size(8, 9)
        Me.picError1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picError1.TabIndex = 71
        Me.picError1.TabStop = False
        Me.picError1.Visible = False
        '
        'picError0
        '
        Me.picError0.BackColor = System.Drawing.Color.Transparent
        Me.picError0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picError0.Image = CType(resources.GetObject("picError0.Image"), System.Drawing.Image)
        Me.picError0.InitialImage = Nothing
        Me.picError0.Location = New System.Drawing.Point(23, 307)
        Me.picError0.Name = "picError0"
        Me.picError0.Size = New System.Drawing.Size(8, 9)
        Me.picError0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picError0.TabIndex = 70
        Me.picError0.TabStop = False
        Me.picError0.Visible = False
        '
        'lblPower9
        '
        Me.lblPower9.BackColor = System.Drawing.Color.Transparent
        Me.lblPower9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPower9.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPower9.Image = CType(resources.GetObject("lblPower9.Image"), System.Drawing.Image)
        Me.lblPower9.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPower9.Location = New System.Drawing.Point(21, 358)
        Me.lblPower9.Name = "lblPower9"
        Me.lblPower9.Size = New System.Drawing.Size(38, 15)
        Me.lblPower9.TabIndex = 56
        Me.lblPower9.Text = "NN"
        Me.lblPower9.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblPower9.Visible = False
        '
        'lblPower8
        '
        Me.lblPower8.BackColor = System.Drawing.Color.Transparent
        Me.lblPower8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPower8.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPower8.Image = CType(resources.GetObject("lblPower8.Image"), System.Drawing.Image)
        Me.lblPower8.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPower8.Location = New System.Drawing.Point(21, 358)
        Me.lblPower8.Name = "lblPower8"
        Me.lblPower8.Size = New System.Drawing.Size(38, 15)
        Me.lblPower8.TabIndex = 55
        Me.lblPower8.Text = "NN"
        Me.lblPower8.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblPower8.Visible = False
        '
        'lblPower7
        '
        Me.lblPower7.BackColor = System.Drawing.Color.Transparent
        Me.lblPower7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPower7.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPower7.Image = CType(resources.GetObject("lblPower7.Image"), System.Drawing.Image)
        Me.lblPower7.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPower7.Location = New System.Drawing.Point(21, 358)
        Me.lblPower7.Name = "lblPower7"
        Me.lblPower7.Size = New System.Drawing.Size(38, 15)
        Me.lblPower7.TabIndex = 54
        Me.lblPower7.Text = "NN"
        Me.lblPower7.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblPower7.Visible = False
        '
        'lblPower6
        '
        Me.lblPower6.BackColor = System.Drawing.Color.Transparent
        Me.lblPower6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPower6.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPower6.Image = CType(resources.GetObject("lblPower6.Image"), System.Drawing.Image)
        Me.lblPower6.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPower6.Location = New System.Drawing.Point(21, 358)
        Me.lblPower6.Name = "lblPower6"
        Me.lblPower6.Size = New System.Drawing.Size(38, 15)
        Me.lblPower6.TabIndex = 53
        Me.lblPower6.Text = "NN"
        Me.lblPower6.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblPower6.Visible = False
        '
        'lblPower5
        '
        Me.lblPower5.BackColor = System.Drawing.Color.Transparent
        Me.lblPower5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPower5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPower5.Image = CType(resources.GetObject("lblPower5.Image"), System.Drawing.Image)
        Me.lblPower5.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPower5.Location = New System.Drawing.Point(21, 358)
        Me.lblPower5.Name = "lblPower5"
        Me.lblPower5.Size = New System.Drawing.Size(38, 15)
        Me.lblPower5.TabIndex = 52
        Me.lblPower5.Text = "NN"
        Me.lblPower5.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblPower5.Visible = False
        '
        'lblReturnSize5
        '
        Me.lblReturnSize5.AutoSize = True
        Me.lblReturnSize5.BackColor = System.Drawing.Color.Transparent
        Me.lblReturnSize5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReturnSize5.Location = New System.Drawing.Point(20, 272)
        Me.lblReturnSize5.Name = "lblReturnSize5"
        Me.lblReturnSize5.Size = New System.Drawing.Size(28, 14)
        Me.lblReturnSize5.TabIndex = 51
        Me.lblReturnSize5.Text = "Size"
        Me.ToolTip.SetToolTip(Me.lblReturnSize5, "Click to change this type.")
        Me.lblReturnSize5.Visible = False
        '
        'lblReturnSize8
        '
        Me.lblReturnSize8.AutoSize = True
        Me.lblReturnSize8.BackColor = System.Drawing.Color.Transparent
        Me.lblReturnSize8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReturnSize8.Location = New System.Drawing.Point(20, 272)
        Me.lblReturnSize8.Name = "lblReturnSize8"
        Me.lblReturnSize8.Size = New System.Drawing.Size(28, 14)
        Me.lblReturnSize8.TabIndex = 50
        Me.lblReturnSize8.Text = "Size"
        Me.ToolTip.SetToolTip(Me.lblReturnSize8, "Click to change this type.")
        Me.lblReturnSize8.Visible = False
        '
        'lblReturnSize7
        '
        Me.lblReturnSize7.AutoSize = True
        Me.lblReturnSize7.BackColor = System.Drawing.Color.Transparent
        Me.lblReturnSize7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReturnSize7.Location = New System.Drawing.Point(20, 272)
        Me.lblReturnSize7.Name = "lblReturnSize7"
        Me.lblReturnSize7.Size = New System.Drawing.Size(28, 14)
        Me.lblReturnSize7.TabIndex = 49
        Me.lblReturnSize7.Text = "Size"
        Me.ToolTip.SetToolTip(Me.lblReturnSize7, "Click to change this type.")
        Me.lblReturnSize7.Visible = False
        '
        'lblReturnSize6
        '
        Me.lblReturnSize6.AutoSize = True
        Me.lblReturnSize6.BackColor = System.Drawing.Color.Transparent
        Me.lblReturnSize6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReturnSize6.Location = New System.Drawing.Point(20, 272)
        Me.lblReturnSize6.Name = "lblReturnSize6"
        Me.lblReturnSize6.Size = New System.Drawing.Size(28, 14)
        Me.lblReturnSize6.TabIndex = 48
        Me.lblReturnSize6.Text = "Size"
        Me.ToolTip.SetToolTip(Me.lblReturnSize6, "Click to change this type.")
        Me.lblReturnSize6.Visible = False
        '
        'lblReturnSize9
        '
        Me.lblReturnSize9.AutoSize = True
        Me.lblReturnSize9.BackColor = System.Drawing.Color.Transparent
        Me.lblReturnSize9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReturnSize9.Location = New System.Drawing.Point(20, 272)
        Me.lblReturnSize9.Name = "lblReturnSize9"
        Me.lblReturnSize9.Size = New System.Drawing.Size(28, 14)
        Me.lblReturnSize9.TabIndex = 47
        Me.lblReturnSize9.Text = "Size"
        Me.ToolTip.SetToolTip(Me.lblReturnSize9, "Click to change this type.")
        Me.lblReturnSize9.Visible = False
        '
        'lblGroupID9
        '
        Me.lblGroupID9.AutoSize = True
        Me.lblGroupID9.BackColor = System.Drawing.Color.Transparent
        Me.lblGroupID9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupID9.Location = New System.Drawing.Point(20, 245)
        Me.lblGroupID9.Name = "lblGroupID9"
        Me.lblGroupID9.Size = New System.Drawing.Size(44, 14)
        Me.lblGroupID9.TabIndex = 46
        Me.lblGroupID9.Text = "groupID"
        Me.lblGroupID9.Visible = False
        '
        'lblGroupID7
        '
        Me.lblGroupID7.AutoSize = True
        Me.lblGroupID7.BackColor = System.Drawing.Color.Transparent
        Me.lblGroupID7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupID7.Location = New System.Drawing.Point(20, 245)
        Me.lblGroupID7.Name = "lblGroupID7"
        Me.lblGroupID7.Size = New System.Drawing.Size(44, 14)
        Me.lblGroupID7.TabIndex = 45
        Me.lblGroupID7.Text = "groupID"
        Me.lblGroupID7.Visible = False
        '
        'lblGroupID8
        '
        Me.lblGroupID8.AutoSize = True
        Me.lblGroupID8.BackColor = System.Drawing.Color.Transparent
        Me.lblGroupID8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupID8.Location = New System.Drawing.Point(20, 245)
        Me.lblGroupID8.Name = "lblGroupID8"
        Me.lblGroupID8.Size = New System.Drawing.Size(44, 14)
        Me.lblGroupID8.TabIndex = 44
        Me.lblGroupID8.Text = "groupID"
        Me.lblGroupID8.Visible = False
        '
        'lblGroupID6
        '
        Me.lblGroupID6.AutoSize = True
        Me.lblGroupID6.BackColor = System.Drawing.Color.Transparent
        Me.lblGroupID6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupID6.Location = New System.Drawing.Point(20, 245)
        Me.lblGroupID6.Name = "lblGroupID6"
        Me.lblGroupID6.Size = New System.Drawing.Size(44, 14)
        Me.lblGroupID6.TabIndex = 43
        Me.lblGroupID6.Text = "groupID"
        Me.lblGroupID6.Visible = False
        '
        'lblGroupID5
        '
        Me.lblGroupID5.AutoSize = True
        Me.lblGroupID5.BackColor = System.Drawing.Color.Transparent
        Me.lblGroupID5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupID5.Location = New System.Drawing.Point(20, 245)
        Me.lblGroupID5.Name = "lblGroupID5"
        Me.lblGroupID5.Size = New System.Drawing.Size(44, 14)
        Me.lblGroupID5.TabIndex = 42
        Me.lblGroupID5.Text = "groupID"
        Me.lblGroupID5.Visible = False
        '
        'picHrLine
        '
        Me.picHrLine.BackColor = System.Drawing.Color.CornflowerBlue
        Me.picHrLine.Cursor = System.Windows.Forms.Cursors.Cross
        Me.picHrLine.Location = New System.Drawing.Point(0, 15)
        Me.picHrLine.Name = "picHrLine"
        Me.picHrLine.Size = New System.Drawing.Size(20, 1)
        Me.picHrLine.TabIndex = 41
        Me.picHrLine.TabStop = False
        Me.picHrLine.Visible = False
        '
        'lblHandleVertical
        '
        Me.lblHandleVertical.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHandleVertical.BackColor = System.Drawing.Color.Blue
        Me.lblHandleVertical.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.lblHandleVertical.Location = New System.Drawing.Point(21, 409)
        Me.lblHandleVertical.Name = "lblHandleVertical"
        Me.lblHandleVertical.Size = New System.Drawing.Size(0, 5)
        Me.lblHandleVertical.TabIndex = 40
        Me.lblHandleVertical.Visible = False
        '
        'lblPower1
        '
        Me.lblPower1.BackColor = System.Drawing.Color.Transparent
        Me.lblPower1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPower1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPower1.Image = CType(resources.GetObject("lblPower1.Image"), System.Drawing.Image)
        Me.lblPower1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPower1.Location = New System.Drawing.Point(21, 358)
        Me.lblPower1.Name = "lblPower1"
        Me.lblPower1.Size = New System.Drawing.Size(38, 15)
        Me.lblPower1.TabIndex = 39
        Me.lblPower1.Text = "NN"
        Me.lblPower1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblPower1.Visible = False
        '
        'lblPower2
        '
        Me.lblPower2.BackColor = System.Drawing.Color.Transparent
        Me.lblPower2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPower2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPower2.Image = CType(resources.GetObject("lblPower2.Image"), System.Drawing.Image)
        Me.lblPower2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPower2.Location = New System.Drawing.Point(21, 358)
        Me.lblPower2.Name = "lblPower2"
        Me.lblPower2.Size = New System.Drawing.Size(38, 15)
        Me.lblPower2.TabIndex = 38
        Me.lblPower2.Text = "NN"
        Me.lblPower2.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblPower2.Visible = False
        '
        'lblPower3
        '
        Me.lblPower3.BackColor = System.Drawing.Color.Transparent
        Me.lblPower3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPower3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPower3.Image = CType(resources.GetObject("lblPower3.Image"), System.Drawing.Image)
        Me.lblPower3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPower3.Location = New System.Drawing.Point(21, 358)
        Me.lblPower3.Name = "lblPower3"
        Me.lblPower3.Size = New System.Drawing.Size(38, 15)
        Me.lblPower3.TabIndex = 37
        Me.lblPower3.Text = "NN"
        Me.lblPower3.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblPower3.Visible = False
        '
        'lblPower4
        '
        Me.lblPower4.BackColor = System.Drawing.Color.Transparent
        Me.lblPower4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPower4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPower4.Image = CType(resources.GetObject("lblPower4.Image"), System.Drawing.Image)
        Me.lblPower4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPower4.Location = New System.Drawing.Point(21, 358)
        Me.lblPower4.Name = "lblPower4"
        Me.lblPower4.Size = New System.Drawing.Size(38, 15)
        Me.lblPower4.TabIndex = 36
        Me.lblPower4.Text = "NN"
        Me.lblPower4.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblPower4.Visible = False
        '
        'lblPower0
        '
        Me.lblPower0.BackColor = System.Drawing.Color.Transparent
        Me.lblPower0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPower0.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
End Class
