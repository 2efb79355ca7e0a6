Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblReturnSize1 As System.Windows.Forms.Label
    Friend WithEvents lblReturnSize4 As System.Windows.Forms.Label
    Friend WithEvents lblGroupID3 As System.Windows.Forms.Label
    Friend WithEvents lblGroupID2 As System.Windows.Forms.Label
    Friend WithEvents lblGroupID1 As System.Windows.Forms.Label
    Friend WithEvents lblHandleHorizontal As System.Windows.Forms.Label
    Friend WithEvents lblReturnSize0 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuCase As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuPopUpCaseWidth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPopUpCaseDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cboWidth As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Drawer0 As SYRALIN.ctlDrawer
    Friend WithEvents FileCase1 As SYRALIN.ctlFileCase
    Friend WithEvents FileCase2 As SYRALIN.ctlFileCase
    Friend WithEvents FileCase3 As SYRALIN.ctlFileCase
    Friend WithEvents FileCase4 As SYRALIN.ctlFileCase
    Friend WithEvents FileCase0 As SYRALIN.ctlFileCase
    Friend WithEvents szProperty As SYRALIN.ctlSizePanel
    Friend WithEvents pnlCaseProperty As System.Windows.Forms.Panel

    Friend WithEvents lblLength As System.Windows.Forms.Label
    Friend WithEvents lblGroupID4 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblRulerHeader As Label
    Friend WithEvents mnuPopUpCaseClearAll As ToolStripMenuItem
    Friend WithEvents lblPower0 As Label
    Friend WithEvents lblPower1 As Label
    Friend WithEvents lblPower2 As Label
    Friend WithEvents lblPower3 As Label
    Friend WithEvents lblPower4 As Label
End Class
