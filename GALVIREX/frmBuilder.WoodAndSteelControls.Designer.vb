Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    Friend WithEvents Ex_Wood_1 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Wood_0 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage22 As System.Windows.Forms.TabPage
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Wood_Tech1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Wood_Tech4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Wood_Tech2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Wood_Tech5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Wood_Tech3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Wood_Tech6 As System.Windows.Forms.PictureBox
    Friend WithEvents Tab_Page12 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Ex_SlidingDoor2 As System.Windows.Forms.PictureBox
    Public WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Ex_SlidingDoor1 As System.Windows.Forms.PictureBox
    Public WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Ex_SlidingDoor0 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelOptions6 As System.Windows.Forms.PictureBox
    Public WithEvents Label53 As System.Windows.Forms.Label
    Public WithEvents Tab_Page10 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage24 As System.Windows.Forms.TabPage
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Ex_Steel3 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Steel2 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Steel1 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Steel0 As System.Windows.Forms.PictureBox
    Friend WithEvents Tab_Page1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Ex_Fabric_8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Ex_Fabric_7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
End Class
