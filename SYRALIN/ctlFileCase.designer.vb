<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlFileCase
    Inherits System.Windows.Forms.UserControl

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlFileCase))
        Me.picPower_Back_LL = New System.Windows.Forms.PictureBox()
        Me.picPower_Front_LL = New System.Windows.Forms.PictureBox()
        Me.picPower_Back_RL = New System.Windows.Forms.PictureBox()
        Me.picPower_Front_RL = New System.Windows.Forms.PictureBox()
        CType(Me.picPower_Back_LL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPower_Front_LL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPower_Back_RL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPower_Front_RL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picPower_Back_LL
        '
        Me.picPower_Back_LL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picPower_Back_LL.Image = CType(resources.GetObject("picPower_Back_LL.Image"), System.Drawing.Image)
        Me.picPower_Back_LL.Location = New System.Drawing.Point(3, 38)
        Me.picPower_Back_LL.Name = "picPower_Back_LL"
        Me.picPower_Back_LL.Size = New System.Drawing.Size(8, 21)
        Me.picPower_Back_LL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picPower_Back_LL.TabIndex = 3
        Me.picPower_Back_LL.TabStop = False
        Me.picPower_Back_LL.Visible = False
        '
        'picPower_Front_LL
        '
        Me.picPower_Front_LL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picPower_Front_LL.Image = CType(resources.GetObject("picPower_Front_LL.Image"), System.Drawing.Image)
        Me.picPower_Front_LL.Location = New System.Drawing.Point(13, 55)
        Me.picPower_Front_LL.Name = "picPower_Front_LL"
        Me.picPower_Front_LL.Size = New System.Drawing.Size(8, 21)
        Me.picPower_Front_LL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picPower_Front_LL.TabIndex = 2
        Me.picPower_Front_LL.TabStop = False
        Me.picPower_Front_LL.Visible = False
        '
        'picPower_Back_RL
        '
        Me.picPower_Back_RL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPower_Back_RL.Image = CType(resources.GetObject("picPower_Back_RL.Image"), System.Drawing.Image)
        Me.picPower_Back_RL.Location = New System.Drawing.Point(135, 42)
        Me.picPower_Back_RL.Name = "picPower_Back_RL"
        Me.picPower_Back_RL.Size = New System.Drawing.Size(8, 21)
        Me.picPower_Back_RL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picPower_Back_RL.TabIndex = 1
        Me.picPower_Back_RL.TabStop = False
        Me.picPower_Back_RL.Visible = False
        '
        'picPower_Front_RL
        '
        Me.picPower_Front_RL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPower_Front_RL.Image = CType(resources.GetObject("picPower_Front_RL.Image"), System.Drawing.Image)
        Me.picPower_Front_RL.Location = New System.Drawing.Point(143, 55)
        Me.picPower_Front_RL.Name = "picPower_Front_RL"
        Me.picPower_Front_RL.Size = New System.Drawing.Size(8, 21)
        Me.picPower_Front_RL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picPower_Front_RL.TabIndex = 0
        Me.picPower_Front_RL.TabStop = False
        Me.picPower_Front_RL.Visible = False
        '
        'ctlFileCase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Goldenrod
        Me.Controls.Add(Me.picPower_Back_LL)
        Me.Controls.Add(Me.picPower_Front_LL)
        Me.Controls.Add(Me.picPower_Back_RL)
        Me.Controls.Add(Me.picPower_Front_RL)
        Me.DoubleBuffered = True
        Me.Name = "ctlFileCase"
        Me.Size = New System.Drawing.Size(160, 86)
        CType(Me.picPower_Back_LL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPower_Front_LL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPower_Back_RL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPower_Front_RL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picPower_Front_RL As System.Windows.Forms.PictureBox
    Friend WithEvents picPower_Back_RL As System.Windows.Forms.PictureBox
    Friend WithEvents picPower_Back_LL As System.Windows.Forms.PictureBox
    Private WithEvents picPower_Front_LL As System.Windows.Forms.PictureBox

End Class
