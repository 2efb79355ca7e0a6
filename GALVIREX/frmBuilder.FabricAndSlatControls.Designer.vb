Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Ex_Fabric_6 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Fabric_5 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Fabric_4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Ex_Fabric_3 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Fabric_2 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Fabric_1 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Fabric_0 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage26 As System.Windows.Forms.TabPage
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Ex_Technology_1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Ex_Technology_4 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Technology_6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Ex_Technology_3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Ex_Technology_2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Ex_Technology_5 As System.Windows.Forms.PictureBox
    Friend WithEvents Tab_Page2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Ex_Slat_1 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Slat_0 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage21 As System.Windows.Forms.TabPage
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Ex_Slat_Tech1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Ex_Slat_Tech2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
End Class
