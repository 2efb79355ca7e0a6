Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblHandleVertical As System.Windows.Forms.Label
    Friend WithEvents picHrLine As System.Windows.Forms.PictureBox
    Friend WithEvents mnuPopUpCaseHeight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cboHeight As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents FileCase5 As SYRALIN.ctlFileCase
    Friend WithEvents FileCase6 As SYRALIN.ctlFileCase
    Friend WithEvents FileCase7 As SYRALIN.ctlFileCase
    Friend WithEvents lblReturnSize5 As System.Windows.Forms.Label
    Friend WithEvents lblReturnSize8 As System.Windows.Forms.Label
    Friend WithEvents lblReturnSize7 As System.Windows.Forms.Label
    Friend WithEvents lblReturnSize6 As System.Windows.Forms.Label
    Friend WithEvents lblReturnSize9 As System.Windows.Forms.Label
    Friend WithEvents lblGroupID9 As System.Windows.Forms.Label
    Friend WithEvents lblGroupID7 As System.Windows.Forms.Label
    Friend WithEvents lblGroupID8 As System.Windows.Forms.Label
    Friend WithEvents lblGroupID6 As System.Windows.Forms.Label
    Friend WithEvents lblGroupID5 As System.Windows.Forms.Label
    Friend WithEvents FileCase8 As SYRALIN.ctlFileCase
    Friend WithEvents FileCase9 As SYRALIN.ctlFileCase
    Friend WithEvents Drawer5 As SYRALIN.ctlDrawer
    Friend WithEvents Drawer6 As SYRALIN.ctlDrawer
    Friend WithEvents Drawer7 As SYRALIN.ctlDrawer
    Friend WithEvents Drawer8 As SYRALIN.ctlDrawer
    Friend WithEvents Drawer9 As SYRALIN.ctlDrawer
    Friend WithEvents lblPower9 As System.Windows.Forms.Label
    Friend WithEvents lblPower8 As System.Windows.Forms.Label
    Friend WithEvents lblPower7 As System.Windows.Forms.Label
End Class
