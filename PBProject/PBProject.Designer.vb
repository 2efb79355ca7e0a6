<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PBProject
    Inherits System.Windows.Forms.UserControl

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.lblTypes = New System.Windows.Forms.Label()
        Me.lblWidths = New System.Windows.Forms.Label()
        Me.lstTypesBuilt = New System.Windows.Forms.ListBox()
        Me.lstTypeWidths = New System.Windows.Forms.ListBox()
        Me.picPanelType = New System.Windows.Forms.PictureBox()
        Me.cmdNewProject = New System.Windows.Forms.Button()
        Me.cmdOpenProject = New System.Windows.Forms.Button()
        Me.cmdCloseProject = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        CType(Me.picPanelType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblProject
        '
        Me.lblProject.AutoEllipsis = True
        Me.lblProject.Location = New System.Drawing.Point(5, 5)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(245, 15)
        Me.lblProject.Text = "Project: (none)"
        '
        'lblTypes
        '
        Me.lblTypes.Location = New System.Drawing.Point(5, 25)
        Me.lblTypes.Name = "lblTypes"
        Me.lblTypes.Size = New System.Drawing.Size(170, 15)
        Me.lblTypes.Text = "Available Types"
        '
        'lblWidths
        '
        Me.lblWidths.Location = New System.Drawing.Point(180, 25)
        Me.lblWidths.Name = "lblWidths"
        Me.lblWidths.Size = New System.Drawing.Size(68, 15)
        Me.lblWidths.Text = "Widths"
        '
        'lstTypesBuilt
        '
        Me.lstTypesBuilt.Location = New System.Drawing.Point(5, 42)
        Me.lstTypesBuilt.Name = "lstTypesBuilt"
        Me.lstTypesBuilt.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstTypesBuilt.Size = New System.Drawing.Size(170, 184)
        Me.lstTypesBuilt.TabIndex = 0
        '
        'lstTypeWidths
        '
        Me.lstTypeWidths.Location = New System.Drawing.Point(180, 42)
        Me.lstTypeWidths.Name = "lstTypeWidths"
        Me.lstTypeWidths.Size = New System.Drawing.Size(68, 184)
        Me.lstTypeWidths.TabIndex = 1
        '
        'cmdNewProject
        '
        Me.cmdNewProject.Location = New System.Drawing.Point(254, 2)
        Me.cmdNewProject.Name = "cmdNewProject"
        Me.cmdNewProject.Size = New System.Drawing.Size(87, 23)
        Me.cmdNewProject.TabIndex = 2
        Me.cmdNewProject.Text = "&New Project"
        '
        'cmdOpenProject
        '
        Me.cmdOpenProject.Location = New System.Drawing.Point(254, 27)
        Me.cmdOpenProject.Name = "cmdOpenProject"
        Me.cmdOpenProject.Size = New System.Drawing.Size(87, 23)
        Me.cmdOpenProject.TabIndex = 3
        Me.cmdOpenProject.Text = "&Open Project"
        '
        'cmdCloseProject
        '
        Me.cmdCloseProject.Location = New System.Drawing.Point(254, 52)
        Me.cmdCloseProject.Name = "cmdCloseProject"
        Me.cmdCloseProject.Size = New System.Drawing.Size(87, 23)
        Me.cmdCloseProject.TabIndex = 4
        Me.cmdCloseProject.Text = "&Close Project"
        '
        'cmdExit
        '
        Me.cmdExit.Location = New System.Drawing.Point(5, 230)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(65, 23)
        Me.cmdExit.TabIndex = 5
        Me.cmdExit.Text = "E&xit"
        '
        'picPanelType
        '
        Me.picPanelType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPanelType.Location = New System.Drawing.Point(5, 260)
        Me.picPanelType.Name = "picPanelType"
        Me.picPanelType.Size = New System.Drawing.Size(243, 255)
        Me.picPanelType.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'PBProject
        '
        Me.Controls.Add(Me.lblProject)
        Me.Controls.Add(Me.lblTypes)
        Me.Controls.Add(Me.lblWidths)
        Me.Controls.Add(Me.lstTypesBuilt)
        Me.Controls.Add(Me.lstTypeWidths)
        Me.Controls.Add(Me.cmdNewProject)
        Me.Controls.Add(Me.cmdOpenProject)
        Me.Controls.Add(Me.cmdCloseProject)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.picPanelType)
        Me.Name = "PBProject"
        Me.Size = New System.Drawing.Size(344, 522)
        CType(Me.picPanelType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblProject As System.Windows.Forms.Label
    Friend WithEvents lblTypes As System.Windows.Forms.Label
    Friend WithEvents lblWidths As System.Windows.Forms.Label
    Public WithEvents lstTypesBuilt As System.Windows.Forms.ListBox
    Public WithEvents lstTypeWidths As System.Windows.Forms.ListBox
    Friend WithEvents picPanelType As System.Windows.Forms.PictureBox
    Friend WithEvents cmdNewProject As System.Windows.Forms.Button
    Friend WithEvents cmdOpenProject As System.Windows.Forms.Button
    Public WithEvents cmdCloseProject As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button

End Class
