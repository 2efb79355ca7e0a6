Partial Class frmPanelBuilder
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblFram56_1 As System.Windows.Forms.Label
    Friend WithEvents lblFram32_1 As System.Windows.Forms.Label
    Friend WithEvents lblFram64_1 As System.Windows.Forms.Label
    Friend WithEvents lblFram72_1 As System.Windows.Forms.Label
    Friend WithEvents lblFram80_1 As System.Windows.Forms.Label
    Public WithEvents Label60 As System.Windows.Forms.Label
    Public WithEvents Label61 As System.Windows.Forms.Label
    Public WithEvents Label76 As System.Windows.Forms.Label
    Public WithEvents Label77 As System.Windows.Forms.Label
    Public WithEvents Label78 As System.Windows.Forms.Label
    Public WithEvents Label79 As System.Windows.Forms.Label
    Public WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents lblFram40_2 As System.Windows.Forms.Label
    Friend WithEvents lblFram48_2 As System.Windows.Forms.Label
    Friend WithEvents lblFram56_2 As System.Windows.Forms.Label
    Friend WithEvents lblFram64_2 As System.Windows.Forms.Label
    Friend WithEvents lblFram72_2 As System.Windows.Forms.Label
    Friend WithEvents lblFram80_2 As System.Windows.Forms.Label
    Public WithEvents Label95 As System.Windows.Forms.Label
    Public WithEvents Label96 As System.Windows.Forms.Label
    Public WithEvents Label97 As System.Windows.Forms.Label
    Public WithEvents Label98 As System.Windows.Forms.Label
    Public WithEvents Label99 As System.Windows.Forms.Label
    Public WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents lblFram40_3 As System.Windows.Forms.Label
    Friend WithEvents lblFram48_3 As System.Windows.Forms.Label
    Friend WithEvents lblFram56_3 As System.Windows.Forms.Label
    Friend WithEvents lblFram32_3 As System.Windows.Forms.Label
    Friend WithEvents lblFram64_3 As System.Windows.Forms.Label
    Friend WithEvents lblFram72_3 As System.Windows.Forms.Label
    Friend WithEvents lblFram80_3 As System.Windows.Forms.Label
    Public WithEvents Label107 As System.Windows.Forms.Label
    Public WithEvents Label108 As System.Windows.Forms.Label
    Public WithEvents Label109 As System.Windows.Forms.Label
    Public WithEvents Label110 As System.Windows.Forms.Label
    Public WithEvents Label111 As System.Windows.Forms.Label
    Public WithEvents Label112 As System.Windows.Forms.Label
    Public WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents lblFram40_4 As System.Windows.Forms.Label
    Friend WithEvents lblFram48_4 As System.Windows.Forms.Label
    Friend WithEvents lblFram56_4 As System.Windows.Forms.Label
    Friend WithEvents lblFram32_4 As System.Windows.Forms.Label

End Class
