<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMountingOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMountingOptions))
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.fraMounting = New System.Windows.Forms.GroupBox()
        Me.optD = New System.Windows.Forms.RadioButton()
        Me.optV = New System.Windows.Forms.RadioButton()
        Me.optS = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.optSteelTrim = New System.Windows.Forms.RadioButton()
        Me.optAluminumTrim = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.optInsert2 = New System.Windows.Forms.RadioButton()
        Me.optInsert4 = New System.Windows.Forms.RadioButton()
        Me.fraMounting.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(211, 14)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(65, 24)
        Me.cmdCancel.TabIndex = 29
        Me.cmdCancel.Text = "&Close"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(211, 44)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(65, 24)
        Me.cmdOK.TabIndex = 28
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'fraMounting
        '
        Me.fraMounting.BackColor = System.Drawing.SystemColors.Control
        Me.fraMounting.Controls.Add(Me.optD)
        Me.fraMounting.Controls.Add(Me.optV)
        Me.fraMounting.Controls.Add(Me.optS)
        Me.fraMounting.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraMounting.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraMounting.Location = New System.Drawing.Point(6, 4)
        Me.fraMounting.Name = "fraMounting"
        Me.fraMounting.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraMounting.Size = New System.Drawing.Size(199, 80)
        Me.fraMounting.TabIndex = 30
        Me.fraMounting.TabStop = False
        Me.fraMounting.Text = "Mounting Options"
        '
        'optD
        '
        Me.optD.AutoSize = True
        Me.optD.BackColor = System.Drawing.SystemColors.Control
        Me.optD.Cursor = System.Windows.Forms.Cursors.Default
        Me.optD.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optD.Location = New System.Drawing.Point(8, 56)
        Me.optD.Name = "optD"
        Me.optD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optD.Size = New System.Drawing.Size(173, 18)
        Me.optD.TabIndex = 28
        Me.optD.Text = "(D) Variable Height / Both Ends"
        Me.optD.UseVisualStyleBackColor = False
        '
        'optV
        '
        Me.optV.AutoSize = True
        Me.optV.BackColor = System.Drawing.SystemColors.Control
        Me.optV.Checked = True
        Me.optV.Cursor = System.Windows.Forms.Cursors.Default
        Me.optV.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optV.Location = New System.Drawing.Point(8, 36)
        Me.optV.Name = "optV"
        Me.optV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optV.Size = New System.Drawing.Size(166, 18)
        Me.optV.TabIndex = 27
        Me.optV.TabStop = True
        Me.optV.Text = "(V) Variable Height / One End"
        Me.optV.UseVisualStyleBackColor = False
        '
        'optS
        '
        Me.optS.AutoSize = True
        Me.optS.BackColor = System.Drawing.SystemColors.Control
        Me.optS.Cursor = System.Windows.Forms.Cursors.Default
        Me.optS.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optS.Location = New System.Drawing.Point(8, 16)
        Me.optS.Name = "optS"
        Me.optS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optS.Size = New System.Drawing.Size(144, 18)
        Me.optS.TabIndex = 25
        Me.optS.Text = "(S) Same Height / In-Line"
        Me.optS.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.optSteelTrim)
        Me.GroupBox1.Controls.Add(Me.optAluminumTrim)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(6, 90)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1.Size = New System.Drawing.Size(199, 55)
        Me.GroupBox1.TabIndex = 31
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Panel Trim Options"
        '
        'optSteelTrim
        '
        Me.optSteelTrim.AutoSize = True
        Me.optSteelTrim.BackColor = System.Drawing.SystemColors.Control
        Me.optSteelTrim.Checked = True
        Me.optSteelTrim.Cursor = System.Windows.Forms.Cursors.Default
        Me.optSteelTrim.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSteelTrim.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optSteelTrim.Location = New System.Drawing.Point(8, 36)
        Me.optSteelTrim.Name = "optSteelTrim"
        Me.optSteelTrim.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optSteelTrim.Size = New System.Drawing.Size(119, 18)
        Me.optSteelTrim.TabIndex = 27
        Me.optSteelTrim.TabStop = True
        Me.optSteelTrim.Text = "(H) Steel Panel Trim"
        Me.optSteelTrim.UseVisualStyleBackColor = False
        '
        'optAluminumTrim
        '
        Me.optAluminumTrim.AutoSize = True
        Me.optAluminumTrim.BackColor = System.Drawing.SystemColors.Control
        Me.optAluminumTrim.Cursor = System.Windows.Forms.Cursors.Default
        Me.optAluminumTrim.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAluminumTrim.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optAluminumTrim.Location = New System.Drawing.Point(8, 16)
        Me.optAluminumTrim.Name = "optAluminumTrim"
        Me.optAluminumTrim.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optAluminumTrim.Size = New System.Drawing.Size(141, 18)
        Me.optAluminumTrim.TabIndex = 25
        Me.optAluminumTrim.Text = "(A) Aluminum Panel Trim"
        Me.optAluminumTrim.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.optInsert2)
        Me.GroupBox2.Controls.Add(Me.optInsert4)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox2.Location = New System.Drawing.Point(6, 151)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox2.Size = New System.Drawing.Size(199, 55)
        Me.GroupBox2.TabIndex = 32
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Insert Thickness"
        '
        'optInsert2
        '
        Me.optInsert2.AutoSize = True
        Me.optInsert2.BackColor = System.Drawing.SystemColors.Control
        Me.optInsert2.Cursor = System.Windows.Forms.Cursors.Default
        Me.optInsert2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optInsert2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optInsert2.Location = New System.Drawing.Point(8, 36)
        Me.optInsert2.Name = "optInsert2"
        Me.optInsert2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optInsert2.Size = New System.Drawing.Size(94, 18)
        Me.optInsert2.TabIndex = 27
        Me.optInsert2.Text = "(2) 1/2"" (6mm)"
        Me.optInsert2.UseVisualStyleBackColor = False
        '
        'optInsert4
        '
        Me.optInsert4.AutoSize = True
        Me.optInsert4.BackColor = System.Drawing.SystemColors.Control
        Me.optInsert4.Checked = True
        Me.optInsert4.Cursor = System.Windows.Forms.Cursors.Default
        Me.optInsert4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optInsert4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optInsert4.Location = New System.Drawing.Point(8, 16)
        Me.optInsert4.Name = "optInsert4"
        Me.optInsert4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optInsert4.Size = New System.Drawing.Size(94, 18)
        Me.optInsert4.TabIndex = 25
        Me.optInsert4.TabStop = True
        Me.optInsert4.Text = "(4) 1/4"" (6mm)"
        Me.optInsert4.UseVisualStyleBackColor = False
        '
        'frmMountingOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(282, 217)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.fraMounting)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMountingOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frameless Glass"
        Me.TopMost = True
        Me.fraMounting.ResumeLayout(False)
        Me.fraMounting.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents fraMounting As System.Windows.Forms.GroupBox
    Public WithEvents optD As System.Windows.Forms.RadioButton
    Public WithEvents optV As System.Windows.Forms.RadioButton
    Public WithEvents optS As System.Windows.Forms.RadioButton
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents optSteelTrim As System.Windows.Forms.RadioButton
    Public WithEvents optAluminumTrim As System.Windows.Forms.RadioButton
    Public WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents optInsert2 As System.Windows.Forms.RadioButton
    Public WithEvents optInsert4 As System.Windows.Forms.RadioButton
End Class
