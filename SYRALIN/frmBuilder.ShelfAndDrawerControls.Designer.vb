Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    Friend WithEvents CtlShelves31 As SYRALIN.ctlShelves
    Friend WithEvents CtlShelves32 As SYRALIN.ctlShelves
    Friend WithEvents CtlShelves33 As SYRALIN.ctlShelves
    Friend WithEvents CtlShelves34 As SYRALIN.ctlShelves
    Friend WithEvents CtlShelves35 As SYRALIN.ctlShelves
    Friend WithEvents CtlShelves36 As SYRALIN.ctlShelves
    Friend WithEvents CtlShelves37 As SYRALIN.ctlShelves
    Friend WithEvents CtlShelves38 As SYRALIN.ctlShelves
    Friend WithEvents CtlShelves39 As SYRALIN.ctlShelves
    Friend WithEvents CtlShelves0 As SYRALIN.ctlShelves
    Friend WithEvents optPortal As System.Windows.Forms.RadioButton
    Friend WithEvents flwLayout As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbFlipBack As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblSide As System.Windows.Forms.Label
    Friend WithEvents Drawer11 As SYRALIN.ctlDrawer
    Friend WithEvents Drawer12 As SYRALIN.ctlDrawer
    Friend WithEvents Drawer13 As SYRALIN.ctlDrawer
    Friend WithEvents Drawer14 As SYRALIN.ctlDrawer
    Friend WithEvents Drawer15 As SYRALIN.ctlDrawer
    Friend WithEvents Drawer16 As SYRALIN.ctlDrawer
    Friend WithEvents Drawer17 As SYRALIN.ctlDrawer
    Friend WithEvents Drawer18 As SYRALIN.ctlDrawer
    Friend WithEvents Drawer19 As SYRALIN.ctlDrawer
    Friend WithEvents Drawer10 As SYRALIN.ctlDrawer
    Friend WithEvents lblBaseAccess0 As System.Windows.Forms.Label
    Friend WithEvents lblBaseAccess7 As System.Windows.Forms.Label
    Friend WithEvents lblBaseAccess8 As System.Windows.Forms.Label
    Friend WithEvents lblBaseAccess6 As System.Windows.Forms.Label
    Friend WithEvents lblBaseAccess3 As System.Windows.Forms.Label
End Class
