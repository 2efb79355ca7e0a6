Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    Public WithEvents Label80 As Label
    Public WithEvents Label76 As Label
    Friend WithEvents Ex_WoodSet8 As PictureBox
    Friend WithEvents TabG_14 As RadioButton
    Friend WithEvents TabG_15 As RadioButton
    Friend WithEvents TabG_13 As RadioButton
    Friend WithEvents pnlDesign As Panel
    Friend WithEvents pnlPartnumber7 As Panel
    Friend WithEvents lblFrame7OPT As PictureBox
    Friend WithEvents lblFrame7PN As Label
    Friend WithEvents pnlPartnumber4 As Panel
    Friend WithEvents lblFrame4PN As Label
    Friend WithEvents lblFrame4OPT As PictureBox
    Friend WithEvents pnlPartnumber6 As Panel
    Friend WithEvents lblFrame6OPT As PictureBox
    Friend WithEvents lblFrame6PN As Label
    Friend WithEvents pnlPartnumber5 As Panel
    Friend WithEvents lblFrame5OPT As PictureBox
    Friend WithEvents lblFrame5PN As Label
    Friend WithEvents pnlPartnumber3 As Panel
    Friend WithEvents lblFrame3OPT As PictureBox
    Friend WithEvents lblFrame3PN As Label
    Friend WithEvents pnlType As Panel
    Friend WithEvents InsidePanel_0 As Panel
    Friend WithEvents OutsidePanel_0 As Panel
    Public WithEvents OutsidePanel_4 As Panel
    Public WithEvents OutsidePanel_6 As Panel
    Public WithEvents OutsidePanel_7 As Panel
    Public WithEvents OutsidePanel_5 As Panel
    Public WithEvents OutsidePanel_3 As Panel
    Public WithEvents OutsidePanel_1 As Panel
End Class
