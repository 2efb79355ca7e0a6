<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShelfOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmShelfOptions))
        Me.grpShelf = New System.Windows.Forms.GroupBox()
        Me.cobShelfHeight = New System.Windows.Forms.ComboBox()
        Me.cobShelfOptions = New System.Windows.Forms.ComboBox()
        Me.lblHeight = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.grpDoor = New System.Windows.Forms.GroupBox()
        Me.grpDoorSets = New System.Windows.Forms.GroupBox()
        Me.chkLock = New System.Windows.Forms.CheckBox()
        Me.optDoorHalfWidth = New System.Windows.Forms.RadioButton()
        Me.optDoor24 = New System.Windows.Forms.RadioButton()
        Me.cobShelfDoor = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.grpBacker = New System.Windows.Forms.GroupBox()
        Me.cobBackers = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.bntCancel = New System.Windows.Forms.Button()
        Me.chkShowDialog = New System.Windows.Forms.CheckBox()
        Me.bntOk = New System.Windows.Forms.Button()
        Me.pnlOptions = New System.Windows.Forms.Panel()
        Me.pnlOK = New System.Windows.Forms.Panel()
        Me.grpCredenzaSurfaceHeight = New System.Windows.Forms.GroupBox()
        Me.grpGrommet = New System.Windows.Forms.GroupBox()
        Me.optNoGrommet = New System.Windows.Forms.RadioButton()
        Me.optGrommet = New System.Windows.Forms.RadioButton()
        Me.cobCredenzaSurfaceHeight = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.grpShelf.SuspendLayout()
        Me.grpDoor.SuspendLayout()
        Me.grpDoorSets.SuspendLayout()
        Me.grpBacker.SuspendLayout()
        Me.pnlOptions.SuspendLayout()
        Me.pnlOK.SuspendLayout()
        Me.grpCredenzaSurfaceHeight.SuspendLayout()
        Me.grpGrommet.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpShelf
        '
        Me.grpShelf.Controls.Add(Me.cobShelfHeight)
        Me.grpShelf.Controls.Add(Me.cobShelfOptions)
        Me.grpShelf.Controls.Add(Me.lblHeight)
        Me.grpShelf.Controls.Add(Me.Label2)
        Me.grpShelf.Location = New System.Drawing.Point(6, 12)
        Me.grpShelf.Name = "grpShelf"
        Me.grpShelf.Size = New System.Drawing.Size(251, 75)
        Me.grpShelf.TabIndex = 22
        Me.grpShelf.TabStop = False
        Me.grpShelf.Text = "Shelves"
        '
        'cobShelfHeight
        '
        Me.cobShelfHeight.FormattingEnabled = True
        Me.cobShelfHeight.Location = New System.Drawing.Point(71, 46)
        Me.cobShelfHeight.Name = "cobShelfHeight"
        Me.cobShelfHeight.Size = New System.Drawing.Size(166, 21)
        Me.cobShelfHeight.TabIndex = 28
        Me.cobShelfHeight.TabStop = False
        '
        'cobShelfOptions
        '
        Me.cobShelfOptions.FormattingEnabled = True
        Me.cobShelfOptions.Items.AddRange(New Object() {"Glass", "Veneer", "Laminate"})
        Me.cobShelfOptions.Location = New System.Drawing.Point(71, 19)
        Me.cobShelfOptions.Name = "cobShelfOptions"
        Me.cobShelfOptions.Size = New System.Drawing.Size(166, 21)
        Me.cobShelfOptions.TabIndex = 0
        Me.cobShelfOptions.TabStop = False
        Me.cobShelfOptions.Text = "Veneer"
        '
        'lblHeight
        '
        Me.lblHeight.AutoSize = True
        Me.lblHeight.Location = New System.Drawing.Point(6, 47)
        Me.lblHeight.Name = "lblHeight"
        Me.lblHeight.Size = New System.Drawing.Size(59, 13)
        Me.lblHeight.TabIndex = 29
        Me.lblHeight.Text = "Thickness:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Surface:"
        '
        'grpDoor
        '
        Me.grpDoor.BackColor = System.Drawing.Color.Transparent
        Me.grpDoor.Controls.Add(Me.grpDoorSets)
        Me.grpDoor.Controls.Add(Me.cobShelfDoor)
        Me.grpDoor.Controls.Add(Me.Label3)
        Me.grpDoor.Location = New System.Drawing.Point(1, 3)
        Me.grpDoor.Name = "grpDoor"
        Me.grpDoor.Size = New System.Drawing.Size(251, 112)
        Me.grpDoor.TabIndex = 24
        Me.grpDoor.TabStop = False
        Me.grpDoor.Text = "Door Options"
        '
        'grpDoorSets
        '
        Me.grpDoorSets.Controls.Add(Me.chkLock)
        Me.grpDoorSets.Controls.Add(Me.optDoorHalfWidth)
        Me.grpDoorSets.Controls.Add(Me.optDoor24)
        Me.grpDoorSets.Location = New System.Drawing.Point(9, 48)
        Me.grpDoorSets.Name = "grpDoorSets"
        Me.grpDoorSets.Size = New System.Drawing.Size(227, 58)
        Me.grpDoorSets.TabIndex = 32
        Me.grpDoorSets.TabStop = False
        Me.grpDoorSets.Text = "Size / Luck"
        '
        'chkLock
        '
        Me.chkLock.AutoSize = True
        Me.chkLock.Location = New System.Drawing.Point(126, 20)
        Me.chkLock.Name = "chkLock"
        Me.chkLock.Size = New System.Drawing.Size(75, 17)
        Me.chkLock.TabIndex = 23
        Me.chkLock.TabStop = False
        Me.chkLock.Text = "Add  Lock"
        Me.chkLock.UseVisualStyleBackColor = True
        '
        'optDoorHalfWidth
        '
        Me.optDoorHalfWidth.AutoSize = True
        Me.optDoorHalfWidth.Location = New System.Drawing.Point(8, 38)
        Me.optDoorHalfWidth.Name = "optDoorHalfWidth"
        Me.optDoorHalfWidth.Size = New System.Drawing.Size(102, 17)
        Me.optDoorHalfWidth.TabIndex = 34
        Me.optDoorHalfWidth.Text = "1/2 Widths Sets"
        Me.optDoorHalfWidth.UseVisualStyleBackColor = True
        '
        'optDoor24
        '
        Me.optDoor24.AutoSize = True
        Me.optDoor24.Checked = True
        Me.optDoor24.Location = New System.Drawing.Point(8, 19)
        Me.optDoor24.Name = "optDoor24"
        Me.optDoor24.Size = New System.Drawing.Size(102, 17)
        Me.optDoor24.TabIndex = 33
        Me.optDoor24.TabStop = True
        Me.optDoor24.Text = "24"" Widths Sets"
        Me.optDoor24.UseVisualStyleBackColor = True
        '
        'cobShelfDoor
        '
        Me.cobShelfDoor.FormattingEnabled = True
        Me.cobShelfDoor.Items.AddRange(New Object() {"None", "Glass", "Veneer", "Laminate"})
        Me.cobShelfDoor.Location = New System.Drawing.Point(71, 21)
        Me.cobShelfDoor.Name = "cobShelfDoor"
        Me.cobShelfDoor.Size = New System.Drawing.Size(165, 21)
        Me.cobShelfDoor.TabIndex = 32
        Me.cobShelfDoor.TabStop = False
        Me.cobShelfDoor.Text = "None"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "Doors:"
        '
        'grpBacker
        '
        Me.grpBacker.Controls.Add(Me.cobBackers)
        Me.grpBacker.Controls.Add(Me.Label4)
        Me.grpBacker.Location = New System.Drawing.Point(1, 120)
        Me.grpBacker.Name = "grpBacker"
        Me.grpBacker.Size = New System.Drawing.Size(251, 44)
        Me.grpBacker.TabIndex = 27
        Me.grpBacker.TabStop = False
        Me.grpBacker.Text = "Backer Options"
        '
        'cobBackers
        '
        Me.cobBackers.FormattingEnabled = True
        Me.cobBackers.Items.AddRange(New Object() {"None", "Veneer", "Laminate", "Glass"})
        Me.cobBackers.Location = New System.Drawing.Point(71, 19)
        Me.cobBackers.Name = "cobBackers"
        Me.cobBackers.Size = New System.Drawing.Size(165, 21)
        Me.cobBackers.TabIndex = 34
        Me.cobBackers.TabStop = False
        Me.cobBackers.Text = "None"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Backers:"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(-7, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(290, 1)
        Me.Label5.TabIndex = 31
        '
        'bntCancel
        '
        Me.bntCancel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.bntCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bntCancel.Location = New System.Drawing.Point(163, 8)
        Me.bntCancel.Name = "bntCancel"
        Me.bntCancel.Size = New System.Drawing.Size(64, 20)
        Me.bntCancel.TabIndex = 2
        Me.bntCancel.Text = "Cancel"
        Me.bntCancel.UseVisualStyleBackColor = True
        '
        'chkShowDialog
        '
        Me.chkShowDialog.AutoSize = True
        Me.chkShowDialog.Checked = True
        Me.chkShowDialog.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowDialog.Location = New System.Drawing.Point(8, 398)
        Me.chkShowDialog.Name = "chkShowDialog"
        Me.chkShowDialog.Size = New System.Drawing.Size(184, 17)
        Me.chkShowDialog.TabIndex = 30
        Me.chkShowDialog.TabStop = False
        Me.chkShowDialog.Text = "Do not show this dialog next time."
        Me.chkShowDialog.UseVisualStyleBackColor = True
        Me.chkShowDialog.Visible = False
        '
        'bntOk
        '
        Me.bntOk.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.bntOk.Location = New System.Drawing.Point(46, 8)
        Me.bntOk.Name = "bntOk"
        Me.bntOk.Size = New System.Drawing.Size(64, 20)
        Me.bntOk.TabIndex = 1
        Me.bntOk.Text = "Ok"
        Me.bntOk.UseVisualStyleBackColor = True
        '
        'pnlOptions
        '
        Me.pnlOptions.Controls.Add(Me.pnlOK)
        Me.pnlOptions.Controls.Add(Me.grpBacker)
        Me.pnlOptions.Controls.Add(Me.grpDoor)
        Me.pnlOptions.Controls.Add(Me.grpCredenzaSurfaceHeight)
        Me.pnlOptions.Location = New System.Drawing.Point(5, 93)
        Me.pnlOptions.Name = "pnlOptions"
        Me.pnlOptions.Size = New System.Drawing.Size(264, 299)
        Me.pnlOptions.TabIndex = 32
        '
        'pnlOK
        '
        Me.pnlOK.Controls.Add(Me.Label5)
        Me.pnlOK.Controls.Add(Me.bntOk)
        Me.pnlOK.Controls.Add(Me.bntCancel)
        Me.pnlOK.Location = New System.Drawing.Point(-7, 175)
        Me.pnlOK.Name = "pnlOK"
        Me.pnlOK.Size = New System.Drawing.Size(259, 53)
        Me.pnlOK.TabIndex = 33
        '
        'grpCredenzaSurfaceHeight
        '
        Me.grpCredenzaSurfaceHeight.BackColor = System.Drawing.Color.Transparent
        Me.grpCredenzaSurfaceHeight.Controls.Add(Me.grpGrommet)
        Me.grpCredenzaSurfaceHeight.Controls.Add(Me.cobCredenzaSurfaceHeight)
        Me.grpCredenzaSurfaceHeight.Controls.Add(Me.Label6)
        Me.grpCredenzaSurfaceHeight.Location = New System.Drawing.Point(1, 3)
        Me.grpCredenzaSurfaceHeight.Name = "grpCredenzaSurfaceHeight"
        Me.grpCredenzaSurfaceHeight.Size = New System.Drawing.Size(251, 100)
        Me.grpCredenzaSurfaceHeight.TabIndex = 33
        Me.grpCredenzaSurfaceHeight.TabStop = False
        Me.grpCredenzaSurfaceHeight.Text = "Options"
        '
        'grpGrommet
        '
        Me.grpGrommet.Controls.Add(Me.optNoGrommet)
        Me.grpGrommet.Controls.Add(Me.optGrommet)
        Me.grpGrommet.Location = New System.Drawing.Point(9, 44)
        Me.grpGrommet.Name = "grpGrommet"
        Me.grpGrommet.Size = New System.Drawing.Size(227, 41)
        Me.grpGrommet.TabIndex = 37
        Me.grpGrommet.TabStop = False
        Me.grpGrommet.Text = "Grommet"
        '
        'optNoGrommet
        '
        Me.optNoGrommet.AutoSize = True
        Me.optNoGrommet.Checked = True
        Me.optNoGrommet.Location = New System.Drawing.Point(8, 19)
        Me.optNoGrommet.Name = "optNoGrommet"
        Me.optNoGrommet.Size = New System.Drawing.Size(84, 17)
        Me.optNoGrommet.TabIndex = 35
        Me.optNoGrommet.TabStop = True
        Me.optNoGrommet.Text = "No Grommet"
        Me.optNoGrommet.UseVisualStyleBackColor = True
        '
        'optGrommet
        '
        Me.optGrommet.AutoSize = True
        Me.optGrommet.Location = New System.Drawing.Point(126, 19)
        Me.optGrommet.Name = "optGrommet"
        Me.optGrommet.Size = New System.Drawing.Size(67, 17)
        Me.optGrommet.TabIndex = 36
        Me.optGrommet.Text = "Grommet"
        Me.optGrommet.UseVisualStyleBackColor = True
        '
        'cobCredenzaSurfaceHeight
        '
        Me.cobCredenzaSurfaceHeight.FormattingEnabled = True
        Me.cobCredenzaSurfaceHeight.Items.AddRange(New Object() {"25.5 inch", "29 inch", "30 inch"})
        Me.cobCredenzaSurfaceHeight.Location = New System.Drawing.Point(76, 17)
        Me.cobCredenzaSurfaceHeight.Name = "cobCredenzaSurfaceHeight"
        Me.cobCredenzaSurfaceHeight.Size = New System.Drawing.Size(161, 21)
        Me.cobCredenzaSurfaceHeight.TabIndex = 32
        Me.cobCredenzaSurfaceHeight.TabStop = False
        Me.cobCredenzaSurfaceHeight.Text = "25.5 inch"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 13)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "Mounted at:"
        '
        'frmShelfOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(269, 308)
        Me.ControlBox = False
        Me.Controls.Add(Me.grpShelf)
        Me.Controls.Add(Me.chkShowDialog)
        Me.Controls.Add(Me.pnlOptions)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmShelfOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zalvovex Patterns - Suspended Shelves"
        Me.TopMost = True
        Me.grpShelf.ResumeLayout(False)
        Me.grpShelf.PerformLayout()
        Me.grpDoor.ResumeLayout(False)
        Me.grpDoor.PerformLayout()
        Me.grpDoorSets.ResumeLayout(False)
        Me.grpDoorSets.PerformLayout()
        Me.grpBacker.ResumeLayout(False)
        Me.grpBacker.PerformLayout()
        Me.pnlOptions.ResumeLayout(False)
        Me.pnlOK.ResumeLayout(False)
        Me.grpCredenzaSurfaceHeight.ResumeLayout(False)
        Me.grpCredenzaSurfaceHeight.PerformLayout()
        Me.grpGrommet.ResumeLayout(False)
        Me.grpGrommet.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpShelf As System.Windows.Forms.GroupBox
    Friend WithEvents grpDoor As System.Windows.Forms.GroupBox
    Friend WithEvents grpBacker As System.Windows.Forms.GroupBox
    Friend WithEvents chkLock As System.Windows.Forms.CheckBox
    Friend WithEvents cobShelfHeight As System.Windows.Forms.ComboBox
    Friend WithEvents cobShelfOptions As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblHeight As System.Windows.Forms.Label
    Friend WithEvents cobShelfDoor As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cobBackers As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents bntCancel As System.Windows.Forms.Button
    Friend WithEvents chkShowDialog As System.Windows.Forms.CheckBox
    Friend WithEvents bntOk As System.Windows.Forms.Button
    Friend WithEvents optDoorHalfWidth As System.Windows.Forms.RadioButton
    Friend WithEvents optDoor24 As System.Windows.Forms.RadioButton
    Friend WithEvents grpDoorSets As System.Windows.Forms.GroupBox
    Friend WithEvents pnlOptions As System.Windows.Forms.Panel
    Friend WithEvents grpCredenzaSurfaceHeight As System.Windows.Forms.GroupBox
    Friend WithEvents cobCredenzaSurfaceHeight As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pnlOK As System.Windows.Forms.Panel
    Friend WithEvents optGrommet As System.Windows.Forms.RadioButton
    Friend WithEvents optNoGrommet As System.Windows.Forms.RadioButton
    Friend WithEvents grpGrommet As System.Windows.Forms.GroupBox
End Class
