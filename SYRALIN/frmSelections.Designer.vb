<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelections
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblType = New System.Windows.Forms.Label()
        Me.lblWidth = New System.Windows.Forms.Label()
        Me.lblHeight = New System.Windows.Forms.Label()
        Me.lblDepth = New System.Windows.Forms.Label()
        Me.lblMaterial = New System.Windows.Forms.Label()
        Me.cboType = New System.Windows.Forms.ComboBox()
        Me.cboWidth = New System.Windows.Forms.ComboBox()
        Me.cboHeight = New System.Windows.Forms.ComboBox()
        Me.cboDepth = New System.Windows.Forms.ComboBox()
        Me.cboMaterial = New System.Windows.Forms.ComboBox()
        Me.bntOk = New System.Windows.Forms.Button()
        Me.bntCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'labels
        '
        Me.lblType.Location = New System.Drawing.Point(12, 15)
        Me.lblType.Size = New System.Drawing.Size(70, 15)
        Me.lblType.Text = "Type:"
        Me.lblWidth.Location = New System.Drawing.Point(12, 42)
        Me.lblWidth.Size = New System.Drawing.Size(70, 15)
        Me.lblWidth.Text = "Width:"
        Me.lblHeight.Location = New System.Drawing.Point(12, 69)
        Me.lblHeight.Size = New System.Drawing.Size(70, 15)
        Me.lblHeight.Text = "Height:"
        Me.lblDepth.Location = New System.Drawing.Point(12, 96)
        Me.lblDepth.Size = New System.Drawing.Size(70, 15)
        Me.lblDepth.Text = "Depth:"
        Me.lblMaterial.Location = New System.Drawing.Point(12, 123)
        Me.lblMaterial.Size = New System.Drawing.Size(70, 15)
        Me.lblMaterial.Text = "Material:"
        '
        'combos
        '
        Me.cboType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboType.Location = New System.Drawing.Point(88, 12)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(140, 21)
        Me.cboWidth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWidth.Location = New System.Drawing.Point(88, 39)
        Me.cboWidth.Name = "cboWidth"
        Me.cboWidth.Size = New System.Drawing.Size(140, 21)
        Me.cboHeight.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHeight.Location = New System.Drawing.Point(88, 66)
        Me.cboHeight.Name = "cboHeight"
        Me.cboHeight.Size = New System.Drawing.Size(140, 21)
        Me.cboDepth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDepth.Items.AddRange(New Object() {"22", "42"})
        Me.cboDepth.Location = New System.Drawing.Point(88, 93)
        Me.cboDepth.Name = "cboDepth"
        Me.cboDepth.Size = New System.Drawing.Size(140, 21)
        Me.cboMaterial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMaterial.Items.AddRange(New Object() {"Veneer", "Laminate"})
        Me.cboMaterial.Location = New System.Drawing.Point(88, 120)
        Me.cboMaterial.Name = "cboMaterial"
        Me.cboMaterial.Size = New System.Drawing.Size(140, 21)
        '
        'bntOk
        '
        Me.bntOk.Location = New System.Drawing.Point(72, 153)
        Me.bntOk.Name = "bntOk"
        Me.bntOk.Size = New System.Drawing.Size(75, 23)
        Me.bntOk.Text = "Ok"
        '
        'bntCancel
        '
        Me.bntCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bntCancel.Location = New System.Drawing.Point(153, 153)
        Me.bntCancel.Name = "bntCancel"
        Me.bntCancel.Size = New System.Drawing.Size(75, 23)
        Me.bntCancel.Text = "Cancel"
        '
        'frmSelections
        '
        Me.AcceptButton = Me.bntOk
        Me.CancelButton = Me.bntCancel
        Me.ClientSize = New System.Drawing.Size(240, 188)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblType, Me.lblWidth, Me.lblHeight, Me.lblDepth, Me.lblMaterial, _
            Me.cboType, Me.cboWidth, Me.cboHeight, Me.cboDepth, Me.cboMaterial, Me.bntOk, Me.bntCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelections"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Zalvovex Patterns - Case"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents lblWidth As System.Windows.Forms.Label
    Friend WithEvents lblHeight As System.Windows.Forms.Label
    Friend WithEvents lblDepth As System.Windows.Forms.Label
    Friend WithEvents lblMaterial As System.Windows.Forms.Label
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents cboWidth As System.Windows.Forms.ComboBox
    Friend WithEvents cboHeight As System.Windows.Forms.ComboBox
    Friend WithEvents cboDepth As System.Windows.Forms.ComboBox
    Friend WithEvents cboMaterial As System.Windows.Forms.ComboBox
    Friend WithEvents bntOk As System.Windows.Forms.Button
    Friend WithEvents bntCancel As System.Windows.Forms.Button
End Class
