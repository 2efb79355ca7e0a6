<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions_Panel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions_Panel))
        Me.chkDisplayWindow = New System.Windows.Forms.CheckBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.fraTopCap = New System.Windows.Forms.GroupBox
        Me.optTopCap_Wood = New System.Windows.Forms.RadioButton
        Me.optTopCap_PaintedGrooved = New System.Windows.Forms.RadioButton
        Me.optTopCap_Standard = New System.Windows.Forms.RadioButton
        Me.optTopCap_None = New System.Windows.Forms.RadioButton
        Me.cboBaseRacewayPower = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboNoBaseRacewayCove = New System.Windows.Forms.ComboBox
        Me.fraDoorSwing = New System.Windows.Forms.GroupBox
        Me.optLeftSwing = New System.Windows.Forms.RadioButton
        Me.optRightSwing = New System.Windows.Forms.RadioButton
        Me.fraDoorHardware = New System.Windows.Forms.GroupBox
        Me.optLever = New System.Windows.Forms.RadioButton
        Me.optKnob = New System.Windows.Forms.RadioButton
        Me.fraSurface = New System.Windows.Forms.GroupBox
        Me.optWood = New System.Windows.Forms.RadioButton
        Me.optLaminate = New System.Windows.Forms.RadioButton
        Me.pnlPower = New System.Windows.Forms.Panel
        Me.fraTopCap.SuspendLayout()
        Me.fraDoorSwing.SuspendLayout()
        Me.fraDoorHardware.SuspendLayout()
        Me.fraSurface.SuspendLayout()
        Me.pnlPower.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkDisplayWindow
        '
        Me.chkDisplayWindow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkDisplayWindow.BackColor = System.Drawing.SystemColors.Control
        Me.chkDisplayWindow.Checked = True
        Me.chkDisplayWindow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDisplayWindow.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDisplayWindow.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDisplayWindow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisplayWindow.Location = New System.Drawing.Point(7, 164)
        Me.chkDisplayWindow.Name = "chkDisplayWindow"
        Me.chkDisplayWindow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDisplayWindow.Size = New System.Drawing.Size(161, 25)
        Me.chkDisplayWindow.TabIndex = 11
        Me.chkDisplayWindow.TabStop = False
        Me.chkDisplayWindow.Text = "Always show this window"
        Me.chkDisplayWindow.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(203, 164)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(74, 28)
        Me.cmdCancel.TabIndex = 10
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(283, 164)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(74, 28)
        Me.cmdOK.TabIndex = 9
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'fraTopCap
        '
        Me.fraTopCap.BackColor = System.Drawing.SystemColors.Control
        Me.fraTopCap.Controls.Add(Me.optTopCap_Wood)
        Me.fraTopCap.Controls.Add(Me.optTopCap_PaintedGrooved)
        Me.fraTopCap.Controls.Add(Me.optTopCap_Standard)
        Me.fraTopCap.Controls.Add(Me.optTopCap_None)
        Me.fraTopCap.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraTopCap.ForeColor = System.Drawing.Color.Blue
        Me.fraTopCap.Location = New System.Drawing.Point(7, 5)
        Me.fraTopCap.Name = "fraTopCap"
        Me.fraTopCap.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraTopCap.Size = New System.Drawing.Size(348, 45)
        Me.fraTopCap.TabIndex = 17
        Me.fraTopCap.TabStop = False
        Me.fraTopCap.Text = " Top Cap"
        '
        'optTopCap_Wood
        '
        Me.optTopCap_Wood.AutoSize = True
        Me.optTopCap_Wood.BackColor = System.Drawing.SystemColors.Control
        Me.optTopCap_Wood.Cursor = System.Windows.Forms.Cursors.Default
        Me.optTopCap_Wood.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTopCap_Wood.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optTopCap_Wood.Location = New System.Drawing.Point(275, 17)
        Me.optTopCap_Wood.Name = "optTopCap_Wood"
        Me.optTopCap_Wood.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optTopCap_Wood.Size = New System.Drawing.Size(53, 18)
        Me.optTopCap_Wood.TabIndex = 29
        Me.optTopCap_Wood.Text = "&Wood"
        Me.optTopCap_Wood.UseVisualStyleBackColor = False
        '
        'optTopCap_PaintedGrooved
        '
        Me.optTopCap_PaintedGrooved.AutoSize = True
        Me.optTopCap_PaintedGrooved.BackColor = System.Drawing.SystemColors.Control
        Me.optTopCap_PaintedGrooved.Cursor = System.Windows.Forms.Cursors.Default
        Me.optTopCap_PaintedGrooved.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTopCap_PaintedGrooved.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optTopCap_PaintedGrooved.Location = New System.Drawing.Point(181, 17)
        Me.optTopCap_PaintedGrooved.Name = "optTopCap_PaintedGrooved"
        Me.optTopCap_PaintedGrooved.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optTopCap_PaintedGrooved.Size = New System.Drawing.Size(67, 18)
        Me.optTopCap_PaintedGrooved.TabIndex = 28
        Me.optTopCap_PaintedGrooved.Text = "&Grooved"
        Me.optTopCap_PaintedGrooved.UseVisualStyleBackColor = False
        '
        'optTopCap_Standard
        '
        Me.optTopCap_Standard.AutoSize = True
        Me.optTopCap_Standard.BackColor = System.Drawing.SystemColors.Control
        Me.optTopCap_Standard.Checked = True
        Me.optTopCap_Standard.Cursor = System.Windows.Forms.Cursors.Default
        Me.optTopCap_Standard.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTopCap_Standard.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optTopCap_Standard.Location = New System.Drawing.Point(85, 17)
        Me.optTopCap_Standard.Name = "optTopCap_Standard"
        Me.optTopCap_Standard.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optTopCap_Standard.Size = New System.Drawing.Size(69, 18)
        Me.optTopCap_Standard.TabIndex = 27
        Me.optTopCap_Standard.TabStop = True
        Me.optTopCap_Standard.Text = "&Standard"
        Me.optTopCap_Standard.UseVisualStyleBackColor = False
        '
        'optTopCap_None
        '
        Me.optTopCap_None.AutoSize = True
        Me.optTopCap_None.BackColor = System.Drawing.SystemColors.Control
        Me.optTopCap_None.Cursor = System.Windows.Forms.Cursors.Default
        Me.optTopCap_None.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTopCap_None.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optTopCap_None.Location = New System.Drawing.Point(8, 17)
        Me.optTopCap_None.Name = "optTopCap_None"
        Me.optTopCap_None.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optTopCap_None.Size = New System.Drawing.Size(50, 18)
        Me.optTopCap_None.TabIndex = 25
        Me.optTopCap_None.Text = "&None"
        Me.optTopCap_None.UseVisualStyleBackColor = False
        '
        'cboBaseRacewayPower
        '
        Me.cboBaseRacewayPower.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboBaseRacewayPower.FormattingEnabled = True
        Me.cboBaseRacewayPower.Location = New System.Drawing.Point(0, 25)
        Me.cboBaseRacewayPower.Name = "cboBaseRacewayPower"
        Me.cboBaseRacewayPower.Size = New System.Drawing.Size(346, 21)
        Me.cboBaseRacewayPower.TabIndex = 19
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(0, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Base Raceway Power:"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(0, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(156, 13)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "With out Base Raceway Cover:"
        '
        'cboNoBaseRacewayCove
        '
        Me.cboNoBaseRacewayCove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboNoBaseRacewayCove.FormattingEnabled = True
        Me.cboNoBaseRacewayCove.Location = New System.Drawing.Point(0, 70)
        Me.cboNoBaseRacewayCove.Name = "cboNoBaseRacewayCove"
        Me.cboNoBaseRacewayCove.Size = New System.Drawing.Size(346, 21)
        Me.cboNoBaseRacewayCove.TabIndex = 21
        '
        'fraDoorSwing
        '
        Me.fraDoorSwing.BackColor = System.Drawing.SystemColors.Control
        Me.fraDoorSwing.Controls.Add(Me.optLeftSwing)
        Me.fraDoorSwing.Controls.Add(Me.optRightSwing)
        Me.fraDoorSwing.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraDoorSwing.ForeColor = System.Drawing.Color.Blue
        Me.fraDoorSwing.Location = New System.Drawing.Point(7, 58)
        Me.fraDoorSwing.Name = "fraDoorSwing"
        Me.fraDoorSwing.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraDoorSwing.Size = New System.Drawing.Size(105, 65)
        Me.fraDoorSwing.TabIndex = 23
        Me.fraDoorSwing.TabStop = False
        Me.fraDoorSwing.Text = "Door Swing"
        Me.fraDoorSwing.Visible = False
        '
        'optLeftSwing
        '
        Me.optLeftSwing.AutoSize = True
        Me.optLeftSwing.BackColor = System.Drawing.SystemColors.Control
        Me.optLeftSwing.Checked = True
        Me.optLeftSwing.Cursor = System.Windows.Forms.Cursors.Default
        Me.optLeftSwing.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLeftSwing.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optLeftSwing.Location = New System.Drawing.Point(8, 38)
        Me.optLeftSwing.Name = "optLeftSwing"
        Me.optLeftSwing.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optLeftSwing.Size = New System.Drawing.Size(44, 18)
        Me.optLeftSwing.TabIndex = 27
        Me.optLeftSwing.TabStop = True
        Me.optLeftSwing.Text = "Left"
        Me.optLeftSwing.UseVisualStyleBackColor = False
        '
        'optRightSwing
        '
        Me.optRightSwing.AutoSize = True
        Me.optRightSwing.BackColor = System.Drawing.SystemColors.Control
        Me.optRightSwing.Cursor = System.Windows.Forms.Cursors.Default
        Me.optRightSwing.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRightSwing.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optRightSwing.Location = New System.Drawing.Point(8, 16)
        Me.optRightSwing.Name = "optRightSwing"
        Me.optRightSwing.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optRightSwing.Size = New System.Drawing.Size(49, 18)
        Me.optRightSwing.TabIndex = 25
        Me.optRightSwing.Text = "Right"
        Me.optRightSwing.UseVisualStyleBackColor = False
        '
        'fraDoorHardware
        '
        Me.fraDoorHardware.BackColor = System.Drawing.SystemColors.Control
        Me.fraDoorHardware.Controls.Add(Me.optLever)
        Me.fraDoorHardware.Controls.Add(Me.optKnob)
        Me.fraDoorHardware.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraDoorHardware.ForeColor = System.Drawing.Color.Blue
        Me.fraDoorHardware.Location = New System.Drawing.Point(249, 58)
        Me.fraDoorHardware.Name = "fraDoorHardware"
        Me.fraDoorHardware.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraDoorHardware.Size = New System.Drawing.Size(105, 65)
        Me.fraDoorHardware.TabIndex = 24
        Me.fraDoorHardware.TabStop = False
        Me.fraDoorHardware.Text = "Door Hardware"
        Me.fraDoorHardware.Visible = False
        '
        'optLever
        '
        Me.optLever.AutoSize = True
        Me.optLever.BackColor = System.Drawing.SystemColors.Control
        Me.optLever.Checked = True
        Me.optLever.Cursor = System.Windows.Forms.Cursors.Default
        Me.optLever.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLever.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optLever.Location = New System.Drawing.Point(8, 38)
        Me.optLever.Name = "optLever"
        Me.optLever.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optLever.Size = New System.Drawing.Size(53, 18)
        Me.optLever.TabIndex = 27
        Me.optLever.TabStop = True
        Me.optLever.Text = "Lever"
        Me.optLever.UseVisualStyleBackColor = False
        '
        'optKnob
        '
        Me.optKnob.AutoSize = True
        Me.optKnob.BackColor = System.Drawing.SystemColors.Control
        Me.optKnob.Cursor = System.Windows.Forms.Cursors.Default
        Me.optKnob.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optKnob.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optKnob.Location = New System.Drawing.Point(8, 16)
        Me.optKnob.Name = "optKnob"
        Me.optKnob.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optKnob.Size = New System.Drawing.Size(50, 18)
        Me.optKnob.TabIndex = 25
        Me.optKnob.Text = "Knob"
        Me.optKnob.UseVisualStyleBackColor = False
        '
        'fraSurface
        '
        Me.fraSurface.BackColor = System.Drawing.SystemColors.Control
        Me.fraSurface.Controls.Add(Me.optWood)
        Me.fraSurface.Controls.Add(Me.optLaminate)
        Me.fraSurface.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraSurface.ForeColor = System.Drawing.Color.Blue
        Me.fraSurface.Location = New System.Drawing.Point(128, 58)
        Me.fraSurface.Name = "fraSurface"
        Me.fraSurface.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraSurface.Size = New System.Drawing.Size(105, 65)
        Me.fraSurface.TabIndex = 25
        Me.fraSurface.TabStop = False
        Me.fraSurface.Text = "Surface"
        Me.fraSurface.Visible = False
        '
        'optWood
        '
        Me.optWood.AutoSize = True
        Me.optWood.BackColor = System.Drawing.SystemColors.Control
        Me.optWood.Checked = True
        Me.optWood.Cursor = System.Windows.Forms.Cursors.Default
        Me.optWood.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWood.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optWood.Location = New System.Drawing.Point(8, 38)
        Me.optWood.Name = "optWood"
        Me.optWood.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optWood.Size = New System.Drawing.Size(53, 18)
        Me.optWood.TabIndex = 27
        Me.optWood.TabStop = True
        Me.optWood.Text = "Wood"
        Me.optWood.UseVisualStyleBackColor = False
        '
        'optLaminate
        '
        Me.optLaminate.AutoSize = True
        Me.optLaminate.BackColor = System.Drawing.SystemColors.Control
        Me.optLaminate.Cursor = System.Windows.Forms.Cursors.Default
        Me.optLaminate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLaminate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optLaminate.Location = New System.Drawing.Point(8, 16)
        Me.optLaminate.Name = "optLaminate"
        Me.optLaminate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optLaminate.Size = New System.Drawing.Size(56, 18)
        Me.optLaminate.TabIndex = 25
        Me.optLaminate.Text = "Laminate"
        Me.optLaminate.UseVisualStyleBackColor = False
        '
        'pnlPower
        '
        Me.pnlPower.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlPower.Controls.Add(Me.Label1)
        Me.pnlPower.Controls.Add(Me.Label2)
        Me.pnlPower.Controls.Add(Me.cboBaseRacewayPower)
        Me.pnlPower.Controls.Add(Me.cboNoBaseRacewayCove)
        Me.pnlPower.Location = New System.Drawing.Point(7, 58)
        Me.pnlPower.Name = "pnlPower"
        Me.pnlPower.Size = New System.Drawing.Size(348, 95)
        Me.pnlPower.TabIndex = 26
        '
        'frmOptions_Panel
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(363, 196)
        Me.Controls.Add(Me.pnlPower)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.chkDisplayWindow)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.fraTopCap)
        Me.Controls.Add(Me.fraSurface)
        Me.Controls.Add(Me.fraDoorHardware)
        Me.Controls.Add(Me.fraDoorSwing)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions_Panel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Panel Options"
        Me.TopMost = True
        Me.fraTopCap.ResumeLayout(False)
        Me.fraTopCap.PerformLayout()
        Me.fraDoorSwing.ResumeLayout(False)
        Me.fraDoorSwing.PerformLayout()
        Me.fraDoorHardware.ResumeLayout(False)
        Me.fraDoorHardware.PerformLayout()
        Me.fraSurface.ResumeLayout(False)
        Me.fraSurface.PerformLayout()
        Me.pnlPower.ResumeLayout(False)
        Me.pnlPower.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents chkDisplayWindow As System.Windows.Forms.CheckBox
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents fraTopCap As System.Windows.Forms.GroupBox
    Public WithEvents optTopCap_Standard As System.Windows.Forms.RadioButton
    Public WithEvents optTopCap_None As System.Windows.Forms.RadioButton
    Public WithEvents optTopCap_Wood As System.Windows.Forms.RadioButton
    Public WithEvents optTopCap_PaintedGrooved As System.Windows.Forms.RadioButton
    Friend WithEvents cboBaseRacewayPower As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboNoBaseRacewayCove As System.Windows.Forms.ComboBox
    Public WithEvents fraDoorSwing As System.Windows.Forms.GroupBox
    Public WithEvents optLeftSwing As System.Windows.Forms.RadioButton
    Public WithEvents optRightSwing As System.Windows.Forms.RadioButton
    Public WithEvents fraDoorHardware As System.Windows.Forms.GroupBox
    Public WithEvents optLever As System.Windows.Forms.RadioButton
    Public WithEvents optKnob As System.Windows.Forms.RadioButton
    Public WithEvents fraSurface As System.Windows.Forms.GroupBox
    Public WithEvents optWood As System.Windows.Forms.RadioButton
    Public WithEvents optLaminate As System.Windows.Forms.RadioButton
    Friend WithEvents pnlPower As System.Windows.Forms.Panel

End Class
