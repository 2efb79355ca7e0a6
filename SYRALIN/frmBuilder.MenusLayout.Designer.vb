Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuilder))
        Me.lblPower0.Image = CType(resources.GetObject("lblPower0.Image"), System.Drawing.Image)
        Me.lblPower0.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPower0.Location = New System.Drawing.Point(21, 358)
        Me.lblPower0.Name = "lblPower0"
        Me.lblPower0.Size = New System.Drawing.Size(38, 15)
        Me.lblPower0.TabIndex = 35
        Me.lblPower0.Text = "NN"
        Me.lblPower0.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblPower0.Visible = False
        '
        'picVtLine
        '
        Me.picVtLine.BackColor = System.Drawing.Color.CornflowerBlue
        Me.picVtLine.Cursor = System.Windows.Forms.Cursors.Cross
        Me.picVtLine.Location = New System.Drawing.Point(10, 0)
        Me.picVtLine.Name = "picVtLine"
        Me.picVtLine.Size = New System.Drawing.Size(1, 20)
        Me.picVtLine.TabIndex = 0
        Me.picVtLine.TabStop = False
        Me.picVtLine.Visible = False
        '
        'lblGroupID4
        '
        Me.lblGroupID4.AutoSize = True
        Me.lblGroupID4.BackColor = System.Drawing.Color.Transparent
        Me.lblGroupID4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupID4.Location = New System.Drawing.Point(20, 245)
        Me.lblGroupID4.Name = "lblGroupID4"
        Me.lblGroupID4.Size = New System.Drawing.Size(44, 14)
        Me.lblGroupID4.TabIndex = 31
        Me.lblGroupID4.Text = "groupID"
        Me.lblGroupID4.Visible = False
        '
        'lblLength
        '
        Me.lblLength.AutoSize = True
        Me.lblLength.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblLength.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLength.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.lblLength.Location = New System.Drawing.Point(17, 439)
        Me.lblLength.Name = "lblLength"
        Me.lblLength.Size = New System.Drawing.Size(35, 11)
        Me.lblLength.TabIndex = 30
        Me.lblLength.Text = "999 in."
        Me.ToolTip.SetToolTip(Me.lblLength, "Total Length")
        '
        'lblReturnSize0
        '
        Me.lblReturnSize0.AutoSize = True
        Me.lblReturnSize0.BackColor = System.Drawing.Color.Transparent
        Me.lblReturnSize0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReturnSize0.Location = New System.Drawing.Point(20, 272)
        Me.lblReturnSize0.Name = "lblReturnSize0"
        Me.lblReturnSize0.Size = New System.Drawing.Size(28, 14)
        Me.lblReturnSize0.TabIndex = 15
        Me.lblReturnSize0.Text = "Size"
        Me.ToolTip.SetToolTip(Me.lblReturnSize0, "Click to change this type.")
        Me.lblReturnSize0.Visible = False
        '
        'lblHandleHorizontal
        '
        Me.lblHandleHorizontal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHandleHorizontal.BackColor = System.Drawing.Color.Blue
        Me.lblHandleHorizontal.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.lblHandleHorizontal.Location = New System.Drawing.Point(26, 416)
        Me.lblHandleHorizontal.Name = "lblHandleHorizontal"
        Me.lblHandleHorizontal.Size = New System.Drawing.Size(5, 5)
        Me.lblHandleHorizontal.TabIndex = 14
        Me.lblHandleHorizontal.Visible = False
        '
        'lblReturnSize3
        '
        Me.lblReturnSize3.AutoSize = True
        Me.lblReturnSize3.BackColor = System.Drawing.Color.Transparent
        Me.lblReturnSize3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReturnSize3.Location = New System.Drawing.Point(20, 272)
        Me.lblReturnSize3.Name = "lblReturnSize3"
        Me.lblReturnSize3.Size = New System.Drawing.Size(28, 14)
        Me.lblReturnSize3.TabIndex = 8
        Me.lblReturnSize3.Text = "Size"
        Me.ToolTip.SetToolTip(Me.lblReturnSize3, "Click to change this type.")
        Me.lblReturnSize3.Visible = False
        '
        'lblReturnSize2
        '
        Me.lblReturnSize2.AutoSize = True
        Me.lblReturnSize2.BackColor = System.Drawing.Color.Transparent
        Me.lblReturnSize2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReturnSize2.Location = New System.Drawing.Point(20, 272)
        Me.lblReturnSize2.Name = "lblReturnSize2"
        Me.lblReturnSize2.Size = New System.Drawing.Size(28, 14)
        Me.lblReturnSize2.TabIndex = 7
        Me.lblReturnSize2.Text = "Size"
        Me.ToolTip.SetToolTip(Me.lblReturnSize2, "Click to change this type.")
        Me.lblReturnSize2.Visible = False
        '
        'lblReturnSize1
        '
        Me.lblReturnSize1.AutoSize = True
        Me.lblReturnSize1.BackColor = System.Drawing.Color.Transparent
        Me.lblReturnSize1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReturnSize1.Location = New System.Drawing.Point(20, 272)
        Me.lblReturnSize1.Name = "lblReturnSize1"
        Me.lblReturnSize1.Size = New System.Drawing.Size(28, 14)
        Me.lblReturnSize1.TabIndex = 6
        Me.lblReturnSize1.Text = "Size"
        Me.ToolTip.SetToolTip(Me.lblReturnSize1, "Click to change this type.")
        Me.lblReturnSize1.Visible = False
        '
        'lblReturnSize4
        '
        Me.lblReturnSize4.AutoSize = True
        Me.lblReturnSize4.BackColor = System.Drawing.Color.Transparent
        Me.lblReturnSize4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReturnSize4.Location = New System.Drawing.Point(20, 272)
        Me.lblReturnSize4.Name = "lblReturnSize4"
        Me.lblReturnSize4.Size = New System.Drawing.Size(28, 14)
        Me.lblReturnSize4.TabIndex = 5
        Me.lblReturnSize4.Text = "Size"
        Me.ToolTip.SetToolTip(Me.lblReturnSize4, "Click to change this type.")
        Me.lblReturnSize4.Visible = False
        '
        'lblGroupID3
        '
        Me.lblGroupID3.AutoSize = True
        Me.lblGroupID3.BackColor = System.Drawing.Color.Transparent
        Me.lblGroupID3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupID3.Location = New System.Drawing.Point(20, 245)
        Me.lblGroupID3.Name = "lblGroupID3"
        Me.lblGroupID3.Size = New System.Drawing.Size(44, 14)
        Me.lblGroupID3.TabIndex = 4
        Me.lblGroupID3.Text = "groupID"
        Me.lblGroupID3.Visible = False
        '
        'lblGroupID2
        '
        Me.lblGroupID2.AutoSize = True
        Me.lblGroupID2.BackColor = System.Drawing.Color.Transparent
        Me.lblGroupID2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupID2.Location = New System.Drawing.Point(20, 245)
        Me.lblGroupID2.Name = "lblGroupID2"
        Me.lblGroupID2.Size = New System.Drawing.Size(44, 14)
        Me.lblGroupID2.TabIndex = 3
        Me.lblGroupID2.Text = "groupID"
        Me.lblGroupID2.Visible = False
        '
        'lblGroupID1
        '
        Me.lblGroupID1.AutoSize = True
        Me.lblGroupID1.BackColor = System.Drawing.Color.Transparent
        Me.lblGroupID1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupID1.Location = New System.Drawing.Point(20, 245)
        Me.lblGroupID1.Name = "lblGroupID1"
        Me.lblGroupID1.Size = New System.Drawing.Size(44, 14)
        Me.lblGroupID1.TabIndex = 2
        Me.lblGroupID1.Text = "groupID"
        Me.lblGroupID1.Visible = False
        '
        'lblGroupID0
        '
        Me.lblGroupID0.AutoSize = True
        Me.lblGroupID0.BackColor = System.Drawing.Color.Transparent
        Me.lblGroupID0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupID0.Location = New System.Drawing.Point(20, 245)
        Me.lblGroupID0.Name = "lblGroupID0"
        Me.lblGroupID0.Size = New System.Drawing.Size(44, 14)
        Me.lblGroupID0.TabIndex = 1
        Me.lblGroupID0.Text = "groupID"
        Me.lblGroupID0.Visible = False
        '
        'pnlWhite
        '
        Me.pnlWhite.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlWhite.Controls.Add(Me.Label15)
        Me.pnlWhite.Controls.Add(Me.Label13)
        Me.pnlWhite.Location = New System.Drawing.Point(0, 0)
        Me.pnlWhite.Name = "pnlWhite"
        Me.pnlWhite.Size = New System.Drawing.Size(20, 20)
        Me.pnlWhite.TabIndex = 69
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(0, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(20, 1)
        Me.Label15.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(1, 20)
        Me.Label13.TabIndex = 0
        '
        'lblRulerHeader
        '
        Me.lblRulerHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRulerHeader.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRulerHeader.Location = New System.Drawing.Point(19, 0)
        Me.lblRulerHeader.Name = "lblRulerHeader"
        Me.lblRulerHeader.Size = New System.Drawing.Size(80, 20)
        Me.lblRulerHeader.TabIndex = 32
        '
        'lblRoomBottom
        '
        Me.lblRoomBottom.BackColor = System.Drawing.Color.SaddleBrown
        Me.lblRoomBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRoomBottom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblRoomBottom.Location = New System.Drawing.Point(4, 490)
        Me.lblRoomBottom.Name = "lblRoomBottom"
        Me.lblRoomBottom.Size = New System.Drawing.Size(562, 4)
        Me.lblRoomBottom.TabIndex = 3
        '
        'lblRoomTop
        '
        Me.lblRoomTop.BackColor = System.Drawing.Color.SaddleBrown
        Me.lblRoomTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblRoomTop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblRoomTop.Location = New System.Drawing.Point(4, 0)
        Me.lblRoomTop.Name = "lblRoomTop"
        Me.lblRoomTop.Size = New System.Drawing.Size(562, 4)
        Me.lblRoomTop.TabIndex = 2
        '
        'lblRoomLeft
        '
        Me.lblRoomLeft.BackColor = System.Drawing.Color.SaddleBrown
        Me.lblRoomLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblRoomLeft.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblRoomLeft.Location = New System.Drawing.Point(0, 0)
        Me.lblRoomLeft.Name = "lblRoomLeft"
        Me.lblRoomLeft.Size = New System.Drawing.Size(4, 494)
        Me.lblRoomLeft.TabIndex = 1
        '
        'lblRoomRight
        '
        Me.lblRoomRight.BackColor = System.Drawing.Color.SaddleBrown
        Me.lblRoomRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblRoomRight.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblRoomRight.Location = New System.Drawing.Point(566, 0)
        Me.lblRoomRight.Name = "lblRoomRight"
        Me.lblRoomRight.Size = New System.Drawing.Size(4, 494)
        Me.lblRoomRight.TabIndex = 0
        '
        'pnlAutoHideBar
        '
        Me.pnlAutoHideBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlAutoHideBar.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.pnlAutoHideBar.Controls.Add(Me.picTypesLabel)
        Me.pnlAutoHideBar.Controls.Add(Me.Label5)
        Me.pnlAutoHideBar.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.pnlAutoHideBar.Location = New System.Drawing.Point(248, 0)
        Me.pnlAutoHideBar.Name = "pnlAutoHideBar"
        Me.pnlAutoHideBar.Size = New System.Drawing.Size(21, 922)
        Me.pnlAutoHideBar.TabIndex = 1
        Me.pnlAutoHideBar.Visible = False
        '
        'picTypesLabel
        '
        Me.picTypesLabel.Location = New System.Drawing.Point(1, 0)
        Me.picTypesLabel.Name = "picTypesLabel"
        Me.picTypesLabel.Size = New System.Drawing.Size(20, 67)
        Me.picTypesLabel.TabIndex = 3
        Me.picTypesLabel.TabStop = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(2, 922)
        Me.Label5.TabIndex = 0
        '
        'pnlDockWindow
        '
        Me.pnlDockWindow.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDockWindow.Controls.Add(Me.szFile)
        Me.pnlDockWindow.Controls.Add(Me.Label25)
        Me.pnlDockWindow.Controls.Add(Me.bntClose)
        Me.pnlDockWindow.Controls.Add(Me.bntAutoHide)
        Me.pnlDockWindow.Controls.Add(Me.szWall)
        Me.pnlDockWindow.Controls.Add(Me.szProperty)
        Me.pnlDockWindow.Location = New System.Drawing.Point(0, 0)
        Me.pnlDockWindow.Name = "pnlDockWindow"
        Me.pnlDockWindow.Size = New System.Drawing.Size(194, 510)
        Me.pnlDockWindow.TabIndex = 2
        '
        'Label25
        '
        Me.Label25.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.BackColor = System.Drawing.Color.Black
        Me.Label25.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label25.Location = New System.Drawing.Point(0, 18)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(197, 1)
        Me.Label25.TabIndex = 13
        '
        'bntClose
        '
        Me.bntClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bntClose.BackColor = System.Drawing.Color.Transparent
        Me.bntClose.Image = CType(resources.GetObject("bntClose.Image"), System.Drawing.Image)
        Me.bntClose.Location = New System.Drawing.Point(181, 3)
        Me.bntClose.Name = "bntClose"
        Me.bntClose.Size = New System.Drawing.Size(13, 13)
        Me.bntClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.bntClose.TabIndex = 6
        Me.bntClose.TabStop = False
        '
        'bntAutoHide
        '
        Me.bntAutoHide.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bntAutoHide.BackColor = System.Drawing.Color.Transparent
        Me.bntAutoHide.Image = CType(resources.GetObject("bntAutoHide.Image"), System.Drawing.Image)
        Me.bntAutoHide.Location = New System.Drawing.Point(161, 4)
        Me.bntAutoHide.Name = "bntAutoHide"
        Me.bntAutoHide.Size = New System.Drawing.Size(13, 13)
        Me.bntAutoHide.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.bntAutoHide.TabIndex = 5
        Me.bntAutoHide.TabStop = False
        Me.ToolTip.SetToolTip(Me.bntAutoHide, "Auto Hide")
        '
        'ContextMenuShelves
        '
        Me.ContextMenuShelves.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCatalogView_Shelf, Me.mnuPopupShelvesOptions, Me.ToolStripSeparator21, Me.mnuPopupCopyShelf, Me.mnuPopupCopyAll, Me.sp1, Me.mnuPopupShelvesMatch, Me.ToolStripSeparator8, Me.mnuPopupShelvesDelete, Me.mnuPopupShelvesDeleteAll, Me.mnuPopupShelvesDeleteAllFromRun})
        Me.ContextMenuShelves.Name = "ContextMeneShelves"
        Me.ContextMenuShelves.Size = New System.Drawing.Size(266, 198)
        '
        'mnuCatalogView_Shelf
        '
        Me.mnuCatalogView_Shelf.Image = CType(resources.GetObject("mnuCatalogView_Shelf.Image"), System.Drawing.Image)
        Me.mnuCatalogView_Shelf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCatalogView_Shelf.Name = "mnuCatalogView_Shelf"
        Me.mnuCatalogView_Shelf.Size = New System.Drawing.Size(265, 22)
        Me.mnuCatalogView_Shelf.Text = "Catalog View"
        Me.mnuCatalogView_Shelf.Visible = False
        '
        'mnuPopupShelvesOptions
        '
        Me.mnuPopupShelvesOptions.Name = "mnuPopupShelvesOptions"
        Me.mnuPopupShelvesOptions.Size = New System.Drawing.Size(265, 22)
        Me.mnuPopupShelvesOptions.Text = "Options"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(262, 6)
        '
        'mnuPopupCopyShelf
        '
        Me.mnuPopupCopyShelf.Image = CType(resources.GetObject("mnuPopupCopyShelf.Image"), System.Drawing.Image)
        Me.mnuPopupCopyShelf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuPopupCopyShelf.Name = "mnuPopupCopyShelf"
        Me.mnuPopupCopyShelf.Size = New System.Drawing.Size(265, 22)
        Me.mnuPopupCopyShelf.Text = "Copy"
        Me.mnuPopupCopyShelf.ToolTipText = "Copy the selected shelf"
        '
        'mnuPopupCopyAll
        '
        Me.mnuPopupCopyAll.Name = "mnuPopupCopyAll"
        Me.mnuPopupCopyAll.Size = New System.Drawing.Size(265, 22)
        Me.mnuPopupCopyAll.Text = "Copy All"
        Me.mnuPopupCopyAll.ToolTipText = "Copy all shelves in this uint"
        '
        'sp1
        '
        Me.sp1.Name = "sp1"
        Me.sp1.Size = New System.Drawing.Size(262, 6)
        '
        'mnuPopupShelvesMatch
        '
        Me.mnuPopupShelvesMatch.Name = "mnuPopupShelvesMatch"
        Me.mnuPopupShelvesMatch.Size = New System.Drawing.Size(265, 22)
        Me.mnuPopupShelvesMatch.Text = "Match Back Shelves to Front Shelves"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(262, 6)
        '
        'mnuPopupShelvesDelete
        '
        Me.mnuPopupShelvesDelete.Image = CType(resources.GetObject("mnuPopupShelvesDelete.Image"), System.Drawing.Image)
        Me.mnuPopupShelvesDelete.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuPopupShelvesDelete.Name = "mnuPopupShelvesDelete"
        Me.mnuPopupShelvesDelete.Size = New System.Drawing.Size(265, 22)
        Me.mnuPopupShelvesDelete.Text = "Remove"
        Me.mnuPopupShelvesDelete.ToolTipText = "Remove the selected shelf"
        '
        'mnuPopupShelvesDeleteAll
        '
        Me.mnuPopupShelvesDeleteAll.Image = CType(resources.GetObject("mnuPopupShelvesDeleteAll.Image"), System.Drawing.Image)
        Me.mnuPopupShelvesDeleteAll.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuPopupShelvesDeleteAll.Name = "mnuPopupShelvesDeleteAll"
        Me.mnuPopupShelvesDeleteAll.Size = New System.Drawing.Size(265, 22)
        Me.mnuPopupShelvesDeleteAll.Text = "Remove All"
        Me.mnuPopupShelvesDeleteAll.ToolTipText = "Remove  all suspended shelves in this unit from this side ."
        '
        'mnuPopupShelvesDeleteAllFromRun
        '
        Me.mnuPopupShelvesDeleteAllFromRun.Name = "mnuPopupShelvesDeleteAllFromRun"
        Me.mnuPopupShelvesDeleteAllFromRun.Size = New System.Drawing.Size(265, 22)
        Me.mnuPopupShelvesDeleteAllFromRun.Text = "Remove All from the Run"
        Me.mnuPopupShelvesDeleteAllFromRun.ToolTipText = "Remove all suspended shelves from the run."
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuFile, Me.menuEdit, Me.menuView, Me.mnuTools, Me.menuHelp})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(777, 24)
        Me.MenuStrip.TabIndex = 45
        Me.MenuStrip.Text = "MenuStrip"
        '
        'menuFile
        '
        Me.menuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuFileNew, Me.menuFileOpen, Me.ToolStripSeparator7, Me.menuFileSave, Me.menuFileSaveAs, Me.ToolStripSeparator16, Me.menuFileClose})
        Me.menuFile.Name = "menuFile"
        Me.menuFile.Size = New System.Drawing.Size(37, 20)
        Me.menuFile.Text = "&File"
        '
        'menuFileNew
        '
        Me.menuFileNew.Image = CType(resources.GetObject("menuFileNew.Image"), System.Drawing.Image)
        Me.menuFileNew.ImageTransparentColor = System.Drawing.Color.White
        Me.menuFileNew.Name = "menuFileNew"
        Me.menuFileNew.Size = New System.Drawing.Size(123, 22)
        Me.menuFileNew.Text = "&New"
        Me.menuFileNew.ToolTipText = "New Run"
        '
        'menuFileOpen
        '
        Me.menuFileOpen.Image = CType(resources.GetObject("menuFileOpen.Image"), System.Drawing.Image)
        Me.menuFileOpen.ImageTransparentColor = System.Drawing.Color.White
        Me.menuFileOpen.Name = "menuFileOpen"
        Me.menuFileOpen.Size = New System.Drawing.Size(123, 22)
        Me.menuFileOpen.Text = "&Open"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(120, 6)
        '
        'menuFileSave
        '
        Me.menuFileSave.Image = CType(resources.GetObject("menuFileSave.Image"), System.Drawing.Image)
        Me.menuFileSave.ImageTransparentColor = System.Drawing.Color.White
        Me.menuFileSave.Name = "menuFileSave"
        Me.menuFileSave.Size = New System.Drawing.Size(123, 22)
        Me.menuFileSave.Text = "&Save"
        '
        'menuFileSaveAs
        '
        Me.menuFileSaveAs.Image = CType(resources.GetObject("menuFileSaveAs.Image"), System.Drawing.Image)
        Me.menuFileSaveAs.ImageTransparentColor = System.Drawing.Color.White
        Me.menuFileSaveAs.Name = "menuFileSaveAs"
        Me.menuFileSaveAs.Size = New System.Drawing.Size(123, 22)
        Me.menuFileSaveAs.Text = "Save &As..."
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(120, 6)
        '
        'menuFileClose
        '
        Me.menuFileClose.Image = CType(resources.GetObject("menuFileClose.Image"), System.Drawing.Image)
        Me.menuFileClose.ImageTransparentColor = System.Drawing.Color.White
        Me.menuFileClose.Name = "menuFileClose"
        Me.menuFileClose.Size = New System.Drawing.Size(123, 22)
        Me.menuFileClose.Text = "Close"
        '
        'menuEdit
        '
        Me.menuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEditClearAll, Me.mnuEditClearAllDrawer, Me.mnuEditClearAllShelves, Me.ToolStripSeparator15, Me.mnuEditChangeLength})
        Me.menuEdit.Name = "menuEdit"
        Me.menuEdit.Size = New System.Drawing.Size(39, 20)
        Me.menuEdit.Text = "&Edit"
        '
        'mnuEditClearAll
        '
        Me.mnuEditClearAll.Name = "mnuEditClearAll"
        Me.mnuEditClearAll.Size = New System.Drawing.Size(182, 22)
        Me.mnuEditClearAll.Text = "Clear All"
        '
        'mnuEditClearAllDrawer
        '
        Me.mnuEditClearAllDrawer.Name = "mnuEditClearAllDrawer"
        Me.mnuEditClearAllDrawer.Size = New System.Drawing.Size(182, 22)
        Me.mnuEditClearAllDrawer.Text = "Clear All Lateral Files"
        '
        'mnuEditClearAllShelves
        '
        Me.mnuEditClearAllShelves.Name = "mnuEditClearAllShelves"
        Me.mnuEditClearAllShelves.Size = New System.Drawing.Size(182, 22)
        Me.mnuEditClearAllShelves.Text = "Clear All Shelves"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(179, 6)
        '
        'mnuEditChangeLength
        '
        Me.mnuEditChangeLength.Name = "mnuEditChangeLength"
        Me.mnuEditChangeLength.Size = New System.Drawing.Size(182, 22)
        Me.mnuEditChangeLength.Text = "Change Length"
        '
        'menuView
        '
        Me.menuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuViewPartNumber, Me.mnuViewPower, Me.mnuViewGroupName, Me.mnuViewError})
        Me.menuView.Name = "menuView"
        Me.menuView.Size = New System.Drawing.Size(44, 20)
        Me.menuView.Text = "&View"
        '
        'mnuViewPartNumber
        '
        Me.mnuViewPartNumber.CheckOnClick = True
        Me.mnuViewPartNumber.Name = "mnuViewPartNumber"
        Me.mnuViewPartNumber.Size = New System.Drawing.Size(179, 22)
        Me.mnuViewPartNumber.Text = "Show Part Number"
        '
        'mnuViewPower
        '
        Me.mnuViewPower.Checked = True
        Me.mnuViewPower.CheckOnClick = True
        Me.mnuViewPower.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuViewPower.Name = "mnuViewPower"
        Me.mnuViewPower.Size = New System.Drawing.Size(179, 22)
        Me.mnuViewPower.Text = "Show Power Option"
        '
        'mnuViewGroupName
        '
        Me.mnuViewGroupName.Checked = True
        Me.mnuViewGroupName.CheckOnClick = True
        Me.mnuViewGroupName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuViewGroupName.Name = "mnuViewGroupName"
        Me.mnuViewGroupName.Size = New System.Drawing.Size(179, 22)
        Me.mnuViewGroupName.Text = "Show Group Name"
        '
        'mnuViewError
        '
        Me.mnuViewError.Checked = True
        Me.mnuViewError.CheckOnClick = True
        Me.mnuViewError.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuViewError.Name = "mnuViewError"
        Me.mnuViewError.Size = New System.Drawing.Size(179, 22)
        Me.mnuViewError.Text = "Show Error"
        '
        'mnuTools
        '
        Me.mnuTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuToolErrorCheck})
        Me.mnuTools.Name = "mnuTools"
        Me.mnuTools.Size = New System.Drawing.Size(48, 20)
        Me.mnuTools.Text = "&Tools"
        '
        'mnuToolErrorCheck
        '
        Me.mnuToolErrorCheck.Image = CType(resources.GetObject("mnuToolErrorCheck.Image"), System.Drawing.Image)
        Me.mnuToolErrorCheck.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuToolErrorCheck.Name = "mnuToolErrorCheck"
        Me.mnuToolErrorCheck.Size = New System.Drawing.Size(135, 22)
        Me.mnuToolErrorCheck.Text = "Check Error"
        '
        'menuHelp
        '
        Me.menuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpAbout})
        Me.menuHelp.Name = "menuHelp"
        Me.menuHelp.Size = New System.Drawing.Size(44, 20)
        Me.menuHelp.Text = "&Help"
        '
        'mnuHelpAbout
        '
        Me.mnuHelpAbout.Image = CType(resources.GetObject("mnuHelpAbout.Image"), System.Drawing.Image)
        Me.mnuHelpAbout.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuHelpAbout.Name = "mnuHelpAbout"
        Me.mnuHelpAbout.Size = New System.Drawing.Size(107, 22)
        Me.mnuHelpAbout.Text = "About"
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlbNew, Me.tblOpen, Me.ToolStripSeparator11, Me.tblsave, Me.tblSaveAs, Me.ToolStripSeparator19, Me.tblItemWindow, Me.ToolStripSeparator13, Me.tblRuler, Me.ToolStripSeparator17, Me.tblErrorChecker, Me.ToolStripSeparator9, Me.tbFlipFront, Me.ToolStripSeparator14, Me.tbFlipBack, Me.ToolStripSeparator12, Me.tblCatalogView, Me.tbBuiltPlace, Me.ToolStripSeparator18, Me.tblHelp, Me.tbBack})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(777, 25)
        Me.ToolStrip.TabIndex = 46
        Me.ToolStrip.Text = "ToolStrip"
        '
        'tlbNew
        '
        Me.tlbNew.AutoSize = False
        Me.tlbNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlbNew.Image = CType(resources.GetObject("tlbNew.Image"), System.Drawing.Image)
        Me.tlbNew.ImageTransparentColor = System.Drawing.Color.White
        Me.tlbNew.Name = "tlbNew"
        Me.tlbNew.Size = New System.Drawing.Size(22, 22)
        Me.tlbNew.ToolTipText = "New Run"
        '
        'tblOpen
        '
        Me.tblOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tblOpen.Image = CType(resources.GetObject("tblOpen.Image"), System.Drawing.Image)
        Me.tblOpen.ImageTransparentColor = System.Drawing.Color.White
        Me.tblOpen.Name = "tblOpen"
        Me.tblOpen.Size = New System.Drawing.Size(23, 22)
        Me.tblOpen.ToolTipText = "Open "
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'tblsave
        '
        Me.tblsave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tblsave.Image = CType(resources.GetObject("tblsave.Image"), System.Drawing.Image)
        Me.tblsave.ImageTransparentColor = System.Drawing.Color.White
        Me.tblsave.Name = "tblsave"
        Me.tblsave.Size = New System.Drawing.Size(23, 22)
        Me.tblsave.ToolTipText = "Save"
        '
        'tblSaveAs
        '
        Me.tblSaveAs.BackColor = System.Drawing.Color.Transparent
        Me.tblSaveAs.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tblSaveAs.Image = CType(resources.GetObject("tblSaveAs.Image"), System.Drawing.Image)
        Me.tblSaveAs.ImageTransparentColor = System.Drawing.Color.White
        Me.tblSaveAs.Name = "tblSaveAs"
        Me.tblSaveAs.Size = New System.Drawing.Size(23, 22)
        Me.tblSaveAs.Text = "ToolStripButton1"
        Me.tblSaveAs.ToolTipText = "Save As"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 25)
        '
        'tblItemWindow
        '
        Me.tblItemWindow.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tblItemWindow.Image = CType(resources.GetObject("tblItemWindow.Image"), System.Drawing.Image)
        Me.tblItemWindow.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tblItemWindow.Name = "tblItemWindow"
        Me.tblItemWindow.Size = New System.Drawing.Size(23, 22)
        Me.tblItemWindow.ToolTipText = "Show Types Window"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 25)
        '
        'tblRuler
        '
        Me.tblRuler.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tblRuler.Image = CType(resources.GetObject("tblRuler.Image"), System.Drawing.Image)
        Me.tblRuler.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tblRuler.Name = "tblRuler"
        Me.tblRuler.Size = New System.Drawing.Size(23, 22)
        Me.tblRuler.Text = "ToolStripButton1"
        Me.tblRuler.ToolTipText = "Show / Hide Ruler"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 25)
        '
        'tblErrorChecker
        '
        Me.tblErrorChecker.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tblErrorChecker.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.tblErrorChecker.Image = CType(resources.GetObject("tblErrorChecker.Image"), System.Drawing.Image)
        Me.tblErrorChecker.ImageTransparentColor = System.Drawing.Color.White
        Me.tblErrorChecker.Name = "tblErrorChecker"
        Me.tblErrorChecker.Size = New System.Drawing.Size(23, 22)
        Me.tblErrorChecker.Text = "Check Error"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'tbFlipFront
        '
        Me.tbFlipFront.Checked = True
        Me.tbFlipFront.CheckOnClick = True
        Me.tbFlipFront.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tbFlipFront.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbFlipFront.Image = CType(resources.GetObject("tbFlipFront.Image"), System.Drawing.Image)
        Me.tbFlipFront.ImageTransparentColor = System.Drawing.Color.White
        Me.tbFlipFront.Name = "tbFlipFront"
        Me.tbFlipFront.Size = New System.Drawing.Size(23, 22)
        Me.tbFlipFront.Text = "Flip to Front"
        Me.tbFlipFront.ToolTipText = "Flip to Front"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 25)
        '
        'tbFlipBack
        '
        Me.tbFlipBack.CheckOnClick = True
        Me.tbFlipBack.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbFlipBack.Image = CType(resources.GetObject("tbFlipBack.Image"), System.Drawing.Image)
        Me.tbFlipBack.ImageTransparentColor = System.Drawing.Color.White
        Me.tbFlipBack.Name = "tbFlipBack"
        Me.tbFlipBack.Size = New System.Drawing.Size(23, 22)
        Me.tbFlipBack.ToolTipText = "Flip to Bak"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        '
        'tblCatalogView
        '
        Me.tblCatalogView.CheckOnClick = True
        Me.tblCatalogView.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tblCatalogView.Image = CType(resources.GetObject("tblCatalogView.Image"), System.Drawing.Image)
        Me.tblCatalogView.ImageTransparentColor = System.Drawing.Color.White
        Me.tblCatalogView.Name = "tblCatalogView"
        Me.tblCatalogView.Size = New System.Drawing.Size(23, 22)
        Me.tblCatalogView.ToolTipText = "Catalog View"
        Me.tblCatalogView.Visible = False
        '
        'tbBuiltPlace
        '
        Me.tbBuiltPlace.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBuiltPlace.Image = CType(resources.GetObject("tbBuiltPlace.Image"), System.Drawing.Image)
        Me.tbBuiltPlace.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBuiltPlace.Name = "tbBuiltPlace"
        Me.tbBuiltPlace.Size = New System.Drawing.Size(23, 22)
        Me.tbBuiltPlace.Text = "ToolStripButton1"
        Me.tbBuiltPlace.ToolTipText = "Build / Place"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 25)
        '
        'tblHelp
        '
        Me.tblHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tblHelp.Image = CType(resources.GetObject("tblHelp.Image"), System.Drawing.Image)
        Me.tblHelp.ImageTransparentColor = System.Drawing.Color.White
        Me.tblHelp.Name = "tblHelp"
        Me.tblHelp.Size = New System.Drawing.Size(23, 22)
        Me.tblHelp.ToolTipText = "About"
        '
        'tbBack
        '
        Me.tbBack.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBack.Image = CType(resources.GetObject("tbBack.Image"), System.Drawing.Image)
        Me.tbBack.ImageTransparentColor = System.Drawing.Color.White
        Me.tbBack.Name = "tbBack"
        Me.tbBack.Size = New System.Drawing.Size(23, 22)
        '
        'ContextMenuLateralFiles
        '
        Me.ContextMenuLateralFiles.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCatalogView_Lateral, Me.mnuPopUPLateralFileEditOptions, Me.ToolStripSeparator22, Me.mnuPopUpCopyLateralFile, Me.ToolStripSeparator10, Me.mnuPopUpLateralFiledelete, Me.mnuPopUpLateralFileDeleteAll})
        Me.ContextMenuLateralFiles.Name = "ContextMenuLeteralFiles"
        Me.ContextMenuLateralFiles.Size = New System.Drawing.Size(203, 126)
        '
        'mnuCatalogView_Lateral
        '
        Me.mnuCatalogView_Lateral.Image = CType(resources.GetObject("mnuCatalogView_Lateral.Image"), System.Drawing.Image)
        Me.mnuCatalogView_Lateral.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCatalogView_Lateral.Name = "mnuCatalogView_Lateral"
        Me.mnuCatalogView_Lateral.Size = New System.Drawing.Size(202, 22)
        Me.mnuCatalogView_Lateral.Text = "Catalog View"
        Me.mnuCatalogView_Lateral.Visible = False
        '
        'mnuPopUPLateralFileEditOptions
        '
        Me.mnuPopUPLateralFileEditOptions.Name = "mnuPopUPLateralFileEditOptions"
        Me.mnuPopUPLateralFileEditOptions.Size = New System.Drawing.Size(202, 22)
        Me.mnuPopUPLateralFileEditOptions.Text = "Options"
        Me.mnuPopUPLateralFileEditOptions.ToolTipText = "Change Lateral File Options"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(199, 6)
        '
        'mnuPopUpCopyLateralFile
        '
        Me.mnuPopUpCopyLateralFile.Image = CType(resources.GetObject("mnuPopUpCopyLateralFile.Image"), System.Drawing.Image)
        Me.mnuPopUpCopyLateralFile.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuPopUpCopyLateralFile.Name = "mnuPopUpCopyLateralFile"
        Me.mnuPopUpCopyLateralFile.Size = New System.Drawing.Size(202, 22)
        Me.mnuPopUpCopyLateralFile.Text = "Copy"
        Me.mnuPopUpCopyLateralFile.ToolTipText = "Copy the selected Lateral File"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(199, 6)
        '
        'mnuPopUpLateralFiledelete
        '
        Me.mnuPopUpLateralFiledelete.Image = CType(resources.GetObject("mnuPopUpLateralFiledelete.Image"), System.Drawing.Image)
        Me.mnuPopUpLateralFiledelete.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuPopUpLateralFiledelete.Name = "mnuPopUpLateralFiledelete"
        Me.mnuPopUpLateralFiledelete.Size = New System.Drawing.Size(202, 22)
        Me.mnuPopUpLateralFiledelete.Text = "Remove"
        Me.mnuPopUpLateralFiledelete.ToolTipText = "Delete the selected Lateral File"
        '
        'mnuPopUpLateralFileDeleteAll
        '
        Me.mnuPopUpLateralFileDeleteAll.Name = "mnuPopUpLateralFileDeleteAll"
        Me.mnuPopUpLateralFileDeleteAll.Size = New System.Drawing.Size(202, 22)
        Me.mnuPopUpLateralFileDeleteAll.Text = "Remove all from the run"
        Me.mnuPopUpLateralFileDeleteAll.ToolTipText = "Delete All Lateral Files from the run"
        '
        'toolNew
        '
        Me.toolNew.AutoSize = False
        Me.toolNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolNew.Image = CType(resources.GetObject("toolNew.Image"), System.Drawing.Image)
        Me.toolNew.ImageTransparentColor = System.Drawing.Color.White
        Me.toolNew.Name = "toolNew"
        Me.toolNew.Size = New System.Drawing.Size(22, 22)
        Me.toolNew.ToolTipText = "New Run"
        '
        'toolOpen
        '
        Me.toolOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolOpen.Image = CType(resources.GetObject("toolOpen.Image"), System.Drawing.Image)
        Me.toolOpen.ImageTransparentColor = System.Drawing.Color.White
        Me.toolOpen.Name = "toolOpen"
        Me.toolOpen.Size = New System.Drawing.Size(23, 22)
        '
        'toolSave
        '
        Me.toolSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolSave.Image = CType(resources.GetObject("toolSave.Image"), System.Drawing.Image)
        Me.toolSave.ImageTransparentColor = System.Drawing.Color.White
        Me.toolSave.Name = "toolSave"
        Me.toolSave.Size = New System.Drawing.Size(23, 22)
        '
        'toolOptionWindow
        '
        Me.toolOptionWindow.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolOptionWindow.Image = CType(resources.GetObject("toolOptionWindow.Image"), System.Drawing.Image)
        Me.toolOptionWindow.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolOptionWindow.Name = "toolOptionWindow"
        Me.toolOptionWindow.Size = New System.Drawing.Size(23, 22)
        Me.toolOptionWindow.Text = "ToolStripButton1"
        Me.toolOptionWindow.ToolTipText = "Types Window"
        '
        'toolRuler
        '
        Me.toolRuler.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolRuler.Image = CType(resources.GetObject("toolRuler.Image"), System.Drawing.Image)
        Me.toolRuler.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolRuler.Name = "toolRuler"
        Me.toolRuler.Size = New System.Drawing.Size(23, 22)
        Me.toolRuler.Text = "ToolStripButton1"
        Me.toolRuler.ToolTipText = "show / hide ruler"
        '
        'Drawer11
        '
        Me.Drawer11.BaseCaseIndex = 0
        Me.Drawer11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Drawer11.ContextMenuStrip = Me.ContextMenuLateralFiles
        Me.Drawer11.DrawerDepth = SYRALIN.clsPatterns.Depth.DP_0
        Me.Drawer11.DrawerHeight = SYRALIN.clsPatterns.CaseHeights.CH_30
        Me.Drawer11.DrawerWidth = SYRALIN.clsPatterns.CaseWidths.CW_60
        Me.Drawer11.Fliped = False
        Me.Drawer11.Front = SYRALIN.clsFileEnclosure.DrawerFronts.None
        Me.Drawer11.Location = New System.Drawing.Point(22, 179)
        Me.Drawer11.Name = "Drawer11"
        Me.Drawer11.Partnumber = Nothing
        Me.Drawer11.Placeable = SYRALIN.clsPatterns.PlaceMent.Default_Place
        Me.Drawer11.Placed = False
        Me.Drawer11.Pull = SYRALIN.clsFileEnclosure.PullStyles.None
        Me.Drawer11.Side = 1
        Me.Drawer11.Size = New System.Drawing.Size(124, 62)
        Me.Drawer11.TabIndex = 96
        Me.Drawer11.TabStop = False
        Me.Drawer11.Visible = False
        '
        'CtlShelves33
        '
        Me.CtlShelves33.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves33.BaseCaseIndex = -1
        Me.CtlShelves33.DoorLock = False
        Me.CtlShelves33.DoorSets = SYRALIN.ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves33.Fliped = False
        Me.CtlShelves33.Level = 0
        Me.CtlShelves33.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves33.Name = "CtlShelves33"
        Me.CtlShelves33.OppositeIndex = -1
        Me.CtlShelves33.Partnumber = Nothing
        Me.CtlShelves33.Placeable = SYRALIN.clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves33.Placed = False
        Me.CtlShelves33.ShelfBacker = SYRALIN.ctlShelves.ShelfBackers.None
        Me.CtlShelves33.ShelfDoor = SYRALIN.ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves33.ShelfHeight = SYRALIN.ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves33.ShelfOption = SYRALIN.ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves33.ShelfType = SYRALIN.ctlShelves.ShelfTypes.None
        Me.CtlShelves33.ShelfWidth = SYRALIN.clsPatterns.CaseWidths.CW_60
        Me.CtlShelves33.Side = 0
        Me.CtlShelves33.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves33.TabIndex = 86
        Me.CtlShelves33.TopLocation = 0
        Me.CtlShelves33.Visible = False
        Me.CtlShelves33.WorkSurfaceHeight = 0.0R
        '
        'Drawer12
        '
        Me.Drawer12.BaseCaseIndex = 0
        Me.Drawer12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Drawer12.ContextMenuStrip = Me.ContextMenuLateralFiles
        Me.Drawer12.DrawerDepth = SYRALIN.clsPatterns.Depth.DP_0
        Me.Drawer12.DrawerHeight = SYRALIN.clsPatterns.CaseHeights.CH_30
        Me.Drawer12.DrawerWidth = SYRALIN.clsPatterns.CaseWidths.CW_60
        Me.Drawer12.Fliped = False
        Me.Drawer12.Front = SYRALIN.clsFileEnclosure.DrawerFronts.None
        Me.Drawer12.Location = New System.Drawing.Point(22, 179)
        Me.Drawer12.Name = "Drawer12"
        Me.Drawer12.Partnumber = Nothing
        Me.Drawer12.Placeable = SYRALIN.clsPatterns.PlaceMent.Default_Place
        Me.Drawer12.Placed = False
        Me.Drawer12.Pull = SYRALIN.clsFileEnclosure.PullStyles.None
        Me.Drawer12.Side = 1
        Me.Drawer12.Size = New System.Drawing.Size(124, 62)
        Me.Drawer12.TabIndex = 95
        Me.Drawer12.TabStop = False
        Me.Drawer12.Visible = False
        '
        'Drawer13
        '
        Me.Drawer13.BaseCaseIndex = 0
        Me.Drawer13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Drawer13.ContextMenuStrip = Me.ContextMenuLateralFiles
        Me.Drawer13.DrawerDepth = SYRALIN.clsPatterns.Depth.DP_0
        Me.Drawer13.DrawerHeight = SYRALIN.clsPatterns.CaseHeights.CH_30
        Me.Drawer13.DrawerWidth = SYRALIN.clsPatterns.CaseWidths.CW_60
        Me.Drawer13.Fliped = False
        Me.Drawer13.Front = SYRALIN.clsFileEnclosure.DrawerFronts.None
        Me.Drawer13.Location = New System.Drawing.Point(22, 179)
        Me.Drawer13.Name = "Drawer13"
        Me.Drawer13.Partnumber = Nothing
        Me.Drawer13.Placeable = SYRALIN.clsPatterns.PlaceMent.Default_Place
        Me.Drawer13.Placed = False
        Me.Drawer13.Pull = SYRALIN.clsFileEnclosure.PullStyles.None
        Me.Drawer13.Side = 1
        Me.Drawer13.Size = New System.Drawing.Size(124, 62)
        Me.Drawer13.TabIndex = 94
        Me.Drawer13.TabStop = False
        Me.Drawer13.Visible = False
        '
        'CtlShelves34
        '
        Me.CtlShelves34.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves34.BaseCaseIndex = -1
        Me.CtlShelves34.DoorLock = False
        Me.CtlShelves34.DoorSets = SYRALIN.ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves34.Fliped = False
        Me.CtlShelves34.Level = 0
        Me.CtlShelves34.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves34.Name = "CtlShelves34"
        Me.CtlShelves34.OppositeIndex = -1
        Me.CtlShelves34.Partnumber = Nothing
        Me.CtlShelves34.Placeable = SYRALIN.clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves34.Placed = False
        Me.CtlShelves34.ShelfBacker = SYRALIN.ctlShelves.ShelfBackers.None
        Me.CtlShelves34.ShelfDoor = SYRALIN.ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves34.ShelfHeight = SYRALIN.ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves34.ShelfOption = SYRALIN.ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves34.ShelfType = SYRALIN.ctlShelves.ShelfTypes.None
        Me.CtlShelves34.ShelfWidth = SYRALIN.clsPatterns.CaseWidths.CW_60
        Me.CtlShelves34.Side = 0
        Me.CtlShelves34.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves34.TabIndex = 85
        Me.CtlShelves34.TopLocation = 0
        Me.CtlShelves34.Visible = False
        Me.CtlShelves34.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves35
        '
        Me.CtlShelves35.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves35.BaseCaseIndex = -1
        Me.CtlShelves35.DoorLock = False
        Me.CtlShelves35.DoorSets = SYRALIN.ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves35.Fliped = False
        Me.CtlShelves35.Level = 0
        Me.CtlShelves35.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves35.Name = "CtlShelves35"
        Me.CtlShelves35.OppositeIndex = -1
        Me.CtlShelves35.Partnumber = Nothing
        Me.CtlShelves35.Placeable = SYRALIN.clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves35.Placed = False
        Me.CtlShelves35.ShelfBacker = SYRALIN.ctlShelves.ShelfBackers.None
        Me.CtlShelves35.ShelfDoor = SYRALIN.ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves35.ShelfHeight = SYRALIN.ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves35.ShelfOption = SYRALIN.ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves35.ShelfType = SYRALIN.ctlShelves.ShelfTypes.None
        Me.CtlShelves35.ShelfWidth = SYRALIN.clsPatterns.CaseWidths.CW_60
        Me.CtlShelves35.Side = 0
        Me.CtlShelves35.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves35.TabIndex = 84
        Me.CtlShelves35.TopLocation = 0
        Me.CtlShelves35.Visible = False
        Me.CtlShelves35.WorkSurfaceHeight = 0.0R
        '
        'Drawer14
        '
        Me.Drawer14.BaseCaseIndex = 0
        Me.Drawer14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Drawer14.ContextMenuStrip = Me.ContextMenuLateralFiles
        Me.Drawer14.DrawerDepth = SYRALIN.clsPatterns.Depth.DP_0
        Me.Drawer14.DrawerHeight = SYRALIN.clsPatterns.CaseHeights.CH_30
        Me.Drawer14.DrawerWidth = SYRALIN.clsPatterns.CaseWidths.CW_60
        Me.Drawer14.Fliped = False
        Me.Drawer14.Front = SYRALIN.clsFileEnclosure.DrawerFronts.None
        Me.Drawer14.Location = New System.Drawing.Point(22, 179)
        Me.Drawer14.Name = "Drawer14"
        Me.Drawer14.Partnumber = Nothing
        Me.Drawer14.Placeable = SYRALIN.clsPatterns.PlaceMent.Default_Place
        Me.Drawer14.Placed = False
        Me.Drawer14.Pull = SYRALIN.clsFileEnclosure.PullStyles.None
        Me.Drawer14.Side = 1
        Me.Drawer14.Size = New System.Drawing.Size(124, 62)
        Me.Drawer14.TabIndex = 93
        Me.Drawer14.TabStop = False
        Me.Drawer14.Visible = False
        '
        'Drawer15
        '
        Me.Drawer15.BaseCaseIndex = 0
        Me.Drawer15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Drawer15.ContextMenuStrip = Me.ContextMenuLateralFiles
        Me.Drawer15.DrawerDepth = SYRALIN.clsPatterns.Depth.DP_0
        Me.Drawer15.DrawerHeight = SYRALIN.clsPatterns.CaseHeights.CH_30
        Me.Drawer15.DrawerWidth = SYRALIN.clsPatterns.CaseWidths.CW_60
        Me.Drawer15.Fliped = False
        Me.Drawer15.Front = SYRALIN.clsFileEnclosure.DrawerFronts.None
        Me.Drawer15.Location = New System.Drawing.Point(22, 179)
        Me.Drawer15.Name = "Drawer15"
        Me.Drawer15.Partnumber = Nothing
        Me.Drawer15.Placeable = SYRALIN.clsPatterns.PlaceMent.Default_Place
        Me.Drawer15.Placed = False
        Me.Drawer15.Pull = SYRALIN.clsFileEnclosure.PullStyles.None
        Me.Drawer15.Side = 1
        Me.Drawer15.Size = New System.Drawing.Size(124, 62)
        Me.Drawer15.TabIndex = 92
        Me.Drawer15.TabStop = False
        Me.Drawer15.Visible = False
        '
        'Drawer16
        '
        Me.Drawer16.BaseCaseIndex = 0
        Me.Drawer16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Drawer16.ContextMenuStrip = Me.ContextMenuLateralFiles
        Me.Drawer16.DrawerDepth = SYRALIN.clsPatterns.Depth.DP_0
        Me.Drawer16.DrawerHeight = SYRALIN.clsPatterns.CaseHeights.CH_30
        Me.Drawer16.DrawerWidth = SYRALIN.clsPatterns.CaseWidths.CW_60
        Me.Drawer16.Fliped = False
        Me.Drawer16.Front = SYRALIN.clsFileEnclosure.DrawerFronts.None
        Me.Drawer16.Location = New System.Drawing.Point(22, 179)
        Me.Drawer16.Name = "Drawer16"
        Me.Drawer16.Partnumber = Nothing
        Me.Drawer16.Placeable = SYRALIN.clsPatterns.PlaceMent.Default_Place
        Me.Drawer16.Placed = False
        Me.Drawer16.Pull = SYRALIN.clsFileEnclosure.PullStyles.None
        Me.Drawer16.Side = 1
        Me.Drawer16.Size = New System.Drawing.Size(124, 62)
        Me.Drawer16.TabIndex = 91
        Me.Drawer16.TabStop = False
        Me.Drawer16.Visible = False
        '
        'Drawer17
        '
        Me.Drawer17.BaseCaseIndex = 0
        Me.Drawer17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Drawer17.ContextMenuStrip = Me.ContextMenuLateralFiles
        Me.Drawer17.DrawerDepth = SYRALIN.clsPatterns.Depth.DP_0
        Me.Drawer17.DrawerHeight = SYRALIN.clsPatterns.CaseHeights.CH_30
        Me.Drawer17.DrawerWidth = SYRALIN.clsPatterns.CaseWidths.CW_60
        Me.Drawer17.Fliped = False
        Me.Drawer17.Front = SYRALIN.clsFileEnclosure.DrawerFronts.None
        Me.Drawer17.Location = New System.Drawing.Point(22, 179)
        Me.Drawer17.Name = "Drawer17"
        Me.Drawer17.Partnumber = Nothing
        Me.Drawer17.Placeable = SYRALIN.clsPatterns.PlaceMent.Default_Place
        Me.Drawer17.Placed = False
        Me.Drawer17.Pull = SYRALIN.clsFileEnclosure.PullStyles.None
        Me.Drawer17.Side = 1
        Me.Drawer17.Size = New System.Drawing.Size(124, 62)
        Me.Drawer17.TabIndex = 89
        Me.Drawer17.TabStop = False
        Me.Drawer17.Visible = False
        '
        'CtlShelves36
        '
        Me.CtlShelves36.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves36.BaseCaseIndex = -1
        Me.CtlShelves36.DoorLock = False
        Me.CtlShelves36.DoorSets = SYRALIN.ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves36.Fliped = False
        Me.CtlShelves36.Level = 0
        Me.CtlShelves36.Location = New System.Drawing.Point(22, 247)
    End Sub

End Class
