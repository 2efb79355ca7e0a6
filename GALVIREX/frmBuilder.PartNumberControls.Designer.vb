Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Ex_GlassFrame_NRC3 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_GlassFrame_NRC4 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_GlassFrame_NRC2 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_GlassFrame_NRC1 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_GlassFrame_NRC0 As System.Windows.Forms.PictureBox
    Friend WithEvents pnlDesign As System.Windows.Forms.Panel
    Friend WithEvents lblPanelTypeName As System.Windows.Forms.Label
    Friend WithEvents pnlPartnumber0 As System.Windows.Forms.Panel
    Friend WithEvents lblFrame0PN As System.Windows.Forms.Label
    Friend WithEvents lblFrame0OPT As System.Windows.Forms.PictureBox
    Friend WithEvents pnlPartnumber2 As System.Windows.Forms.Panel
    Friend WithEvents lblFrame2OPT As System.Windows.Forms.PictureBox
    Friend WithEvents lblFrame2PN As System.Windows.Forms.Label
    Friend WithEvents pnlPartnumber1 As System.Windows.Forms.Panel
    Friend WithEvents lblFrame1OPT As System.Windows.Forms.PictureBox
    Friend WithEvents lblFrame1PN As System.Windows.Forms.Label
    Friend WithEvents TabG_12 As System.Windows.Forms.RadioButton
    Friend WithEvents TabG_8 As System.Windows.Forms.RadioButton
    Friend WithEvents TabG_3 As System.Windows.Forms.RadioButton
    Friend WithEvents Tab_Page0 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage19 As System.Windows.Forms.TabPage
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Ex_Wood_8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Ex_Wood_7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Ex_Wood_6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Ex_Wood_5 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Wood_4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Ex_Wood_3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Ex_Wood_2 As System.Windows.Forms.PictureBox
End Class
