<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HWPAD
    Inherits DragButton.PBDragButton

    'UserControl overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HWPAD))
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.picOption, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picOption
        '
        Me.picOption.Image = CType(resources.GetObject("picOption.Image"), System.Drawing.Image)
        Me.picOption.Location = New System.Drawing.Point(100, 11)
        Me.picOption.Size = New System.Drawing.Size(11, 11)
        '
        'lnTop
        '
        Me.lnTop.Size = New System.Drawing.Size(113, 1)
        '
        'lnRight
        '
        Me.lnRight.Location = New System.Drawing.Point(114, 0)
        '
        'lnBottom
        '
        Me.lnBottom.Size = New System.Drawing.Size(114, 1)
        '
        'ToolTip
        '
        Me.ToolTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'HWPAD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Name = "HWPAD"
        Me.Size = New System.Drawing.Size(115, 32)
        CType(Me.picOption, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip

End Class
