<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ctlSizePanel
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlSizePanel))
        Me.picPlusMinus = New System.Windows.Forms.PictureBox()
        CType(Me.picPlusMinus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picPlusMinus
        '
        Me.picPlusMinus.BackColor = System.Drawing.Color.Transparent
        Me.picPlusMinus.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picPlusMinus.Image = CType(resources.GetObject("picPlusMinus.Image"), System.Drawing.Image)
        Me.picPlusMinus.Location = New System.Drawing.Point(0, 2)
        Me.picPlusMinus.Name = "picPlusMinus"
        Me.picPlusMinus.Size = New System.Drawing.Size(16, 12)
        Me.picPlusMinus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picPlusMinus.TabIndex = 0
        Me.picPlusMinus.TabStop = False
        '
        'SizePanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.picPlusMinus)
        Me.DoubleBuffered = True
        Me.Name = "SizePanel"
        Me.Size = New System.Drawing.Size(257, 176)
        CType(Me.picPlusMinus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents picPlusMinus As System.Windows.Forms.PictureBox

#End Region

End Class
