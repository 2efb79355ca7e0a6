Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuilder))
        Me.PicSingleSidedHingedDoor_OpenRight.Name = "PicSingleSidedHingedDoor_OpenRight"
        Me.PicSingleSidedHingedDoor_OpenRight.Size = New System.Drawing.Size(65, 56)
        Me.PicSingleSidedHingedDoor_OpenRight.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicSingleSidedHingedDoor_OpenRight.TabIndex = 24
        Me.PicSingleSidedHingedDoor_OpenRight.TabStop = False
        Me.PicSingleSidedHingedDoor_OpenRight.Tag = "3"
        '
        'PicSingleSidedHingedDoor_Full
        '
        Me.PicSingleSidedHingedDoor_Full.BackColor = System.Drawing.Color.White
        Me.PicSingleSidedHingedDoor_Full.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicSingleSidedHingedDoor_Full.Image = CType(resources.GetObject("PicSingleSidedHingedDoor_Full.Image"), System.Drawing.Image)
        Me.PicSingleSidedHingedDoor_Full.Location = New System.Drawing.Point(87, 247)
        Me.PicSingleSidedHingedDoor_Full.Name = "PicSingleSidedHingedDoor_Full"
        Me.PicSingleSidedHingedDoor_Full.Size = New System.Drawing.Size(65, 55)
        Me.PicSingleSidedHingedDoor_Full.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicSingleSidedHingedDoor_Full.TabIndex = 28
        Me.PicSingleSidedHingedDoor_Full.TabStop = False
        Me.PicSingleSidedHingedDoor_Full.Tag = "3"
        '
        'grpSingleSidedOpen
        '
        Me.grpSingleSidedOpen.Controls.Add(Me.picSingleSidedOpen)
        Me.grpSingleSidedOpen.Controls.Add(Me.Label157)
        Me.grpSingleSidedOpen.Location = New System.Drawing.Point(1, 54)
        Me.grpSingleSidedOpen.Name = "grpSingleSidedOpen"
        Me.grpSingleSidedOpen.Size = New System.Drawing.Size(240, 492)
        Me.grpSingleSidedOpen.TabIndex = 30
        Me.grpSingleSidedOpen.TabStop = False
        Me.grpSingleSidedOpen.Text = "Single Sided Open"
        '
        'picSingleSidedOpen
        '
        Me.picSingleSidedOpen.BackColor = System.Drawing.Color.White
        Me.picSingleSidedOpen.Cursor = System.Windows.Forms.Cursors.Default
        Me.picSingleSidedOpen.Image = CType(resources.GetObject("picSingleSidedOpen.Image"), System.Drawing.Image)
        Me.picSingleSidedOpen.Location = New System.Drawing.Point(87, 27)
        Me.picSingleSidedOpen.Name = "picSingleSidedOpen"
        Me.picSingleSidedOpen.Size = New System.Drawing.Size(65, 55)
        Me.picSingleSidedOpen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSingleSidedOpen.TabIndex = 29
        Me.picSingleSidedOpen.TabStop = False
        Me.picSingleSidedOpen.Tag = "3"
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Location = New System.Drawing.Point(103, 85)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(33, 13)
        Me.Label157.TabIndex = 28
        Me.Label157.Text = "Open"
        '
        'grpDualSidedOpen
        '
        Me.grpDualSidedOpen.Controls.Add(Me.picDualSideOpen_Left)
        Me.grpDualSidedOpen.Controls.Add(Me.Label159)
        Me.grpDualSidedOpen.Controls.Add(Me.picDualSideOpen_Right)
        Me.grpDualSidedOpen.Controls.Add(Me.Label160)
        Me.grpDualSidedOpen.Location = New System.Drawing.Point(1, 54)
        Me.grpDualSidedOpen.Name = "grpDualSidedOpen"
        Me.grpDualSidedOpen.Size = New System.Drawing.Size(240, 492)
        Me.grpDualSidedOpen.TabIndex = 36
        Me.grpDualSidedOpen.TabStop = False
        Me.grpDualSidedOpen.Text = "Dual Sided Open"
        '
        'picDualSideOpen_Left
        '
        Me.picDualSideOpen_Left.BackColor = System.Drawing.Color.White
        Me.picDualSideOpen_Left.Cursor = System.Windows.Forms.Cursors.Default
        Me.picDualSideOpen_Left.Image = CType(resources.GetObject("picDualSideOpen_Left.Image"), System.Drawing.Image)
        Me.picDualSideOpen_Left.Location = New System.Drawing.Point(70, 162)
        Me.picDualSideOpen_Left.Name = "picDualSideOpen_Left"
        Me.picDualSideOpen_Left.Size = New System.Drawing.Size(98, 68)
        Me.picDualSideOpen_Left.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picDualSideOpen_Left.TabIndex = 30
        Me.picDualSideOpen_Left.TabStop = False
        Me.picDualSideOpen_Left.Tag = "3"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(92, 236)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(54, 13)
        Me.Label159.TabIndex = 31
        Me.Label159.Text = "Open Left"
        '
        'picDualSideOpen_Right
        '
        Me.picDualSideOpen_Right.BackColor = System.Drawing.Color.White
        Me.picDualSideOpen_Right.Cursor = System.Windows.Forms.Cursors.Default
        Me.picDualSideOpen_Right.Image = CType(resources.GetObject("picDualSideOpen_Right.Image"), System.Drawing.Image)
        Me.picDualSideOpen_Right.Location = New System.Drawing.Point(70, 25)
        Me.picDualSideOpen_Right.Name = "picDualSideOpen_Right"
        Me.picDualSideOpen_Right.Size = New System.Drawing.Size(98, 68)
        Me.picDualSideOpen_Right.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picDualSideOpen_Right.TabIndex = 28
        Me.picDualSideOpen_Right.TabStop = False
        Me.picDualSideOpen_Right.Tag = "3"
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(89, 99)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(61, 13)
        Me.Label160.TabIndex = 29
        Me.Label160.Text = "Open Right"
        '
        'grpDualSidedSlidingDoor
        '
        Me.grpDualSidedSlidingDoor.Controls.Add(Me.Label161)
        Me.grpDualSidedSlidingDoor.Controls.Add(Me.picDualSideSlidingDoor_SlidingLeftRight)
        Me.grpDualSidedSlidingDoor.Controls.Add(Me.Label162)
        Me.grpDualSidedSlidingDoor.Controls.Add(Me.picDualSideSlidingDoor_SlidingLeft)
        Me.grpDualSidedSlidingDoor.Location = New System.Drawing.Point(1, 54)
        Me.grpDualSidedSlidingDoor.Name = "grpDualSidedSlidingDoor"
        Me.grpDualSidedSlidingDoor.Size = New System.Drawing.Size(240, 492)
        Me.grpDualSidedSlidingDoor.TabIndex = 37
        Me.grpDualSidedSlidingDoor.TabStop = False
        Me.grpDualSidedSlidingDoor.Text = "Dual Sided Sliding Door"
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(76, 255)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(94, 13)
        Me.Label161.TabIndex = 35
        Me.Label161.Text = "Sliding Door/Right"
        '
        'picDualSideSlidingDoor_SlidingLeftRight
        '
        Me.picDualSideSlidingDoor_SlidingLeftRight.BackColor = System.Drawing.Color.White
        Me.picDualSideSlidingDoor_SlidingLeftRight.Cursor = System.Windows.Forms.Cursors.Default
        Me.picDualSideSlidingDoor_SlidingLeftRight.Image = CType(resources.GetObject("picDualSideSlidingDoor_SlidingLeftRight.Image"), System.Drawing.Image)
        Me.picDualSideSlidingDoor_SlidingLeftRight.Location = New System.Drawing.Point(70, 183)
        Me.picDualSideSlidingDoor_SlidingLeftRight.Name = "picDualSideSlidingDoor_SlidingLeftRight"
        Me.picDualSideSlidingDoor_SlidingLeftRight.Size = New System.Drawing.Size(98, 66)
        Me.picDualSideSlidingDoor_SlidingLeftRight.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picDualSideSlidingDoor_SlidingLeftRight.TabIndex = 34
        Me.picDualSideSlidingDoor_SlidingLeftRight.TabStop = False
        Me.picDualSideSlidingDoor_SlidingLeftRight.Tag = "3"
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(72, 106)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(87, 13)
        Me.Label162.TabIndex = 33
        Me.Label162.Text = "Sliding Door/Left"
        '
        'picDualSideSlidingDoor_SlidingLeft
        '
        Me.picDualSideSlidingDoor_SlidingLeft.BackColor = System.Drawing.Color.White
        Me.picDualSideSlidingDoor_SlidingLeft.Cursor = System.Windows.Forms.Cursors.Default
        Me.picDualSideSlidingDoor_SlidingLeft.Image = CType(resources.GetObject("picDualSideSlidingDoor_SlidingLeft.Image"), System.Drawing.Image)
        Me.picDualSideSlidingDoor_SlidingLeft.Location = New System.Drawing.Point(70, 37)
        Me.picDualSideSlidingDoor_SlidingLeft.Name = "picDualSideSlidingDoor_SlidingLeft"
        Me.picDualSideSlidingDoor_SlidingLeft.Size = New System.Drawing.Size(98, 66)
        Me.picDualSideSlidingDoor_SlidingLeft.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picDualSideSlidingDoor_SlidingLeft.TabIndex = 32
        Me.picDualSideSlidingDoor_SlidingLeft.TabStop = False
        Me.picDualSideSlidingDoor_SlidingLeft.Tag = "3"
        '
        'C1DockingTab_Projects
        '
        Me.C1DockingTab_Projects.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.C1DockingTab_Projects.CaptionText = "Projects"
        Me.C1DockingTab_Projects.Controls.Add(Me.pnlProjects)
        Me.C1DockingTab_Projects.Location = New System.Drawing.Point(1, 0)
        Me.C1DockingTab_Projects.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.C1DockingTab_Projects.Name = "C1DockingTab_Projects"
        Me.C1DockingTab_Projects.Size = New System.Drawing.Size(259, 692)
        Me.C1DockingTab_Projects.TabIndex = 1
        Me.C1DockingTab_Projects.Text = "     Projects"
        Me.ToolTip.SetToolTip(Me.C1DockingTab_Projects, "Projects")
        '
        'pnlProjects
        '
        Me.pnlProjects.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlProjects.Controls.Add(Me.lstTypesList)
        Me.pnlProjects.Location = New System.Drawing.Point(1, 106)
        Me.pnlProjects.Name = "pnlProjects"
        Me.pnlProjects.Size = New System.Drawing.Size(256, 583)
        Me.pnlProjects.TabIndex = 91
        '
        'lstTypesList
        '
        Me.lstTypesList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lstTypesList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstTypesList.FormattingEnabled = True
        Me.lstTypesList.HorizontalScrollbar = True
        Me.lstTypesList.Location = New System.Drawing.Point(1, 1)
        Me.lstTypesList.Name = "lstTypesList"
        Me.lstTypesList.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstTypesList.Size = New System.Drawing.Size(252, 574)
        Me.lstTypesList.TabIndex = 93
        Me.lstTypesList.TabStop = False
        '
        'C1DockingTab_Properties
        '
        Me.C1DockingTab_Properties.CaptionText = "Properties"
        Me.C1DockingTab_Properties.Controls.Add(Me.pnlProperties)
        Me.C1DockingTab_Properties.Location = New System.Drawing.Point(1, 0)
        Me.C1DockingTab_Properties.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.C1DockingTab_Properties.Name = "C1DockingTab_Properties"
        Me.C1DockingTab_Properties.Size = New System.Drawing.Size(259, 692)
        Me.C1DockingTab_Properties.TabIndex = 3
        Me.C1DockingTab_Properties.Text = "       Properties"
        Me.ToolTip.SetToolTip(Me.C1DockingTab_Properties, "Properties")
        '
        'pnlProperties
        '
        Me.pnlProperties.BackColor = System.Drawing.Color.White
        Me.pnlProperties.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlProperties.Controls.Add(Me.PropertyGrid)
        Me.pnlProperties.Location = New System.Drawing.Point(1, 106)
        Me.pnlProperties.Name = "pnlProperties"
        Me.pnlProperties.Size = New System.Drawing.Size(256, 583)
        Me.pnlProperties.TabIndex = 91
        '
        'PropertyGrid
        '
        Me.PropertyGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PropertyGrid.BackColor = System.Drawing.Color.LightSteelBlue
        Me.PropertyGrid.CommandsDisabledLinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PropertyGrid.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PropertyGrid.LineColor = System.Drawing.SystemColors.ButtonFace
        Me.PropertyGrid.Location = New System.Drawing.Point(1, 1)
        Me.PropertyGrid.Name = "PropertyGrid"
        Me.PropertyGrid.Size = New System.Drawing.Size(252, 577)
        Me.PropertyGrid.TabIndex = 2
        Me.PropertyGrid.ToolbarVisible = False
        Me.PropertyGrid.ViewForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(1, Byte), Integer))
        '
        'lblSide
        '
        Me.lblSide.AutoSize = True
        Me.lblSide.BackColor = System.Drawing.Color.Lime
        Me.lblSide.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblSide.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSide.ForeColor = System.Drawing.Color.Black
        Me.lblSide.Location = New System.Drawing.Point(403, 50)
        Me.lblSide.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSide.Name = "lblSide"
        Me.lblSide.Size = New System.Drawing.Size(45, 15)
        Me.lblSide.TabIndex = 90
        Me.lblSide.Tag = "Front"
        Me.lblSide.Text = "FRONT"
        Me.ToolTip.SetToolTip(Me.lblSide, "Flip to see the back/front of base units")
        '
        'lblAccessoryShelf2
        '
        Me.lblAccessoryShelf2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAccessoryShelf2.BackColor = System.Drawing.Color.White
        Me.lblAccessoryShelf2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccessoryShelf2.ForeColor = System.Drawing.Color.Black
        Me.lblAccessoryShelf2.Location = New System.Drawing.Point(0, 702)
        Me.lblAccessoryShelf2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblAccessoryShelf2.Name = "lblAccessoryShelf2"
        Me.lblAccessoryShelf2.Size = New System.Drawing.Size(767, 14)
        Me.lblAccessoryShelf2.TabIndex = 92
        Me.lblAccessoryShelf2.Text = "Accessory:"
        Me.ToolTip.SetToolTip(Me.lblAccessoryShelf2, "Accessory Shelf")
        '
        'lblAccessoryShelf1
        '
        Me.lblAccessoryShelf1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAccessoryShelf1.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.lblAccessoryShelf1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccessoryShelf1.ForeColor = System.Drawing.Color.Black
        Me.lblAccessoryShelf1.Location = New System.Drawing.Point(0, 688)
        Me.lblAccessoryShelf1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblAccessoryShelf1.Name = "lblAccessoryShelf1"
        Me.lblAccessoryShelf1.Size = New System.Drawing.Size(767, 14)
        Me.lblAccessoryShelf1.TabIndex = 93
        Me.lblAccessoryShelf1.Text = "Accessory:"
        Me.ToolTip.SetToolTip(Me.lblAccessoryShelf1, "Accessory Shelf")
        '
        'lblBackSide
        '
        Me.lblBackSide.AutoSize = True
        Me.lblBackSide.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.lblBackSide.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBackSide.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBackSide.ForeColor = System.Drawing.Color.Black
        Me.lblBackSide.Location = New System.Drawing.Point(2, 62)
        Me.lblBackSide.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblBackSide.Name = "lblBackSide"
        Me.lblBackSide.Size = New System.Drawing.Size(58, 14)
        Me.lblBackSide.TabIndex = 94
        Me.lblBackSide.Tag = ""
        Me.lblBackSide.Text = "Back Side:"
        Me.ToolTip.SetToolTip(Me.lblBackSide, "Back Side")
        '
        'lblFrontSide
        '
        Me.lblFrontSide.AutoSize = True
        Me.lblFrontSide.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.lblFrontSide.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFrontSide.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrontSide.ForeColor = System.Drawing.Color.Black
        Me.lblFrontSide.Location = New System.Drawing.Point(2, 104)
        Me.lblFrontSide.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblFrontSide.Name = "lblFrontSide"
        Me.lblFrontSide.Size = New System.Drawing.Size(59, 14)
        Me.lblFrontSide.TabIndex = 95
        Me.lblFrontSide.Tag = ""
        Me.lblFrontSide.Text = "Front Side:"
        Me.ToolTip.SetToolTip(Me.lblFrontSide, "Front Side")
        '
        'StatusBar
        '
        Me.StatusBar.AllowMerge = False
        Me.StatusBar.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusHelptext, Me.StatusBaseIndex, Me.StatusStanchion})
        Me.StatusBar.Location = New System.Drawing.Point(0, 778)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(1036, 22)
        Me.StatusBar.SizingGrip = False
        Me.StatusBar.TabIndex = 58
        '
        'StatusHelptext
        '
        Me.StatusHelptext.AutoSize = False
        Me.StatusHelptext.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.StatusHelptext.Image = CType(resources.GetObject("StatusHelptext.Image"), System.Drawing.Image)
        Me.StatusHelptext.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StatusHelptext.Name = "StatusHelptext"
        Me.StatusHelptext.Size = New System.Drawing.Size(630, 17)
        '
        'StatusBaseIndex
        '
        Me.StatusBaseIndex.AutoSize = False
        Me.StatusBaseIndex.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.StatusBaseIndex.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StatusBaseIndex.Name = "StatusBaseIndex"
        Me.StatusBaseIndex.Size = New System.Drawing.Size(200, 17)
        Me.StatusBaseIndex.ToolTipText = "On Base"
        '
        'StatusStanchion
        '
        Me.StatusStanchion.AutoSize = False
        Me.StatusStanchion.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.StatusStanchion.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StatusStanchion.Name = "StatusStanchion"
        Me.StatusStanchion.Size = New System.Drawing.Size(200, 17)
        Me.StatusStanchion.ToolTipText = "On Stanchion Kit"
        '
        'C1CommandDock1
        '
        Me.C1CommandDock1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.C1CommandDock1.AllowFloat = False
        Me.C1CommandDock1.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.C1CommandDock1.Controls.Add(Me.C1DockingTabControl)
        Me.C1CommandDock1.Dock = System.Windows.Forms.DockStyle.Right
        Me.C1CommandDock1.Id = 1
        Me.C1CommandDock1.Location = New System.Drawing.Point(776, 49)
        Me.C1CommandDock1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.C1CommandDock1.Name = "C1CommandDock1"
        Me.C1CommandDock1.Size = New System.Drawing.Size(260, 729)
        '
        'C1DockingTabControl
        '
        Me.C1DockingTabControl.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.C1DockingTabControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C1DockingTabControl.Animate = False
        Me.C1DockingTabControl.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1DockingTabControl.CanAutoHide = True
        Me.C1DockingTabControl.Controls.Add(Me.C1DockingTab_Design)
        Me.C1DockingTabControl.Controls.Add(Me.C1DockingTab_Projects)
        Me.C1DockingTabControl.Controls.Add(Me.C1DockingTab_Properties)
        Me.C1DockingTabControl.Indent = 1
        Me.C1DockingTabControl.Location = New System.Drawing.Point(0, 0)
        Me.C1DockingTabControl.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.C1DockingTabControl.Name = "C1DockingTabControl"
        Me.C1DockingTabControl.Padding = New System.Drawing.Point(0, 10)
        Me.C1DockingTabControl.SelectedTabBold = True
        Me.C1DockingTabControl.ShowCaption = True
        Me.C1DockingTabControl.ShowToolTips = True
        Me.C1DockingTabControl.Size = New System.Drawing.Size(260, 729)
        Me.C1DockingTabControl.SplitterWidth = 1
        Me.C1DockingTabControl.TabAreaSpacing = 1
        Me.C1DockingTabControl.TabIndex = 0
        Me.C1DockingTabControl.TabSizeMode = CType(2, C1.Win.C1Command.TabSizeModeEnum)
        Me.C1DockingTabControl.TabsSpacing = 5
        Me.C1DockingTabControl.TabStyle = CType(6, C1.Win.C1Command.TabStyleEnum)
        Me.C1DockingTabControl.VisualStyle = C1.Win.C1Command.VisualStyle.Office2010Blue
        Me.C1DockingTabControl.VisualStyleBase = C1.Win.C1Command.VisualStyle.Office2010Blue
        '
        'pnlContainer
        '
        Me.pnlContainer.BackColor = System.Drawing.Color.Black
        Me.pnlContainer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlContainer.Controls.Add(Me.pnldesigner)
        Me.pnlContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlContainer.Location = New System.Drawing.Point(0, 49)
        Me.pnlContainer.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.pnlContainer.Name = "pnlContainer"
        Me.pnlContainer.Size = New System.Drawing.Size(776, 729)
        Me.pnlContainer.TabIndex = 61
        '
        'pnldesigner
        '
        Me.pnldesigner.BackColor = System.Drawing.Color.Blue
        Me.pnldesigner.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnldesigner.Controls.Add(Me.pnlRoom)
        Me.pnldesigner.Location = New System.Drawing.Point(1, 1)
        Me.pnldesigner.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.pnldesigner.Name = "pnldesigner"
        Me.pnldesigner.Size = New System.Drawing.Size(771, 724)
        Me.pnldesigner.TabIndex = 1
        '
        'pnlRoom
        '
        Me.pnlRoom.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRoom.BackColor = System.Drawing.Color.White
        Me.pnlRoom.Controls.Add(Me.picUP)
        Me.pnlRoom.Controls.Add(Me.picDown)
        Me.pnlRoom.Controls.Add(Me.lblFrontSide)
        Me.pnlRoom.Controls.Add(Me.lblBackSide)
        Me.pnlRoom.Controls.Add(Me.lblAccessoryShelf1)
        Me.pnlRoom.Controls.Add(Me.lblAccessoryShelf2)
        Me.pnlRoom.Controls.Add(Me.lblOverhead)
        Me.pnlRoom.Controls.Add(Me.lblStanchionKitPN3)
        Me.pnlRoom.Controls.Add(Me.lblStanchionKitPN2)
        Me.pnlRoom.Controls.Add(Me.lblStanchionKitPN1)
        Me.pnlRoom.Controls.Add(Me.lblBar)
        Me.pnlRoom.Controls.Add(Me.lblSide)
        Me.pnlRoom.Controls.Add(Me.lblPlanningModel)
        Me.pnlRoom.Controls.Add(Me.lblHutchShelfPN3)
        Me.pnlRoom.Controls.Add(Me.lblHutchShelfPN2)
        Me.pnlRoom.Controls.Add(Me.lblHutchShelfPN1)
        Me.pnlRoom.Controls.Add(Me.lblBaseUnitBack)
        Me.pnlRoom.Controls.Add(Me.lblStorageTop)
        Me.pnlRoom.Controls.Add(Me.lblBaseUnit)
        Me.pnlRoom.Controls.Add(Me.lblHandleHorizontal)
        Me.pnlRoom.Controls.Add(Me.lblFloor)
        Me.pnlRoom.Controls.Add(Me.lblPnlRoomLeft)
        Me.pnlRoom.Location = New System.Drawing.Point(1, 1)
        Me.pnlRoom.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.pnlRoom.Name = "pnlRoom"
        Me.pnlRoom.Size = New System.Drawing.Size(767, 720)
        Me.pnlRoom.TabIndex = 0
        '
        'picUP
        '
        Me.picUP.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.picUP.Controls.Add(Me.PictureBox2)
        Me.picUP.Location = New System.Drawing.Point(22, 45)
        Me.picUP.Name = "picUP"
        Me.picUP.Size = New System.Drawing.Size(15, 14)
        Me.picUP.TabIndex = 100
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(10, 10)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 97
        Me.PictureBox2.TabStop = False
        '
        'picDown
        '
        Me.picDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.picDown.Controls.Add(Me.PictureBox1)
        Me.picDown.Location = New System.Drawing.Point(22, 121)
        Me.picDown.Name = "picDown"
        Me.picDown.Size = New System.Drawing.Size(15, 14)
        Me.picDown.TabIndex = 99
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(10, 10)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 97
        Me.PictureBox1.TabStop = False
        '
        'lblOverhead
        '
        Me.lblOverhead.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOverhead.BackColor = System.Drawing.Color.White
        Me.lblOverhead.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOverhead.ForeColor = System.Drawing.Color.Black
        Me.lblOverhead.Location = New System.Drawing.Point(0, 674)
        Me.lblOverhead.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblOverhead.Name = "lblOverhead"
        Me.lblOverhead.Size = New System.Drawing.Size(767, 14)
        Me.lblOverhead.TabIndex = 89
        Me.lblOverhead.Text = "  Overhead:"
        '
        'lblStanchionKitPN3
        '
        Me.lblStanchionKitPN3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStanchionKitPN3.BackColor = System.Drawing.Color.White
        Me.lblStanchionKitPN3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStanchionKitPN3.ForeColor = System.Drawing.Color.Black
        Me.lblStanchionKitPN3.Location = New System.Drawing.Point(0, 644)
        Me.lblStanchionKitPN3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblStanchionKitPN3.Name = "lblStanchionKitPN3"
        Me.lblStanchionKitPN3.Size = New System.Drawing.Size(767, 14)
        Me.lblStanchionKitPN3.TabIndex = 81
        Me.lblStanchionKitPN3.Text = "  Stanchion:"
        '
        'lblStanchionKitPN2
        '
        Me.lblStanchionKitPN2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStanchionKitPN2.BackColor = System.Drawing.Color.White
        Me.lblStanchionKitPN2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStanchionKitPN2.ForeColor = System.Drawing.Color.Black
        Me.lblStanchionKitPN2.Location = New System.Drawing.Point(0, 614)
        Me.lblStanchionKitPN2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblStanchionKitPN2.Name = "lblStanchionKitPN2"
        Me.lblStanchionKitPN2.Size = New System.Drawing.Size(767, 14)
        Me.lblStanchionKitPN2.TabIndex = 79
        Me.lblStanchionKitPN2.Text = "  Stanchion:"
        '
        'lblStanchionKitPN1
        '
        Me.lblStanchionKitPN1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStanchionKitPN1.BackColor = System.Drawing.Color.White
        Me.lblStanchionKitPN1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStanchionKitPN1.ForeColor = System.Drawing.Color.Black
        Me.lblStanchionKitPN1.Location = New System.Drawing.Point(0, 584)
        Me.lblStanchionKitPN1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblStanchionKitPN1.Name = "lblStanchionKitPN1"
        Me.lblStanchionKitPN1.Size = New System.Drawing.Size(767, 14)
        Me.lblStanchionKitPN1.TabIndex = 69
        Me.lblStanchionKitPN1.Text = "  Stanchion:"
        '
        'lblBar
        '
        Me.lblBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBar.BackColor = System.Drawing.Color.Blue
        Me.lblBar.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.lblBar.Location = New System.Drawing.Point(71, 0)
        Me.lblBar.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblBar.Name = "lblBar"
        Me.lblBar.Size = New System.Drawing.Size(1, 530)
        Me.lblBar.TabIndex = 0
        Me.lblBar.Visible = False
        '
        'lblPlanningModel
        '
        Me.lblPlanningModel.AutoSize = True
        Me.lblPlanningModel.BackColor = System.Drawing.Color.Transparent
        Me.lblPlanningModel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlanningModel.ForeColor = System.Drawing.Color.Black
        Me.lblPlanningModel.Location = New System.Drawing.Point(358, 25)
        Me.lblPlanningModel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblPlanningModel.Name = "lblPlanningModel"
        Me.lblPlanningModel.Size = New System.Drawing.Size(134, 15)
        Me.lblPlanningModel.TabIndex = 91
        Me.lblPlanningModel.Text = "In-Line Planning Model"
        '
        'lblHutchShelfPN3
        '
        Me.lblHutchShelfPN3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblHutchShelfPN3.AutoSize = True
        Me.lblHutchShelfPN3.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.lblHutchShelfPN3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHutchShelfPN3.ForeColor = System.Drawing.Color.Black
        Me.lblHutchShelfPN3.Location = New System.Drawing.Point(-1, 659)
        Me.lblHutchShelfPN3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblHutchShelfPN3.Name = "lblHutchShelfPN3"
        Me.lblHutchShelfPN3.Size = New System.Drawing.Size(66, 14)
        Me.lblHutchShelfPN3.TabIndex = 82
        Me.lblHutchShelfPN3.Text = "Hutch Shelf:"
        '
        'lblHutchShelfPN2
        '
        Me.lblHutchShelfPN2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblHutchShelfPN2.AutoSize = True
        Me.lblHutchShelfPN2.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.lblHutchShelfPN2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHutchShelfPN2.ForeColor = System.Drawing.Color.Black
        Me.lblHutchShelfPN2.Location = New System.Drawing.Point(-1, 629)
        Me.lblHutchShelfPN2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblHutchShelfPN2.Name = "lblHutchShelfPN2"
        Me.lblHutchShelfPN2.Size = New System.Drawing.Size(66, 14)
        Me.lblHutchShelfPN2.TabIndex = 80
        Me.lblHutchShelfPN2.Text = "Hutch Shelf:"
        '
        'lblHutchShelfPN1
        '
        Me.lblHutchShelfPN1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblHutchShelfPN1.AutoSize = True
        Me.lblHutchShelfPN1.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.lblHutchShelfPN1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHutchShelfPN1.ForeColor = System.Drawing.Color.Black
        Me.lblHutchShelfPN1.Location = New System.Drawing.Point(-1, 599)
        Me.lblHutchShelfPN1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblHutchShelfPN1.Name = "lblHutchShelfPN1"
        Me.lblHutchShelfPN1.Size = New System.Drawing.Size(66, 14)
        Me.lblHutchShelfPN1.TabIndex = 70
        Me.lblHutchShelfPN1.Text = "Hutch Shelf:"
        '
        'lblBaseUnitBack
        '
        Me.lblBaseUnitBack.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBaseUnitBack.BackColor = System.Drawing.Color.White
        Me.lblBaseUnitBack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaseUnitBack.ForeColor = System.Drawing.Color.Black
        Me.lblBaseUnitBack.Location = New System.Drawing.Point(0, 555)
        Me.lblBaseUnitBack.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblBaseUnitBack.Name = "lblBaseUnitBack"
        Me.lblBaseUnitBack.Size = New System.Drawing.Size(767, 14)
        Me.lblBaseUnitBack.TabIndex = 63
        Me.lblBaseUnitBack.Text = "          Back:"
        '
        'lblStorageTop
        '
        Me.lblStorageTop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblStorageTop.AutoSize = True
        Me.lblStorageTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.lblStorageTop.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStorageTop.ForeColor = System.Drawing.Color.Black
        Me.lblStorageTop.Location = New System.Drawing.Point(37, 569)
        Me.lblStorageTop.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblStorageTop.Name = "lblStorageTop"
        Me.lblStorageTop.Size = New System.Drawing.Size(27, 14)
        Me.lblStorageTop.TabIndex = 62
        Me.lblStorageTop.Text = "Top:"
        '
        'lblBaseUnit
        '
        Me.lblBaseUnit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblBaseUnit.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.lblBaseUnit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaseUnit.ForeColor = System.Drawing.Color.Black
        Me.lblBaseUnit.Location = New System.Drawing.Point(9, 540)
        Me.lblBaseUnit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblBaseUnit.Name = "lblBaseUnit"
        Me.lblBaseUnit.Size = New System.Drawing.Size(56, 14)
        Me.lblBaseUnit.TabIndex = 61
        Me.lblBaseUnit.Text = "Base Unit:"
        '
        'lblHandleHorizontal
        '
        Me.lblHandleHorizontal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHandleHorizontal.BackColor = System.Drawing.Color.Fuchsia
        Me.lblHandleHorizontal.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.lblHandleHorizontal.Location = New System.Drawing.Point(161, 500)
        Me.lblHandleHorizontal.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblHandleHorizontal.Name = "lblHandleHorizontal"
        Me.lblHandleHorizontal.Size = New System.Drawing.Size(6, 53)
        Me.lblHandleHorizontal.TabIndex = 15
        Me.lblHandleHorizontal.Visible = False
        '
        'lblFloor
        '
        Me.lblFloor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFloor.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.lblFloor.Location = New System.Drawing.Point(0, 530)
        Me.lblFloor.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblFloor.Name = "lblFloor"
        Me.lblFloor.Size = New System.Drawing.Size(767, 190)
        Me.lblFloor.TabIndex = 0
        '
        'lblPnlRoomLeft
        '
        Me.lblPnlRoomLeft.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPnlRoomLeft.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.lblPnlRoomLeft.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPnlRoomLeft.ForeColor = System.Drawing.Color.Black
        Me.lblPnlRoomLeft.Location = New System.Drawing.Point(0, 0)
        Me.lblPnlRoomLeft.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblPnlRoomLeft.Name = "lblPnlRoomLeft"
        Me.lblPnlRoomLeft.Size = New System.Drawing.Size(64, 530)
        Me.lblPnlRoomLeft.TabIndex = 87
        '
        'mnuPopupBase
        '
        Me.mnuPopupBase.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBaseUnitOption, Me.mnuFacingFront, Me.mnuAddTop, Me.ToolStripSeparator20, Me.mnuCatalogView_Base, Me.mnuBaseTypeChange, Me.mnuBaseUnitOrientation, Me.mnuChangeBaseHigh, Me.ToolStripSeparator2, Me.mnuChangeStorageTop, Me.mnuChangeBack, Me.ToolStripSeparator18, Me.mnuRemoveAllTop, Me.mnuPopupBaseRemoveOverhead, Me.mnuPopupBaseRemoveStanchion, Me.mnuPopupBaseRemoveHutchshelf, Me.mnuDeleteBaseUnit, Me.ToolStripSeparator1, Me.mnuBaseProperties})
        Me.mnuPopupBase.Name = "mnuPopupTile"
        Me.mnuPopupBase.Size = New System.Drawing.Size(206, 358)
        '
        'mnuBaseUnitOption
        '
        Me.mnuBaseUnitOption.AutoToolTip = True
        Me.mnuBaseUnitOption.Name = "mnuBaseUnitOption"
        Me.mnuBaseUnitOption.Size = New System.Drawing.Size(205, 22)
        Me.mnuBaseUnitOption.Text = "Lower Storage Options"
        Me.mnuBaseUnitOption.ToolTipText = "Change Storage Options"
        '
        'mnuFacingFront
        '
        Me.mnuFacingFront.AutoToolTip = True
        Me.mnuFacingFront.CheckOnClick = True
        Me.mnuFacingFront.Name = "mnuFacingFront"
        Me.mnuFacingFront.Size = New System.Drawing.Size(205, 22)
        Me.mnuFacingFront.Text = "Facing Front"
        '
        'mnuAddTop
        '
        Me.mnuAddTop.Image = CType(resources.GetObject("mnuAddTop.Image"), System.Drawing.Image)
        Me.mnuAddTop.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuAddTop.Name = "mnuAddTop"
        Me.mnuAddTop.Size = New System.Drawing.Size(205, 22)
        Me.mnuAddTop.Text = "Add Top"
        Me.mnuAddTop.Visible = False
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(202, 6)
        '
        'mnuCatalogView_Base
        '
        Me.mnuCatalogView_Base.AutoToolTip = True
        Me.mnuCatalogView_Base.Image = CType(resources.GetObject("mnuCatalogView_Base.Image"), System.Drawing.Image)
        Me.mnuCatalogView_Base.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCatalogView_Base.Name = "mnuCatalogView_Base"
        Me.mnuCatalogView_Base.Size = New System.Drawing.Size(205, 22)
        Me.mnuCatalogView_Base.Text = "Catalog View"
        Me.mnuCatalogView_Base.ToolTipText = "Catalog View"
        '
        'mnuBaseTypeChange
        '
        Me.mnuBaseTypeChange.AutoToolTip = True
        Me.mnuBaseTypeChange.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBaseCboChangeBaseType})
        Me.mnuBaseTypeChange.Name = "mnuBaseTypeChange"
        Me.mnuBaseTypeChange.Size = New System.Drawing.Size(205, 22)
        Me.mnuBaseTypeChange.Text = "Base Unit Type"
        '
        'mnuBaseCboChangeBaseType
        '
        Me.mnuBaseCboChangeBaseType.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.mnuBaseCboChangeBaseType.Name = "mnuBaseCboChangeBaseType"
        Me.mnuBaseCboChangeBaseType.Size = New System.Drawing.Size(230, 23)
        '
        'mnuBaseUnitOrientation
        '
        Me.mnuBaseUnitOrientation.AutoToolTip = True
        Me.mnuBaseUnitOrientation.Name = "mnuBaseUnitOrientation"
        Me.mnuBaseUnitOrientation.Size = New System.Drawing.Size(205, 22)
        Me.mnuBaseUnitOrientation.Text = "Base Unit Orientation"
        '
        'mnuChangeBaseHigh
        '
        Me.mnuChangeBaseHigh.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCboChangeHeight})
        Me.mnuChangeBaseHigh.Name = "mnuChangeBaseHigh"
        Me.mnuChangeBaseHigh.Size = New System.Drawing.Size(205, 22)
        Me.mnuChangeBaseHigh.Text = "Base Unit High"
        '
        'mnuCboChangeHeight
        '
        Me.mnuCboChangeHeight.Items.AddRange(New Object() {"17", "23", "29"})
        Me.mnuCboChangeHeight.Name = "mnuCboChangeHeight"
        Me.mnuCboChangeHeight.Size = New System.Drawing.Size(100, 23)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(202, 6)
        '
        'mnuChangeStorageTop
        '
        Me.mnuChangeStorageTop.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCatalogView_Top, Me.ToolStripSeparator22, Me.mnuCboChangeStorageTop})
        Me.mnuChangeStorageTop.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuChangeStorageTop.Name = "mnuChangeStorageTop"
        Me.mnuChangeStorageTop.Size = New System.Drawing.Size(205, 22)
        Me.mnuChangeStorageTop.Text = "Storage Top"
        '
        'mnuCatalogView_Top
        '
        Me.mnuCatalogView_Top.Image = CType(resources.GetObject("mnuCatalogView_Top.Image"), System.Drawing.Image)
        Me.mnuCatalogView_Top.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCatalogView_Top.Name = "mnuCatalogView_Top"
        Me.mnuCatalogView_Top.Size = New System.Drawing.Size(210, 22)
        Me.mnuCatalogView_Top.Text = "Catalog View"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(207, 6)
        '
        'mnuCboChangeStorageTop
        '
        Me.mnuCboChangeStorageTop.DropDownWidth = 150
        Me.mnuCboChangeStorageTop.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.mnuCboChangeStorageTop.Items.AddRange(New Object() {"Laminate, Edgeband, Standard Core", "Laminate, Edgeband, Green Core", "Veneer, Wood Edgeband, Standard Core", "Veneer, Wood Edgeband, Green Core", "None"})
        Me.mnuCboChangeStorageTop.Name = "mnuCboChangeStorageTop"
        Me.mnuCboChangeStorageTop.Size = New System.Drawing.Size(150, 23)
        '
        'mnuChangeBack
        '
        Me.mnuChangeBack.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCatalogView_Back, Me.ToolStripSeparator21, Me.mnuCboChangeBack})
        Me.mnuChangeBack.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuChangeBack.Name = "mnuChangeBack"
        Me.mnuChangeBack.Size = New System.Drawing.Size(205, 22)
        Me.mnuChangeBack.Text = "Storage Back"
        '
        'mnuCatalogView_Back
        '
        Me.mnuCatalogView_Back.Image = CType(resources.GetObject("mnuCatalogView_Back.Image"), System.Drawing.Image)
        Me.mnuCatalogView_Back.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCatalogView_Back.Name = "mnuCatalogView_Back"
        Me.mnuCatalogView_Back.Size = New System.Drawing.Size(160, 22)
        Me.mnuCatalogView_Back.Text = "Catalog View"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(157, 6)
        '
        'mnuCboChangeBack
        '
        Me.mnuCboChangeBack.DropDownWidth = 90
        Me.mnuCboChangeBack.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.mnuCboChangeBack.Items.AddRange(New Object() {"Wood", "Laminate", "Steel", "No Back", "", "                 "})
        Me.mnuCboChangeBack.Name = "mnuCboChangeBack"
        Me.mnuCboChangeBack.Size = New System.Drawing.Size(100, 23)
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(202, 6)
        '
        'mnuRemoveAllTop
        '
        Me.mnuRemoveAllTop.Image = CType(resources.GetObject("mnuRemoveAllTop.Image"), System.Drawing.Image)
        Me.mnuRemoveAllTop.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuRemoveAllTop.Name = "mnuRemoveAllTop"
        Me.mnuRemoveAllTop.Size = New System.Drawing.Size(205, 22)
        Me.mnuRemoveAllTop.Text = "Remove All Top Units"
        Me.mnuRemoveAllTop.ToolTipText = "Remove all Top units"
        '
        'mnuPopupBaseRemoveOverhead
        '
        Me.mnuPopupBaseRemoveOverhead.Image = CType(resources.GetObject("mnuPopupBaseRemoveOverhead.Image"), System.Drawing.Image)
        Me.mnuPopupBaseRemoveOverhead.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuPopupBaseRemoveOverhead.Name = "mnuPopupBaseRemoveOverhead"
        Me.mnuPopupBaseRemoveOverhead.Size = New System.Drawing.Size(205, 22)
        Me.mnuPopupBaseRemoveOverhead.Text = "Remove Overhead"
        '
        'mnuPopupBaseRemoveStanchion
        '
        Me.mnuPopupBaseRemoveStanchion.Image = CType(resources.GetObject("mnuPopupBaseRemoveStanchion.Image"), System.Drawing.Image)
        Me.mnuPopupBaseRemoveStanchion.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuPopupBaseRemoveStanchion.Name = "mnuPopupBaseRemoveStanchion"
        Me.mnuPopupBaseRemoveStanchion.Size = New System.Drawing.Size(205, 22)
        Me.mnuPopupBaseRemoveStanchion.Text = "Remove Stanchion"
        Me.mnuPopupBaseRemoveStanchion.ToolTipText = "Remove the top stanchion kit"
        '
        'mnuPopupBaseRemoveHutchshelf
        '
        Me.mnuPopupBaseRemoveHutchshelf.Image = CType(resources.GetObject("mnuPopupBaseRemoveHutchshelf.Image"), System.Drawing.Image)
        Me.mnuPopupBaseRemoveHutchshelf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuPopupBaseRemoveHutchshelf.Name = "mnuPopupBaseRemoveHutchshelf"
        Me.mnuPopupBaseRemoveHutchshelf.Size = New System.Drawing.Size(205, 22)
        Me.mnuPopupBaseRemoveHutchshelf.Text = "Remove Hutch Shelf"
        Me.mnuPopupBaseRemoveHutchshelf.ToolTipText = "Remove the top hutch shelf"
        '
        'mnuDeleteBaseUnit
        '
        Me.mnuDeleteBaseUnit.Image = CType(resources.GetObject("mnuDeleteBaseUnit.Image"), System.Drawing.Image)
        Me.mnuDeleteBaseUnit.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuDeleteBaseUnit.Name = "mnuDeleteBaseUnit"
        Me.mnuDeleteBaseUnit.Size = New System.Drawing.Size(205, 22)
        Me.mnuDeleteBaseUnit.Text = "Remove Base Unit"
        Me.mnuDeleteBaseUnit.ToolTipText = "Remove Selected Base Unit, attached Storage Back and Storage Top"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(202, 6)
        '
        'mnuBaseProperties
        '
        Me.mnuBaseProperties.Image = CType(resources.GetObject("mnuBaseProperties.Image"), System.Drawing.Image)
        Me.mnuBaseProperties.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuBaseProperties.Name = "mnuBaseProperties"
        Me.mnuBaseProperties.Size = New System.Drawing.Size(205, 22)
        Me.mnuBaseProperties.Text = lowerStoragePropetyText
        '
    End Sub

End Class
