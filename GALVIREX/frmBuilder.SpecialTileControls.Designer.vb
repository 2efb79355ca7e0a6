Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    Friend WithEvents Ex_OpenBaseFrame_0 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_OpenBaseFrame_1 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_OpenBaseFrame_2 As System.Windows.Forms.PictureBox
    Public WithEvents Label68 As System.Windows.Forms.Label
    Public WithEvents Label69 As System.Windows.Forms.Label
    Public WithEvents Label70 As System.Windows.Forms.Label
    Public WithEvents Label71 As System.Windows.Forms.Label
    Public WithEvents Label72 As System.Windows.Forms.Label
    Public WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents TabPage17 As System.Windows.Forms.TabPage
    Friend WithEvents Ex_Special_8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Ex_Special_7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Ex_Special_6 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Special_5 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Special_4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Ex_Special_3 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Special_2 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Special_1 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Special_0 As System.Windows.Forms.PictureBox
    Friend WithEvents Tab_Page4 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Ex_WoodSet_7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Ex_WoodSet_6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Ex_WoodSet_5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Ex_WoodSet_4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Ex_WoodSet_3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
End Class
