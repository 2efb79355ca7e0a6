<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOverheadOption
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpCase = New System.Windows.Forms.GroupBox()
        Me.optLaminateCase = New System.Windows.Forms.RadioButton()
        Me.optWoodCase = New System.Windows.Forms.RadioButton()
        Me.grpDoor = New System.Windows.Forms.GroupBox()
        Me.optSteelDoor = New System.Windows.Forms.RadioButton()
        Me.optLaminateDoor = New System.Windows.Forms.RadioButton()
        Me.optWoodDoor = New System.Windows.Forms.RadioButton()
        Me.chkLock = New System.Windows.Forms.CheckBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.grpCase.SuspendLayout()
        Me.grpDoor.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpCase
        '
        Me.grpCase.Controls.Add(Me.optLaminateCase)
        Me.grpCase.Controls.Add(Me.optWoodCase)
        Me.grpCase.Location = New System.Drawing.Point(12, 12)
        Me.grpCase.Size = New System.Drawing.Size(120, 112)
        Me.grpCase.Text = "Case Surface"
        Me.optLaminateCase.Location = New System.Drawing.Point(10, 20)
        Me.optLaminateCase.Size = New System.Drawing.Size(100, 20)
        Me.optLaminateCase.Text = "Laminate"
        Me.optWoodCase.Location = New System.Drawing.Point(10, 44)
        Me.optWoodCase.Size = New System.Drawing.Size(100, 20)
        Me.optWoodCase.Text = "Wood"
        '
        'grpDoor
        '
        Me.grpDoor.Controls.Add(Me.optSteelDoor)
        Me.grpDoor.Controls.Add(Me.optLaminateDoor)
        Me.grpDoor.Controls.Add(Me.optWoodDoor)
        Me.grpDoor.Controls.Add(Me.chkLock)
        Me.grpDoor.Location = New System.Drawing.Point(142, 12)
        Me.grpDoor.Size = New System.Drawing.Size(120, 112)
        Me.grpDoor.Text = "Door Material"
        Me.optSteelDoor.Location = New System.Drawing.Point(10, 20)
        Me.optSteelDoor.Size = New System.Drawing.Size(100, 20)
        Me.optSteelDoor.Text = "Steel"
        Me.optLaminateDoor.Location = New System.Drawing.Point(10, 42)
        Me.optLaminateDoor.Size = New System.Drawing.Size(100, 20)
        Me.optLaminateDoor.Text = "Laminate"
        Me.optWoodDoor.Location = New System.Drawing.Point(10, 64)
        Me.optWoodDoor.Size = New System.Drawing.Size(100, 20)
        Me.optWoodDoor.Text = "Wood"
        Me.chkLock.Location = New System.Drawing.Point(10, 86)
        Me.chkLock.Size = New System.Drawing.Size(100, 20)
        Me.chkLock.Text = "Lock"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(60, 134)
        Me.btnOK.Size = New System.Drawing.Size(67, 23)
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(142, 134)
        Me.btnCancel.Size = New System.Drawing.Size(67, 23)
        Me.btnCancel.Text = "Cancel"
        '
        'frmOverheadOption
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(274, 169)
        Me.Controls.Add(Me.grpCase)
        Me.Controls.Add(Me.grpDoor)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOverheadOption"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Overhead Options"
        Me.TopMost = True
        Me.grpCase.ResumeLayout(False)
        Me.grpDoor.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpCase As System.Windows.Forms.GroupBox
    Friend WithEvents optLaminateCase As System.Windows.Forms.RadioButton
    Friend WithEvents optWoodCase As System.Windows.Forms.RadioButton
    Friend WithEvents grpDoor As System.Windows.Forms.GroupBox
    Friend WithEvents optSteelDoor As System.Windows.Forms.RadioButton
    Friend WithEvents optLaminateDoor As System.Windows.Forms.RadioButton
    Friend WithEvents optWoodDoor As System.Windows.Forms.RadioButton
    Friend WithEvents chkLock As System.Windows.Forms.CheckBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
