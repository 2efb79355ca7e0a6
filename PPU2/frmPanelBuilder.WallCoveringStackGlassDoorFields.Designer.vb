Partial Class frmPanelBuilder
    Inherits System.Windows.Forms.Form

    Public WithEvents Ex_WallCovering_9 As System.Windows.Forms.Label
    Public WithEvents Ex_WallCovering_8 As System.Windows.Forms.Label
    Public WithEvents Ex_WallCovering_7 As System.Windows.Forms.Label
    Public WithEvents Ex_WallCovering_6 As System.Windows.Forms.Label
    Public WithEvents Ex_WallCovering_5 As System.Windows.Forms.Label
    Public WithEvents Label44 As System.Windows.Forms.Label
    Public WithEvents Label45 As System.Windows.Forms.Label
    Public WithEvents Label46 As System.Windows.Forms.Label
    Public WithEvents Label47 As System.Windows.Forms.Label
    Public WithEvents Label48 As System.Windows.Forms.Label
    Public WithEvents Label49 As System.Windows.Forms.Label
    Public WithEvents Ex_WallCovering_4 As System.Windows.Forms.Label
    Public WithEvents Ex_WallCovering_3 As System.Windows.Forms.Label
    Public WithEvents Label52 As System.Windows.Forms.Label
    Public WithEvents Label53 As System.Windows.Forms.Label
	Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Public WithEvents Ex_WallCovering_2 As System.Windows.Forms.Label
    Public WithEvents Ex_WallCovering_1 As System.Windows.Forms.Label
    Public WithEvents Ex_WallCovering_0 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
	Friend WithEvents Tab_Page_1 As System.Windows.Forms.TabControl
	Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents StackOn_0 As System.Windows.Forms.Label
    Friend WithEvents StackOn_1 As System.Windows.Forms.Label
    Public WithEvents lblStackOnIndicator_1 As System.Windows.Forms.Label
    Public WithEvents Line5_0 As System.Windows.Forms.Label
    Public WithEvents lblComm_4 As System.Windows.Forms.Label
    Public WithEvents lblStackOnIndicator_0 As System.Windows.Forms.Label
    Public WithEvents Line3_0 As System.Windows.Forms.Label
    Public WithEvents Line4_0 As System.Windows.Forms.Label
    Public WithEvents lblComm_36 As System.Windows.Forms.Label
    Public WithEvents lblComm_25 As System.Windows.Forms.Label
	Friend WithEvents Tab_Page_3 As System.Windows.Forms.TabControl
	Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents GlassFrame_2 As System.Windows.Forms.Label
    Friend WithEvents GlassFrame_1 As System.Windows.Forms.Label
    Friend WithEvents GlassFrame_0 As System.Windows.Forms.Label
    Public WithEvents lblComm_0 As System.Windows.Forms.Label
    Public WithEvents lblComm_81 As System.Windows.Forms.Label
	Public WithEvents lblComm_82 As System.Windows.Forms.Label
	Friend WithEvents Tab_Page_2 As System.Windows.Forms.TabControl
	Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Public WithEvents _lblComm_1 As System.Windows.Forms.Label
	Friend WithEvents DoorFrame As System.Windows.Forms.Label
	Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
	
End Class
