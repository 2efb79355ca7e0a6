Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    Friend WithEvents Ex_FabHard2 As System.Windows.Forms.PictureBox
    Friend WithEvents Tab_Page4 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Public WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Ex_PortedSlat2 As System.Windows.Forms.PictureBox
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Ex_PortedFab2 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_PortedFab3 As System.Windows.Forms.PictureBox
    Friend WithEvents Tab_Page1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Ex_Fabric1 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Fabric2 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Fabric0 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Fabric3 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Ex_Acoustic2 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Acoustic0 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Acoustic3 As System.Windows.Forms.PictureBox
    Friend WithEvents Tab_Page8 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage18 As System.Windows.Forms.TabPage
    Public WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Ex_OffModularWood0 As System.Windows.Forms.PictureBox
    Public WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Ex_OffModularTrans0 As System.Windows.Forms.PictureBox
    Public WithEvents Label49 As System.Windows.Forms.Label
    Public WithEvents Label50 As System.Windows.Forms.Label
    Public WithEvents Label51 As System.Windows.Forms.Label
    Public WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Ex_OffModularPerfo0 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_OffModularFab0 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_OffModularPnt0 As System.Windows.Forms.PictureBox
End Class
