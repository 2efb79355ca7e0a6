<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPowerLocation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPowerLocation))
        Me.optNoneAccess = New System.Windows.Forms.RadioButton()
        Me.optBaseAccess = New System.Windows.Forms.RadioButton()
        Me.optBaseReceptacleOut = New System.Windows.Forms.RadioButton()
        Me.optDeskreceptacleOut = New System.Windows.Forms.RadioButton()
        Me.optBaseReceptacleInside = New System.Windows.Forms.RadioButton()
        Me.optDeskReceptacleInside = New System.Windows.Forms.RadioButton()
        Me.optBaseReceptacleBoth = New System.Windows.Forms.RadioButton()
        Me.optDeskReceptacleBoth = New System.Windows.Forms.RadioButton()
        Me.grpPower = New System.Windows.Forms.GroupBox()
        Me.optChicagoPower = New System.Windows.Forms.RadioButton()
        Me.optNonePower = New System.Windows.Forms.RadioButton()
        Me.opt3Circuit = New System.Windows.Forms.RadioButton()
        Me.opt4Circuit = New System.Windows.Forms.RadioButton()
        Me.grpLocation = New System.Windows.Forms.GroupBox()
        Me.bntCancel = New System.Windows.Forms.Button()
        Me.bntOK = New System.Windows.Forms.Button()
        Me.grpPower.SuspendLayout()
        Me.grpLocation.SuspendLayout()
        Me.SuspendLayout()
        '
        'optNoneAccess
        '
        Me.optNoneAccess.AutoSize = True
        Me.optNoneAccess.Enabled = False
        Me.optNoneAccess.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNoneAccess.ForeColor = System.Drawing.Color.Black
        Me.optNoneAccess.Location = New System.Drawing.Point(7, 19)
        Me.optNoneAccess.Name = "optNoneAccess"
        Me.optNoneAccess.Size = New System.Drawing.Size(50, 18)
        Me.optNoneAccess.TabIndex = 0
        Me.optNoneAccess.Text = "None"
        Me.optNoneAccess.UseVisualStyleBackColor = True
        '
        'optBaseAccess
        '
        Me.optBaseAccess.AutoSize = True
        Me.optBaseAccess.Checked = True
        Me.optBaseAccess.Enabled = False
        Me.optBaseAccess.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBaseAccess.ForeColor = System.Drawing.Color.Black
        Me.optBaseAccess.Location = New System.Drawing.Point(7, 43)
        Me.optBaseAccess.Name = "optBaseAccess"
        Me.optBaseAccess.Size = New System.Drawing.Size(157, 18)
        Me.optBaseAccess.TabIndex = 1
        Me.optBaseAccess.TabStop = True
        Me.optBaseAccess.Text = "Vertical Base Access Door"
        Me.optBaseAccess.UseVisualStyleBackColor = True
        '
        'optBaseReceptacleOut
        '
        Me.optBaseReceptacleOut.AutoSize = True
        Me.optBaseReceptacleOut.Enabled = False
        Me.optBaseReceptacleOut.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBaseReceptacleOut.ForeColor = System.Drawing.Color.Black
        Me.optBaseReceptacleOut.Location = New System.Drawing.Point(7, 67)
        Me.optBaseReceptacleOut.Name = "optBaseReceptacleOut"
        Me.optBaseReceptacleOut.Size = New System.Drawing.Size(138, 18)
        Me.optBaseReceptacleOut.TabIndex = 6
        Me.optBaseReceptacleOut.Text = "Vertical Base (Outside)"
        Me.optBaseReceptacleOut.UseVisualStyleBackColor = True
        '
        'optDeskreceptacleOut
        '
        Me.optDeskreceptacleOut.AutoSize = True
        Me.optDeskreceptacleOut.Enabled = False
        Me.optDeskreceptacleOut.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDeskreceptacleOut.ForeColor = System.Drawing.Color.Black
        Me.optDeskreceptacleOut.Location = New System.Drawing.Point(7, 91)
        Me.optDeskreceptacleOut.Name = "optDeskreceptacleOut"
        Me.optDeskreceptacleOut.Size = New System.Drawing.Size(137, 18)
        Me.optDeskreceptacleOut.TabIndex = 7
        Me.optDeskreceptacleOut.Text = "Vertical Desk (Outside)"
        Me.optDeskreceptacleOut.UseVisualStyleBackColor = True
        '
        'optBaseReceptacleInside
        '
        Me.optBaseReceptacleInside.AutoSize = True
        Me.optBaseReceptacleInside.Enabled = False
        Me.optBaseReceptacleInside.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBaseReceptacleInside.ForeColor = System.Drawing.Color.Black
        Me.optBaseReceptacleInside.Location = New System.Drawing.Point(181, 19)
        Me.optBaseReceptacleInside.Name = "optBaseReceptacleInside"
        Me.optBaseReceptacleInside.Size = New System.Drawing.Size(129, 18)
        Me.optBaseReceptacleInside.TabIndex = 2
        Me.optBaseReceptacleInside.Text = "Vertical Base (Inside)"
        Me.optBaseReceptacleInside.UseVisualStyleBackColor = True
        '
        'optDeskReceptacleInside
        '
        Me.optDeskReceptacleInside.AutoSize = True
        Me.optDeskReceptacleInside.Enabled = False
        Me.optDeskReceptacleInside.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDeskReceptacleInside.ForeColor = System.Drawing.Color.Black
        Me.optDeskReceptacleInside.Location = New System.Drawing.Point(181, 43)
        Me.optDeskReceptacleInside.Name = "optDeskReceptacleInside"
        Me.optDeskReceptacleInside.Size = New System.Drawing.Size(128, 18)
        Me.optDeskReceptacleInside.TabIndex = 3
        Me.optDeskReceptacleInside.Text = "Vertical Desk (Inside)"
        Me.optDeskReceptacleInside.UseVisualStyleBackColor = True
        '
        'optBaseReceptacleBoth
        '
        Me.optBaseReceptacleBoth.AutoSize = True
        Me.optBaseReceptacleBoth.Enabled = False
        Me.optBaseReceptacleBoth.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBaseReceptacleBoth.ForeColor = System.Drawing.Color.Black
        Me.optBaseReceptacleBoth.Location = New System.Drawing.Point(181, 67)
        Me.optBaseReceptacleBoth.Name = "optBaseReceptacleBoth"
        Me.optBaseReceptacleBoth.Size = New System.Drawing.Size(165, 18)
        Me.optBaseReceptacleBoth.TabIndex = 4
        Me.optBaseReceptacleBoth.Text = "Vertical Base (Back-to-back)"
        Me.optBaseReceptacleBoth.UseVisualStyleBackColor = True
        '
        'optDeskReceptacleBoth
        '
        Me.optDeskReceptacleBoth.AutoSize = True
        Me.optDeskReceptacleBoth.Enabled = False
        Me.optDeskReceptacleBoth.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDeskReceptacleBoth.ForeColor = System.Drawing.Color.Black
        Me.optDeskReceptacleBoth.Location = New System.Drawing.Point(181, 91)
        Me.optDeskReceptacleBoth.Name = "optDeskReceptacleBoth"
        Me.optDeskReceptacleBoth.Size = New System.Drawing.Size(164, 18)
        Me.optDeskReceptacleBoth.TabIndex = 5
        Me.optDeskReceptacleBoth.Text = "Vertical Desk (Back-to-back)"
        Me.optDeskReceptacleBoth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optDeskReceptacleBoth.UseVisualStyleBackColor = True
        '
        'grpPower
        '
        Me.grpPower.Controls.Add(Me.optChicagoPower)
        Me.grpPower.Controls.Add(Me.optNonePower)
        Me.grpPower.Location = New System.Drawing.Point(12, 12)
        Me.grpPower.Name = "grpPower"
        Me.grpPower.Size = New System.Drawing.Size(353, 47)
        Me.grpPower.TabIndex = 29
        Me.grpPower.TabStop = False
        Me.grpPower.Text = "Power Options"
        '
        'optChicagoPower
        '
        Me.optChicagoPower.AutoSize = True
        Me.optChicagoPower.ForeColor = System.Drawing.Color.Black
        Me.optChicagoPower.Location = New System.Drawing.Point(181, 19)
        Me.optChicagoPower.Name = "optChicagoPower"
        Me.optChicagoPower.Size = New System.Drawing.Size(67, 17)
        Me.optChicagoPower.TabIndex = 8
        Me.optChicagoPower.Text = "Hardwire"
        Me.optChicagoPower.UseVisualStyleBackColor = True
        '
        'optNonePower
        '
        Me.optNonePower.AutoSize = True
        Me.optNonePower.Checked = True
        Me.optNonePower.ForeColor = System.Drawing.Color.Black
        Me.optNonePower.Location = New System.Drawing.Point(7, 19)
        Me.optNonePower.Name = "optNonePower"
        Me.optNonePower.Size = New System.Drawing.Size(51, 17)
        Me.optNonePower.TabIndex = 6
        Me.optNonePower.TabStop = True
        Me.optNonePower.Text = "None"
        Me.optNonePower.UseVisualStyleBackColor = True
        '
        'opt3Circuit
        '
        Me.opt3Circuit.AutoSize = True
        Me.opt3Circuit.ForeColor = System.Drawing.Color.Black
        Me.opt3Circuit.Location = New System.Drawing.Point(441, 62)
        Me.opt3Circuit.Name = "opt3Circuit"
        Me.opt3Circuit.Size = New System.Drawing.Size(62, 17)
        Me.opt3Circuit.TabIndex = 7
        Me.opt3Circuit.Text = "3-circuit"
        Me.opt3Circuit.UseVisualStyleBackColor = True
        '
        'opt4Circuit
        '
        Me.opt4Circuit.AutoSize = True
        Me.opt4Circuit.ForeColor = System.Drawing.Color.Black
        Me.opt4Circuit.Location = New System.Drawing.Point(441, 31)
        Me.opt4Circuit.Name = "opt4Circuit"
        Me.opt4Circuit.Size = New System.Drawing.Size(62, 17)
        Me.opt4Circuit.TabIndex = 4
        Me.opt4Circuit.Text = "4-circuit"
        Me.opt4Circuit.UseVisualStyleBackColor = True
        '
        'grpLocation
        '
        Me.grpLocation.Controls.Add(Me.optNoneAccess)
        Me.grpLocation.Controls.Add(Me.optBaseAccess)
        Me.grpLocation.Controls.Add(Me.optDeskReceptacleBoth)
        Me.grpLocation.Controls.Add(Me.optBaseReceptacleOut)
        Me.grpLocation.Controls.Add(Me.optBaseReceptacleBoth)
        Me.grpLocation.Controls.Add(Me.optDeskreceptacleOut)
        Me.grpLocation.Controls.Add(Me.optDeskReceptacleInside)
        Me.grpLocation.Controls.Add(Me.optBaseReceptacleInside)
        Me.grpLocation.Location = New System.Drawing.Point(12, 65)
        Me.grpLocation.Name = "grpLocation"
        Me.grpLocation.Size = New System.Drawing.Size(353, 122)
        Me.grpLocation.TabIndex = 30
        Me.grpLocation.TabStop = False
        Me.grpLocation.Text = "Power Locations"
        '
        'bntCancel
        '
        Me.bntCancel.Location = New System.Drawing.Point(249, 196)
        Me.bntCancel.Name = "bntCancel"
        Me.bntCancel.Size = New System.Drawing.Size(75, 25)
        Me.bntCancel.TabIndex = 32
        Me.bntCancel.Text = "Cancel"
        Me.bntCancel.UseVisualStyleBackColor = True
        '
        'bntOK
        '
        Me.bntOK.Location = New System.Drawing.Point(52, 196)
        Me.bntOK.Name = "bntOK"
        Me.bntOK.Size = New System.Drawing.Size(75, 25)
        Me.bntOK.TabIndex = 31
        Me.bntOK.Text = "OK"
        Me.bntOK.UseVisualStyleBackColor = True
        '
        'frmPowerLocation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(376, 233)
        Me.Controls.Add(Me.bntCancel)
        Me.Controls.Add(Me.bntOK)
        Me.Controls.Add(Me.opt3Circuit)
        Me.Controls.Add(Me.grpLocation)
        Me.Controls.Add(Me.opt4Circuit)
        Me.Controls.Add(Me.grpPower)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPowerLocation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Patterns - Power Options / Locations"
        Me.TopMost = True
        Me.grpPower.ResumeLayout(False)
        Me.grpPower.PerformLayout()
        Me.grpLocation.ResumeLayout(False)
        Me.grpLocation.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents optNoneAccess As System.Windows.Forms.RadioButton
    Friend WithEvents optBaseAccess As System.Windows.Forms.RadioButton
    Friend WithEvents optBaseReceptacleOut As System.Windows.Forms.RadioButton
    Friend WithEvents optDeskreceptacleOut As System.Windows.Forms.RadioButton
    Friend WithEvents optBaseReceptacleInside As System.Windows.Forms.RadioButton
    Friend WithEvents optDeskReceptacleInside As System.Windows.Forms.RadioButton
    Friend WithEvents optBaseReceptacleBoth As System.Windows.Forms.RadioButton
    Friend WithEvents optDeskReceptacleBoth As System.Windows.Forms.RadioButton
    Friend WithEvents grpPower As System.Windows.Forms.GroupBox
    Friend WithEvents optChicagoPower As System.Windows.Forms.RadioButton
    Friend WithEvents optNonePower As System.Windows.Forms.RadioButton
    Friend WithEvents opt3Circuit As System.Windows.Forms.RadioButton
    Friend WithEvents opt4Circuit As System.Windows.Forms.RadioButton
    Friend WithEvents grpLocation As System.Windows.Forms.GroupBox
    Friend WithEvents bntCancel As System.Windows.Forms.Button
    Friend WithEvents bntOK As System.Windows.Forms.Button
End Class
