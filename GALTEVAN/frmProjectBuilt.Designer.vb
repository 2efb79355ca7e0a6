<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmProjectBuilt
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
        Me.components = New System.ComponentModel.Container
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.cmdDesign = New System.Windows.Forms.Button
        Me.cmdPlan = New System.Windows.Forms.Button
        Me.cmdBuild = New System.Windows.Forms.Button
        Me.cmdPlace = New System.Windows.Forms.Button
        Me.cmdAssign = New System.Windows.Forms.Button
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdElevated = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'cmdDesign
        '
        Me.cmdDesign.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDesign.Location = New System.Drawing.Point(267, 110)
        Me.cmdDesign.Name = "cmdDesign"
        Me.cmdDesign.Size = New System.Drawing.Size(65, 25)
        Me.cmdDesign.TabIndex = 13
        Me.cmdDesign.Text = "&Design"
        Me.ToolTip.SetToolTip(Me.cmdDesign, "Design/Edit")
        Me.cmdDesign.UseVisualStyleBackColor = True
        '
        'cmdPlan
        '
        Me.cmdPlan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlan.Location = New System.Drawing.Point(267, 80)
        Me.cmdPlan.Name = "cmdPlan"
        Me.cmdPlan.Size = New System.Drawing.Size(65, 25)
        Me.cmdPlan.TabIndex = 12
        Me.cmdPlan.Text = "P&lan"
        Me.ToolTip.SetToolTip(Me.cmdPlan, "2D Plan")
        Me.cmdPlan.UseVisualStyleBackColor = True
        '
        'cmdBuild
        '
        Me.cmdBuild.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBuild.Location = New System.Drawing.Point(267, 140)
        Me.cmdBuild.Name = "cmdBuild"
        Me.cmdBuild.Size = New System.Drawing.Size(65, 25)
        Me.cmdBuild.TabIndex = 14
        Me.cmdBuild.Text = "&Build"
        Me.ToolTip.SetToolTip(Me.cmdBuild, "Build")
        Me.cmdBuild.UseVisualStyleBackColor = True
        '
        'cmdPlace
        '
        Me.cmdPlace.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlace.Location = New System.Drawing.Point(267, 200)
        Me.cmdPlace.Name = "cmdPlace"
        Me.cmdPlace.Size = New System.Drawing.Size(65, 25)
        Me.cmdPlace.TabIndex = 16
        Me.cmdPlace.Text = "Plac&e"
        Me.ToolTip.SetToolTip(Me.cmdPlace, "Place/Insert")
        Me.cmdPlace.UseVisualStyleBackColor = True
        '
        'cmdAssign
        '
        Me.cmdAssign.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAssign.Location = New System.Drawing.Point(267, 170)
        Me.cmdAssign.Name = "cmdAssign"
        Me.cmdAssign.Size = New System.Drawing.Size(65, 25)
        Me.cmdAssign.TabIndex = 15
        Me.cmdAssign.Text = "&Assign"
        Me.ToolTip.SetToolTip(Me.cmdAssign, "Assign")
        Me.cmdAssign.UseVisualStyleBackColor = True
        '
        'cmdElevated
        '
        Me.cmdElevated.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdElevated.Location = New System.Drawing.Point(267, 230)
        Me.cmdElevated.Name = "cmdElevated"
        Me.cmdElevated.Size = New System.Drawing.Size(65, 25)
        Me.cmdElevated.TabIndex = 17
        Me.cmdElevated.Text = "E&levated"
        Me.cmdElevated.UseVisualStyleBackColor = True
        '
        'frmProjectBuilt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(344, 522)
        Me.Controls.Add(Me.cmdElevated)
        Me.Controls.Add(Me.cmdDesign)
        Me.Controls.Add(Me.cmdPlan)
        Me.Controls.Add(Me.cmdBuild)
        Me.Controls.Add(Me.cmdPlace)
        Me.Controls.Add(Me.cmdAssign)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmProjectBuilt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ProjectPanel"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents cmdDesign As System.Windows.Forms.Button
    Friend WithEvents cmdPlan As System.Windows.Forms.Button
    Friend WithEvents cmdBuild As System.Windows.Forms.Button
    Friend WithEvents cmdPlace As System.Windows.Forms.Button
    Friend WithEvents cmdAssign As System.Windows.Forms.Button
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents cmdElevated As System.Windows.Forms.Button

End Class
