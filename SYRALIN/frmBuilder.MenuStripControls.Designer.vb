Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblPower6 As System.Windows.Forms.Label
    Friend WithEvents lblPower5 As System.Windows.Forms.Label

    Friend WithEvents cboDrawerPropertyFronts As System.Windows.Forms.ComboBox
    Friend WithEvents cboDrawerPropertyPulls As System.Windows.Forms.ComboBox
    Friend WithEvents cboCasePropertyPower As System.Windows.Forms.ComboBox

    Friend WithEvents cboCasePropertyWidth As System.Windows.Forms.ComboBox
    Friend WithEvents cboCasePropertyHeight As System.Windows.Forms.ComboBox
    Friend WithEvents txtCasePropertyGroupID As System.Windows.Forms.TextBox
    Friend WithEvents pnlComboHeight As System.Windows.Forms.Panel
    Friend WithEvents txtCasePropertyDepth As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblDrawerPropertyPN As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cboDrawerPropertyBacker As System.Windows.Forms.ComboBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents menuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFileNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFileOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuFileSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFileSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents tlbNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tblOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tblsave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tblItemWindow As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tblRuler As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusHelptext As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusPanel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusPanel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLocation As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents mnuHelpAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewPartNumber As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewPower As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewGroupName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuFileClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEditClearAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEditClearAllDrawer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuEditChangeLength As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlWhite As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents picError0 As System.Windows.Forms.PictureBox
    Friend WithEvents picError9 As System.Windows.Forms.PictureBox
End Class
