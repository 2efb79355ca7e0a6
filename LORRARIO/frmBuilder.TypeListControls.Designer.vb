Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblFrame1PN As System.Windows.Forms.Label
    Friend WithEvents TabG_11 As System.Windows.Forms.RadioButton
    Friend WithEvents TabG_2 As System.Windows.Forms.RadioButton
    Friend WithEvents TabG_1 As System.Windows.Forms.RadioButton
    Friend WithEvents TabG_9 As System.Windows.Forms.RadioButton
    Friend WithEvents TabG_6 As System.Windows.Forms.RadioButton
    Friend WithEvents txtPanelTypeDescription As System.Windows.Forms.TextBox
    Friend WithEvents lstTypesList As System.Windows.Forms.ListBox
    Friend WithEvents cboTypes As System.Windows.Forms.ComboBox
    Friend WithEvents TabG_7 As System.Windows.Forms.RadioButton
    Friend WithEvents TabG_5 As System.Windows.Forms.RadioButton
    Friend WithEvents TabG_4 As System.Windows.Forms.RadioButton
    Friend WithEvents TabG_0 As System.Windows.Forms.RadioButton
    Friend WithEvents TabG_10 As System.Windows.Forms.RadioButton
    Friend WithEvents TabG_8 As System.Windows.Forms.RadioButton
    Friend WithEvents TabG_3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabG_12 As System.Windows.Forms.RadioButton
    Friend WithEvents Tab_Page9 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label

    Friend WithEvents Ex_Monolithic7 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Monolithic5 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Monolithic4 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Monolithic6 As System.Windows.Forms.PictureBox
    Friend WithEvents Tab_Page10 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage16 As System.Windows.Forms.TabPage
    Public WithEvents Label47 As System.Windows.Forms.Label
    Public WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Ex_Slat2 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Slat3 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage17 As System.Windows.Forms.TabPage
    Public WithEvents Label45 As System.Windows.Forms.Label
End Class
