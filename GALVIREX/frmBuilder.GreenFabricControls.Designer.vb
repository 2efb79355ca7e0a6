Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    Friend WithEvents Ex_WoodSet_2 As System.Windows.Forms.PictureBox
    Friend WithEvents Tab_Page8 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_Page5 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_Page9 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Ex_Fab_Green7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Ex_Fab_Green0 As System.Windows.Forms.PictureBox
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Ex_Fab_Green1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Ex_Fab_Green2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Ex_Fab_Green3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Ex_Fab_Green4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Ex_Fab_Green5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Ex_Fab_Green6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Ex_Fab_Green8 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Ex_Fab_Green_Tech6 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Fab_Green_Tech3 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Fab_Green_Tech5 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Fab_Green_Tech2 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Fab_Green_Tech4 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Fab_Green_Tech1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
