Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuilder))
        '
        'txtCasePropertyType
        '
        Me.txtCasePropertyType.Name = "txtCasePropertyType"
        Me.txtCasePropertyType.Size = New System.Drawing.Size(120, 20)
        Me.txtCasePropertyType.TabIndex = 53
        Me.txtCasePropertyType.TabStop = False
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(0, 38)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(67, 20)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "Partnumber"
        '
        'lblDrawerPropertyPN
        '
        Me.lblDrawerPropertyPN.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDrawerPropertyPN.BackColor = System.Drawing.Color.White
        Me.lblDrawerPropertyPN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDrawerPropertyPN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDrawerPropertyPN.Location = New System.Drawing.Point(66, 38)
        Me.lblDrawerPropertyPN.Name = "lblDrawerPropertyPN"
        Me.lblDrawerPropertyPN.Size = New System.Drawing.Size(19, 20)
        Me.lblDrawerPropertyPN.TabIndex = 32
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(0, 171)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(67, 20)
        Me.Label12.TabIndex = 34
        Me.Label12.Text = "Backer"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(0, 114)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(67, 20)
        Me.Label11.TabIndex = 50
        Me.Label11.Text = "Power"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(0, 95)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 20)
        Me.Label8.TabIndex = 49
        Me.Label8.Text = "Width"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(0, 76)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 20)
        Me.Label9.TabIndex = 48
        Me.Label9.Text = "Height"
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.cboDrawerPropertyPulls)
        Me.Panel4.Location = New System.Drawing.Point(66, 152)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(120, 20)
        Me.Panel4.TabIndex = 28
        '
        'cboDrawerPropertyPulls
        '
        Me.cboDrawerPropertyPulls.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDrawerPropertyPulls.FormattingEnabled = True
        Me.cboDrawerPropertyPulls.Items.AddRange(New Object() {"Ellipse", "Radius", "Taper", "Crescent", "Linear", "Classic"})
        Me.cboDrawerPropertyPulls.Location = New System.Drawing.Point(-1, -1)
        Me.cboDrawerPropertyPulls.Name = "cboDrawerPropertyPulls"
        Me.cboDrawerPropertyPulls.Size = New System.Drawing.Size(120, 21)
        Me.cboDrawerPropertyPulls.TabIndex = 18
        Me.cboDrawerPropertyPulls.TabStop = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(0, 57)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 20)
        Me.Label7.TabIndex = 47
        Me.Label7.Text = "Depth"
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.cboDrawerPropertyFronts)
        Me.Panel3.Location = New System.Drawing.Point(66, 133)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(19, 20)
        Me.Panel3.TabIndex = 27
        '
        'cboDrawerPropertyFronts
        '
        Me.cboDrawerPropertyFronts.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDrawerPropertyFronts.FormattingEnabled = True
        Me.cboDrawerPropertyFronts.Items.AddRange(New Object() {"Wood", "Painted", "Meteors", "Constellation", "Galaxy"})
        Me.cboDrawerPropertyFronts.Location = New System.Drawing.Point(-1, -1)
        Me.cboDrawerPropertyFronts.Name = "cboDrawerPropertyFronts"
        Me.cboDrawerPropertyFronts.Size = New System.Drawing.Size(203, 21)
        Me.cboDrawerPropertyFronts.TabIndex = 17
        Me.cboDrawerPropertyFronts.TabStop = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 20)
        Me.Label6.TabIndex = 46
        Me.Label6.Text = "Group ID"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(0, 152)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(67, 20)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "Pull"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.cboCasePropertyWidth)
        Me.Panel2.Location = New System.Drawing.Point(66, 95)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(19, 20)
        Me.Panel2.TabIndex = 44
        '
        'cboCasePropertyWidth
        '
        Me.cboCasePropertyWidth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboCasePropertyWidth.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCasePropertyWidth.FormattingEnabled = True
        Me.cboCasePropertyWidth.Items.AddRange(New Object() {"48", "60", "72", "84", "90", "108", "120", "126", "144", "168"})
        Me.cboCasePropertyWidth.Location = New System.Drawing.Point(-1, -1)
        Me.cboCasePropertyWidth.Name = "cboCasePropertyWidth"
        Me.cboCasePropertyWidth.Size = New System.Drawing.Size(203, 22)
        Me.cboCasePropertyWidth.TabIndex = 23
        Me.cboCasePropertyWidth.TabStop = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(0, 133)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(67, 20)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "Front"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cboCasePropertyPower)
        Me.Panel1.Location = New System.Drawing.Point(66, 114)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(120, 20)
        Me.Panel1.TabIndex = 43
        '
        'cboCasePropertyPower
        '
        Me.cboCasePropertyPower.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboCasePropertyPower.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCasePropertyPower.FormattingEnabled = True
        Me.cboCasePropertyPower.Items.AddRange(New Object() {"Circuit_3", "3 Circuit Multiple", "Pass Through", "None Powered", "              ", "            "})
        Me.cboCasePropertyPower.Location = New System.Drawing.Point(-1, -1)
        Me.cboCasePropertyPower.Name = "cboCasePropertyPower"
        Me.cboCasePropertyPower.Size = New System.Drawing.Size(120, 22)
        Me.cboCasePropertyPower.TabIndex = 24
        Me.cboCasePropertyPower.TabStop = False
        '
        'txtCasePropertyDepth
        '
        Me.txtCasePropertyDepth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCasePropertyDepth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCasePropertyDepth.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCasePropertyDepth.Location = New System.Drawing.Point(66, 57)
        Me.txtCasePropertyDepth.Name = "txtCasePropertyDepth"
        Me.txtCasePropertyDepth.Size = New System.Drawing.Size(120, 20)
        Me.txtCasePropertyDepth.TabIndex = 42
        Me.txtCasePropertyDepth.TabStop = False
        '
        'txtCasePropertyGroupID
        '
        Me.txtCasePropertyGroupID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCasePropertyGroupID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCasePropertyGroupID.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCasePropertyGroupID.Location = New System.Drawing.Point(66, 0)
        Me.txtCasePropertyGroupID.Name = "txtCasePropertyGroupID"
        Me.txtCasePropertyGroupID.Size = New System.Drawing.Size(120, 20)
        Me.txtCasePropertyGroupID.TabIndex = 41
        Me.txtCasePropertyGroupID.TabStop = False
        '
        'pnlComboHeight
        '
        Me.pnlComboHeight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlComboHeight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlComboHeight.Controls.Add(Me.cboCasePropertyHeight)
        Me.pnlComboHeight.Location = New System.Drawing.Point(66, 76)
        Me.pnlComboHeight.Name = "pnlComboHeight"
        Me.pnlComboHeight.Size = New System.Drawing.Size(120, 20)
        Me.pnlComboHeight.TabIndex = 40
        '
        'cboCasePropertyHeight
        '
        Me.cboCasePropertyHeight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboCasePropertyHeight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCasePropertyHeight.FormattingEnabled = True
        Me.cboCasePropertyHeight.Items.AddRange(New Object() {"30.5", "42.5", "54.5", "66.5"})
        Me.cboCasePropertyHeight.Location = New System.Drawing.Point(-1, -1)
        Me.cboCasePropertyHeight.Name = "cboCasePropertyHeight"
        Me.cboCasePropertyHeight.Size = New System.Drawing.Size(120, 22)
        Me.cboCasePropertyHeight.TabIndex = 29
        Me.cboCasePropertyHeight.TabStop = False
        '
        'pnlDrawerProperty
        '
        Me.pnlDrawerProperty.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDrawerProperty.BackColor = System.Drawing.Color.Transparent
        Me.pnlDrawerProperty.Controls.Add(Me.lblDrawerPropertyWidth)
        Me.pnlDrawerProperty.Controls.Add(Me.lblDrawerPropertyHeight)
        Me.pnlDrawerProperty.Controls.Add(Me.lblDrawerPropertyDepth)
        Me.pnlDrawerProperty.Controls.Add(Me.Label21)
        Me.pnlDrawerProperty.Controls.Add(Me.Label22)
        Me.pnlDrawerProperty.Controls.Add(Me.Label20)
        Me.pnlDrawerProperty.Location = New System.Drawing.Point(2, 359)
        Me.pnlDrawerProperty.Name = "pnlDrawerProperty"
        Me.pnlDrawerProperty.Size = New System.Drawing.Size(187, 92)
        Me.pnlDrawerProperty.TabIndex = 4
        '
        'lblDrawerPropertyWidth
        '
        Me.lblDrawerPropertyWidth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDrawerPropertyWidth.BackColor = System.Drawing.Color.White
        Me.lblDrawerPropertyWidth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDrawerPropertyWidth.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDrawerPropertyWidth.Location = New System.Drawing.Point(66, 38)
        Me.lblDrawerPropertyWidth.Name = "lblDrawerPropertyWidth"
        Me.lblDrawerPropertyWidth.Size = New System.Drawing.Size(120, 20)
        Me.lblDrawerPropertyWidth.TabIndex = 31
        '
        'lblDrawerPropertyHeight
        '
        Me.lblDrawerPropertyHeight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDrawerPropertyHeight.BackColor = System.Drawing.Color.White
        Me.lblDrawerPropertyHeight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDrawerPropertyHeight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDrawerPropertyHeight.Location = New System.Drawing.Point(66, 19)
        Me.lblDrawerPropertyHeight.Name = "lblDrawerPropertyHeight"
        Me.lblDrawerPropertyHeight.Size = New System.Drawing.Size(120, 20)
        Me.lblDrawerPropertyHeight.TabIndex = 30
        '
        'lblDrawerPropertyDepth
        '
        Me.lblDrawerPropertyDepth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDrawerPropertyDepth.BackColor = System.Drawing.Color.White
        Me.lblDrawerPropertyDepth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDrawerPropertyDepth.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDrawerPropertyDepth.Location = New System.Drawing.Point(66, 0)
        Me.lblDrawerPropertyDepth.Name = "lblDrawerPropertyDepth"
        Me.lblDrawerPropertyDepth.Size = New System.Drawing.Size(120, 20)
        Me.lblDrawerPropertyDepth.TabIndex = 29
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(0, 38)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(67, 20)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "Width"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(0, 19)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(67, 20)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "Height"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(0, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(67, 20)
        Me.Label20.TabIndex = 5
        Me.Label20.Text = "Depth"
        '
        'frmBuilder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(777, 566)
        Me.Controls.Add(Me.Drawer11)
        Me.Controls.Add(Me.CtlShelves33)
        Me.Controls.Add(Me.Drawer12)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.Drawer13)
        Me.Controls.Add(Me.CtlShelves34)
        Me.Controls.Add(Me.CtlShelves35)
        Me.Controls.Add(Me.Drawer14)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.Drawer15)
        Me.Controls.Add(Me.Drawer16)
        Me.Controls.Add(Me.Drawer17)
        Me.Controls.Add(Me.CtlShelves36)
        Me.Controls.Add(Me.Drawer18)
        Me.Controls.Add(Me.Drawer19)
        Me.Controls.Add(Me.Drawer10)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.FileCase8)
        Me.Controls.Add(Me.CtlShelves37)
        Me.Controls.Add(Me.CtlShelves38)
        Me.Controls.Add(Me.FileCase6)
        Me.Controls.Add(Me.CtlShelves39)
        Me.Controls.Add(Me.CtlShelves0)
        Me.Controls.Add(Me.CtlShelves25)
        Me.Controls.Add(Me.CtlShelves26)
        Me.Controls.Add(Me.CtlShelves27)
        Me.Controls.Add(Me.CtlShelves28)
        Me.Controls.Add(Me.CtlShelves29)
        Me.Controls.Add(Me.CtlShelves30)
        Me.Controls.Add(Me.CtlShelves31)
        Me.Controls.Add(Me.CtlShelves32)
        Me.Controls.Add(Me.CtlShelves17)
        Me.Controls.Add(Me.CtlShelves18)
        Me.Controls.Add(Me.CtlShelves19)
        Me.Controls.Add(Me.CtlShelves20)
        Me.Controls.Add(Me.CtlShelves21)
        Me.Controls.Add(Me.CtlShelves22)
        Me.Controls.Add(Me.CtlShelves23)
        Me.Controls.Add(Me.CtlShelves24)
        Me.Controls.Add(Me.CtlShelves9)
        Me.Controls.Add(Me.CtlShelves10)
        Me.Controls.Add(Me.CtlShelves11)
        Me.Controls.Add(Me.CtlShelves12)
        Me.Controls.Add(Me.CtlShelves13)
        Me.Controls.Add(Me.CtlShelves14)
        Me.Controls.Add(Me.CtlShelves15)
        Me.Controls.Add(Me.CtlShelves16)
        Me.Controls.Add(Me.CtlShelves5)
        Me.Controls.Add(Me.CtlShelves6)
        Me.Controls.Add(Me.CtlShelves7)
        Me.Controls.Add(Me.CtlShelves8)
        Me.Controls.Add(Me.CtlShelves3)
        Me.Controls.Add(Me.CtlShelves4)
        Me.Controls.Add(Me.CtlShelves2)
        Me.Controls.Add(Me.CtlShelves1)
        Me.Controls.Add(Me.FileCase5)
        Me.Controls.Add(Me.Drawer9)
        Me.Controls.Add(Me.Drawer8)
        Me.Controls.Add(Me.Drawer7)
        Me.Controls.Add(Me.FileCase0)
        Me.Controls.Add(Me.Drawer6)
        Me.Controls.Add(Me.Drawer5)
        Me.Controls.Add(Me.Drawer0)
        Me.Controls.Add(Me.Drawer3)
        Me.Controls.Add(Me.Drawer4)
        Me.Controls.Add(Me.FileCase4)
        Me.Controls.Add(Me.FileCase3)
        Me.Controls.Add(Me.Drawer2)
        Me.Controls.Add(Me.Drawer1)
        Me.Controls.Add(Me.FileCase2)
        Me.Controls.Add(Me.FileCase1)
        Me.Controls.Add(Me.FileCase9)
        Me.Controls.Add(Me.SplitContainer)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmBuilder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmBuilder"
        Me.TopMost = True
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.SplitContainer.Panel1.ResumeLayout(False)
        Me.SplitContainer.Panel2.ResumeLayout(False)
        Me.SplitContainer.ResumeLayout(False)
        Me.pnlDesigner.ResumeLayout(False)
        Me.pnlRoom.ResumeLayout(False)
        Me.pnlRoom.PerformLayout
        CType(Me.picLight9,System.ComponentModel.ISupportInitialize).EndInit
        Me.pnlError.ResumeLayout(False)
        Me.pnlError.PerformLayout
        CType(Me.picErrClose,System.ComponentModel.ISupportInitialize).EndInit
        Me.flwLayout.ResumeLayout(False)
        Me.flwLayout.PerformLayout
        CType(Me.picLight8,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.picLight7,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.picLight6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.picLight5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.picLight4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.picLight3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.picLight2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.picLight1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.picLight0,System.ComponentModel.ISupportInitialize).EndInit
        Me.pnlBase.ResumeLayout(False)
        Me.pnlBase.PerformLayout
        CType(Me.picBaseClose,System.ComponentModel.ISupportInitialize).EndInit
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout
        Me.ContextMenuCase.ResumeLayout(False)
        CType(Me.picError9,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.picError2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.picError5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.picError6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.picError7,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.picError8,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.picError4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.picError3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.picError1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.picError0,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.picHrLine,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.picVtLine,System.ComponentModel.ISupportInitialize).EndInit
        Me.pnlWhite.ResumeLayout(False)
        Me.pnlAutoHideBar.ResumeLayout(False)
        CType(Me.picTypesLabel,System.ComponentModel.ISupportInitialize).EndInit
        Me.pnlDockWindow.ResumeLayout(False)
        Me.pnlDockWindow.PerformLayout
        CType(Me.bntClose,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.bntAutoHide,System.ComponentModel.ISupportInitialize).EndInit
        Me.ContextMenuShelves.ResumeLayout(False)
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout
        Me.ContextMenuLateralFiles.ResumeLayout(False)
        Me.szFile.ResumeLayout(False)
        Me.szFile.PerformLayout
        Me.tabFileEnclosure.ResumeLayout(False)
        Me.tabCase.ResumeLayout(False)
        Me.tabCase.PerformLayout
        CType(Me.picCase,System.ComponentModel.ISupportInitialize).EndInit
        Me.tabLateralFile.ResumeLayout(False)
        Me.tabLateralFile.PerformLayout
        CType(Me.picDrawer,System.ComponentModel.ISupportInitialize).EndInit
        Me.szWall.ResumeLayout(False)
        Me.szWall.PerformLayout
        Me.tabWorkwall.ResumeLayout(False)
        Me.tabShell.ResumeLayout(False)
        CType(Me.picShell,System.ComponentModel.ISupportInitialize).EndInit
        Me.tabShelf.ResumeLayout(False)
        Me.tabShelf.PerformLayout
        CType(Me.picShelf0,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.picShelf1,System.ComponentModel.ISupportInitialize).EndInit
        Me.tabCredenzaWS.ResumeLayout(False)
        Me.tabCredenzaWS.PerformLayout
        CType(Me.picShelf2,System.ComponentModel.ISupportInitialize).EndInit
        Me.szProperty.ResumeLayout(False)
        Me.szProperty.PerformLayout
        Me.pnlCaseProperty.ResumeLayout(False)
        Me.pnlCaseProperty.PerformLayout
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.pnlComboHeight.ResumeLayout(False)
        Me.pnlDrawerProperty.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout

End Sub

End Class
