Partial Class frmPanelBuilder
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblFram64_4 As System.Windows.Forms.Label
    Friend WithEvents lblFram72_4 As System.Windows.Forms.Label
    Friend WithEvents lblFram80_4 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label29 As System.Windows.Forms.Label
    Public WithEvents Label30 As System.Windows.Forms.Label
    Public WithEvents Label55 As System.Windows.Forms.Label
    Public WithEvents Label56 As System.Windows.Forms.Label
    Public WithEvents Label59 As System.Windows.Forms.Label
    Public WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Tab_Page_4 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Public WithEvents Ex_Markerboard_4 As System.Windows.Forms.Label
    Public WithEvents Ex_Markerboard_3 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Ex_Markerboard_2 As System.Windows.Forms.Label
    Public WithEvents Ex_Markerboard_1 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Tab_Page_8 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage17 As System.Windows.Forms.TabPage
    Public WithEvents Ex_Fabric_10 As System.Windows.Forms.Label
    Public WithEvents Ex_Fabric_9 As System.Windows.Forms.Label
    Public WithEvents Ex_Fabric_8 As System.Windows.Forms.Label
    Public WithEvents Ex_Fabric_7 As System.Windows.Forms.Label
    Public WithEvents Ex_Fabric_6 As System.Windows.Forms.Label
    Public WithEvents Ex_Fabric_5 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents Label28 As System.Windows.Forms.Label
    Public WithEvents Ex_Fabric_4 As System.Windows.Forms.Label
    Public WithEvents Ex_Fabric_3 As System.Windows.Forms.Label
    Public WithEvents Label31 As System.Windows.Forms.Label
    Public WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TabPage18 As System.Windows.Forms.TabPage
    Public WithEvents Ex_Fabric_2 As System.Windows.Forms.Label
    Public WithEvents Ex_Fabric_1 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
End Class
