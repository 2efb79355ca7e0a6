<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HCPAD
    Inherits DragButton.PBDragButton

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
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lnLeft.SuspendLayout()
        Me.lnTop.SuspendLayout()
        Me.lnRight.SuspendLayout()
        Me.lnBottom.SuspendLayout()
        CType(Me.picOption, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picOption
        '
        Me.picOption.Location = New System.Drawing.Point(100, 5)
        Me.picOption.Size = New System.Drawing.Size(11, 11)
        '
        'lnLeft
        '
        Me.lnLeft.Size = New System.Drawing.Size(1, 23)
        '
        'lnTop
        '
        Me.lnTop.Size = New System.Drawing.Size(113, 1)
        '
        'lnRight
        '
        Me.lnRight.Location = New System.Drawing.Point(114, 0)
        Me.lnRight.Size = New System.Drawing.Size(1, 24)
        '
        'lnBottom
        '
        Me.lnBottom.Location = New System.Drawing.Point(0, 23)
        Me.lnBottom.Size = New System.Drawing.Size(114, 1)
        '
        'ToolTip
        '
        Me.ToolTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'HCPAD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "HCPAD"
        Me.Size = New System.Drawing.Size(115, 24)
        Me.lnLeft.ResumeLayout(False)
        Me.lnTop.ResumeLayout(False)
        Me.lnRight.ResumeLayout(False)
        Me.lnBottom.ResumeLayout(False)
        CType(Me.picOption, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip

End Class
