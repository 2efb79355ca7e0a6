<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BaseUnit
    Inherits DRATAREN.Storage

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BaseUnit))
        Me.picGanging1 = New System.Windows.Forms.PictureBox()
        Me.picGanging2 = New System.Windows.Forms.PictureBox()
        Me.picError = New System.Windows.Forms.PictureBox()
        CType(Me.picGanging1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGanging2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picError, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picGanging1
        '
        Me.picGanging1.Image = CType(resources.GetObject("picGanging1.Image"), System.Drawing.Image)
        Me.picGanging1.Location = New System.Drawing.Point(-8, 0)
        Me.picGanging1.Name = "picGanging1"
        Me.picGanging1.Size = New System.Drawing.Size(16, 16)
        Me.picGanging1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picGanging1.TabIndex = 2
        Me.picGanging1.TabStop = False
        Me.picGanging1.Visible = False
        '
        'picGanging2
        '
        Me.picGanging2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picGanging2.Image = CType(resources.GetObject("picGanging2.Image"), System.Drawing.Image)
        Me.picGanging2.Location = New System.Drawing.Point(112, 0)
        Me.picGanging2.Name = "picGanging2"
        Me.picGanging2.Size = New System.Drawing.Size(16, 16)
        Me.picGanging2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picGanging2.TabIndex = 1
        Me.picGanging2.TabStop = False
        Me.picGanging2.Visible = False
        '
        'picError
        '
        Me.picError.Image = CType(resources.GetObject("picError.Image"), System.Drawing.Image)
        Me.picError.Location = New System.Drawing.Point(0, 0)
        Me.picError.Name = "picError"
        Me.picError.Size = New System.Drawing.Size(18, 18)
        Me.picError.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picError.TabIndex = 0
        Me.picError.TabStop = False
        Me.picError.Visible = False
        '
        'BaseUnit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.picError)
        Me.Controls.Add(Me.picGanging1)
        Me.Controls.Add(Me.picGanging2)
        Me.Name = "BaseUnit"
        Me.Size = New System.Drawing.Size(120, 62)
        CType(Me.picGanging1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGanging2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picError, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
Friend WithEvents picError As System.Windows.Forms.PictureBox
Friend WithEvents picGanging2 As System.Windows.Forms.PictureBox
Friend WithEvents picGanging1 As System.Windows.Forms.PictureBox

End Class
