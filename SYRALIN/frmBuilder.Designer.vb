Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuilder))
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.StatusHelptext = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusPanel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusPanel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLocation = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFileSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuView = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer = New System.Windows.Forms.SplitContainer()
        Me.pnlDesigner = New System.Windows.Forms.Panel()
        Me.pnlRoom = New System.Windows.Forms.Panel()
        Me.txtGroupID = New System.Windows.Forms.TextBox()
        Me.picLight9 = New System.Windows.Forms.PictureBox()
        Me.pnlError = New System.Windows.Forms.Panel()
        Me.picErrClose = New System.Windows.Forms.PictureBox()
        Me.flwLayout = New System.Windows.Forms.FlowLayoutPanel()
        Me.optPortal = New System.Windows.Forms.RadioButton()
        Me.optAddLateralFile = New System.Windows.Forms.RadioButton()
        Me.optRemoveSuspendedShelves = New System.Windows.Forms.RadioButton()
        Me.optRemoveFloorShelf = New System.Windows.Forms.RadioButton()
        Me.optremoveCredenzaTop = New System.Windows.Forms.RadioButton()
        Me.optReferenceTop = New System.Windows.Forms.RadioButton()
        Me.optChangeType = New System.Windows.Forms.RadioButton()
        Me.optHeight30 = New System.Windows.Forms.RadioButton()
        Me.optheight42 = New System.Windows.Forms.RadioButton()
        Me.optwidth48 = New System.Windows.Forms.RadioButton()
        Me.optWidth60 = New System.Windows.Forms.RadioButton()
        Me.optwidth72 = New System.Windows.Forms.RadioButton()
        Me.opt30x48 = New System.Windows.Forms.RadioButton()
        Me.opt30x60 = New System.Windows.Forms.RadioButton()
        Me.opt30x72 = New System.Windows.Forms.RadioButton()
        Me.opt42x48 = New System.Windows.Forms.RadioButton()
        Me.opt42x60 = New System.Windows.Forms.RadioButton()
        Me.opt42x72 = New System.Windows.Forms.RadioButton()
        Me.optHeight44 = New System.Windows.Forms.RadioButton()
        Me.opt44x48 = New System.Windows.Forms.RadioButton()
        Me.opt44x60 = New System.Windows.Forms.RadioButton()
        Me.opt44x72 = New System.Windows.Forms.RadioButton()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.picLight8 = New System.Windows.Forms.PictureBox()
        Me.picLight7 = New System.Windows.Forms.PictureBox()
        Me.picLight6 = New System.Windows.Forms.PictureBox()
        Me.picLight5 = New System.Windows.Forms.PictureBox()
        Me.picLight4 = New System.Windows.Forms.PictureBox()
        Me.picLight3 = New System.Windows.Forms.PictureBox()
        Me.picLight2 = New System.Windows.Forms.PictureBox()
        Me.picLight1 = New System.Windows.Forms.PictureBox()
        Me.picLight0 = New System.Windows.Forms.PictureBox()
        Me.pnlBase = New System.Windows.Forms.Panel()
        Me.picBaseClose = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.optNoneAccess = New System.Windows.Forms.RadioButton()
        Me.optBaseAccess = New System.Windows.Forms.RadioButton()
        Me.optBaseReceptacleOut = New System.Windows.Forms.RadioButton()
        Me.optDeskreceptacleOut = New System.Windows.Forms.RadioButton()
        Me.optBaseReceptacleInside = New System.Windows.Forms.RadioButton()
        Me.optDeskReceptacleInside = New System.Windows.Forms.RadioButton()
        Me.optBaseReceptacleBoth = New System.Windows.Forms.RadioButton()
        Me.optVerticalDeskHeightBackToBack = New System.Windows.Forms.RadioButton()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lblBaseAccess = New System.Windows.Forms.Label()
        Me.lblBaseAccess3 = New System.Windows.Forms.Label()
        Me.lblBaseAccess1 = New System.Windows.Forms.Label()
        Me.lblBaseAccess5 = New System.Windows.Forms.Label()
        Me.ContextMenuCase = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuCatalogView_Case = New System.Windows.Forms.ToolStripMenuItem()
        Me.separator = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPopUpCaseWidth = New System.Windows.Forms.ToolStripMenuItem()
        Me.cboWidth = New System.Windows.Forms.ToolStripComboBox()
        Me.mnuPopUpCaseHeight = New System.Windows.Forms.ToolStripMenuItem()
        Me.cboHeight = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnupopUpCaseCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPopUpCaseDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPopUpCaseClearAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPopUpCaseChangeMaterials = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuChangeMaterialVeneer = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuChangeMaterialLaminate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPopUpCaseWorkwallBacker = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPopUpCaseProperty = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblBaseAccess9 = New System.Windows.Forms.Label()
        Me.lblBaseAccess4 = New System.Windows.Forms.Label()
        Me.lblBaseAccess2 = New System.Windows.Forms.Label()
        Me.lblBaseAccess7 = New System.Windows.Forms.Label()
        Me.lblBaseAccess8 = New System.Windows.Forms.Label()
        Me.lblBaseAccess6 = New System.Windows.Forms.Label()
        Me.lblBaseAccess0 = New System.Windows.Forms.Label()
        Me.lblSide = New System.Windows.Forms.Label()
        Me.picError9 = New System.Windows.Forms.PictureBox()
        Me.picError2 = New System.Windows.Forms.PictureBox()
        Me.picError5 = New System.Windows.Forms.PictureBox()
        Me.picError6 = New System.Windows.Forms.PictureBox()
        Me.picError7 = New System.Windows.Forms.PictureBox()
        Me.picError8 = New System.Windows.Forms.PictureBox()
        Me.picError4 = New System.Windows.Forms.PictureBox()
        Me.picError3 = New System.Windows.Forms.PictureBox()
        Me.picError1 = New System.Windows.Forms.PictureBox()
        Me.picError0 = New System.Windows.Forms.PictureBox()
        Me.lblPower9 = New System.Windows.Forms.Label()
        Me.lblPower8 = New System.Windows.Forms.Label()
        Me.lblPower7 = New System.Windows.Forms.Label()
        Me.lblPower6 = New System.Windows.Forms.Label()
        Me.lblPower5 = New System.Windows.Forms.Label()
        Me.lblReturnSize5 = New System.Windows.Forms.Label()
        Me.lblReturnSize8 = New System.Windows.Forms.Label()
        Me.lblReturnSize7 = New System.Windows.Forms.Label()
        Me.lblReturnSize6 = New System.Windows.Forms.Label()
        Me.lblReturnSize9 = New System.Windows.Forms.Label()
        Me.lblGroupID9 = New System.Windows.Forms.Label()
        Me.lblGroupID7 = New System.Windows.Forms.Label()
        Me.lblGroupID8 = New System.Windows.Forms.Label()
        Me.lblGroupID6 = New System.Windows.Forms.Label()
        Me.lblGroupID5 = New System.Windows.Forms.Label()
        Me.picHrLine = New System.Windows.Forms.PictureBox()
        Me.lblHandleVertical = New System.Windows.Forms.Label()
        Me.lblPower1 = New System.Windows.Forms.Label()
        Me.lblPower2 = New System.Windows.Forms.Label()
        Me.lblPower3 = New System.Windows.Forms.Label()
        Me.lblPower4 = New System.Windows.Forms.Label()
        Me.lblPower0 = New System.Windows.Forms.Label()
        Me.picVtLine = New System.Windows.Forms.PictureBox()
        Me.lblGroupID4 = New System.Windows.Forms.Label()
        Me.lblLength = New System.Windows.Forms.Label()
        Me.lblReturnSize0 = New System.Windows.Forms.Label()
        Me.lblHandleHorizontal = New System.Windows.Forms.Label()
        Me.lblReturnSize3 = New System.Windows.Forms.Label()
        Me.lblReturnSize2 = New System.Windows.Forms.Label()
        Me.lblReturnSize1 = New System.Windows.Forms.Label()
        Me.lblReturnSize4 = New System.Windows.Forms.Label()
        Me.lblGroupID3 = New System.Windows.Forms.Label()
        Me.lblGroupID2 = New System.Windows.Forms.Label()
        Me.lblGroupID1 = New System.Windows.Forms.Label()
        Me.lblGroupID0 = New System.Windows.Forms.Label()
        Me.pnlWhite = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblRulerHeader = New System.Windows.Forms.Label()
        Me.lblRoomBottom = New System.Windows.Forms.Label()
        Me.lblRoomTop = New System.Windows.Forms.Label()
        Me.lblRoomLeft = New System.Windows.Forms.Label()
        Me.lblRoomRight = New System.Windows.Forms.Label()
        Me.pnlAutoHideBar = New System.Windows.Forms.Panel()
        Me.picTypesLabel = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pnlDockWindow = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.bntClose = New System.Windows.Forms.PictureBox()
        Me.bntAutoHide = New System.Windows.Forms.PictureBox()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ContextMenuShelves = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuCatalogView_Shelf = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPopupShelvesOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPopupCopyShelf = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPopupCopyAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.sp1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPopupShelvesMatch = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPopupShelvesDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPopupShelvesDeleteAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPopupShelvesDeleteAllFromRun = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.menuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuFileNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuFileOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuFileSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuFileSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuFileClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEditClearAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEditClearAllDrawer = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEditClearAllShelves = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuEditChangeLength = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuView = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewPartNumber = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewPower = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewGroupName = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewError = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTools = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuToolErrorCheck = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.tlbNew = New System.Windows.Forms.ToolStripButton()
        Me.tblOpen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.tblsave = New System.Windows.Forms.ToolStripButton()
        Me.tblSaveAs = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.tblItemWindow = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.tblRuler = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.tblErrorChecker = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbFlipFront = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbFlipBack = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.tblCatalogView = New System.Windows.Forms.ToolStripButton()
        Me.tbBuiltPlace = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.tblHelp = New System.Windows.Forms.ToolStripButton()
        Me.tbBack = New System.Windows.Forms.ToolStripButton()
        Me.ContextMenuLateralFiles = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuCatalogView_Lateral = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPopUPLateralFileEditOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPopUpCopyLateralFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPopUpLateralFiledelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPopUpLateralFileDeleteAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.toolNew = New System.Windows.Forms.ToolStripButton()
        Me.toolOpen = New System.Windows.Forms.ToolStripButton()
        Me.toolSave = New System.Windows.Forms.ToolStripButton()
        Me.toolOptionWindow = New System.Windows.Forms.ToolStripButton()
        Me.toolRuler = New System.Windows.Forms.ToolStripButton()
        Me.Drawer11 = New SYRALIN.ctlDrawer()
        Me.CtlShelves33 = New SYRALIN.ctlShelves()
        Me.Drawer12 = New SYRALIN.ctlDrawer()
        Me.Drawer13 = New SYRALIN.ctlDrawer()
        Me.CtlShelves34 = New SYRALIN.ctlShelves()
        Me.CtlShelves35 = New SYRALIN.ctlShelves()
        Me.Drawer14 = New SYRALIN.ctlDrawer()
        Me.Drawer15 = New SYRALIN.ctlDrawer()
        Me.Drawer16 = New SYRALIN.ctlDrawer()
        Me.Drawer17 = New SYRALIN.ctlDrawer()
        Me.CtlShelves36 = New SYRALIN.ctlShelves()
        Me.Drawer18 = New SYRALIN.ctlDrawer()
        Me.Drawer19 = New SYRALIN.ctlDrawer()
        Me.Drawer10 = New SYRALIN.ctlDrawer()
        Me.FileCase8 = New SYRALIN.ctlFileCase()
        Me.CtlShelves37 = New SYRALIN.ctlShelves()
        Me.CtlShelves38 = New SYRALIN.ctlShelves()
        Me.FileCase6 = New SYRALIN.ctlFileCase()
        Me.CtlShelves39 = New SYRALIN.ctlShelves()
        Me.CtlShelves0 = New SYRALIN.ctlShelves()
        Me.CtlShelves25 = New SYRALIN.ctlShelves()
        Me.CtlShelves26 = New SYRALIN.ctlShelves()
        Me.CtlShelves27 = New SYRALIN.ctlShelves()
        Me.CtlShelves28 = New SYRALIN.ctlShelves()
        Me.CtlShelves29 = New SYRALIN.ctlShelves()
        Me.CtlShelves30 = New SYRALIN.ctlShelves()
        Me.CtlShelves31 = New SYRALIN.ctlShelves()
        Me.CtlShelves32 = New SYRALIN.ctlShelves()
        Me.CtlShelves17 = New SYRALIN.ctlShelves()
        Me.CtlShelves18 = New SYRALIN.ctlShelves()
        Me.CtlShelves19 = New SYRALIN.ctlShelves()
        Me.CtlShelves20 = New SYRALIN.ctlShelves()
        Me.CtlShelves21 = New SYRALIN.ctlShelves()
        Me.CtlShelves22 = New SYRALIN.ctlShelves()
        Me.CtlShelves23 = New SYRALIN.ctlShelves()
        Me.CtlShelves24 = New SYRALIN.ctlShelves()
        Me.CtlShelves9 = New SYRALIN.ctlShelves()
        Me.CtlShelves10 = New SYRALIN.ctlShelves()
        Me.CtlShelves11 = New SYRALIN.ctlShelves()
        Me.CtlShelves12 = New SYRALIN.ctlShelves()
        Me.CtlShelves13 = New SYRALIN.ctlShelves()
        Me.CtlShelves14 = New SYRALIN.ctlShelves()
        Me.CtlShelves15 = New SYRALIN.ctlShelves()
        Me.CtlShelves16 = New SYRALIN.ctlShelves()
        Me.CtlShelves5 = New SYRALIN.ctlShelves()
        Me.CtlShelves6 = New SYRALIN.ctlShelves()
        Me.CtlShelves7 = New SYRALIN.ctlShelves()
        Me.CtlShelves8 = New SYRALIN.ctlShelves()
        Me.CtlShelves3 = New SYRALIN.ctlShelves()
        Me.CtlShelves4 = New SYRALIN.ctlShelves()
        Me.CtlShelves2 = New SYRALIN.ctlShelves()
        Me.CtlShelves1 = New SYRALIN.ctlShelves()
        Me.FileCase5 = New SYRALIN.ctlFileCase()
        Me.Drawer9 = New SYRALIN.ctlDrawer()
        Me.Drawer8 = New SYRALIN.ctlDrawer()
        Me.Drawer7 = New SYRALIN.ctlDrawer()
        Me.FileCase0 = New SYRALIN.ctlFileCase()
        Me.Drawer6 = New SYRALIN.ctlDrawer()
        Me.Drawer5 = New SYRALIN.ctlDrawer()
        Me.Drawer0 = New SYRALIN.ctlDrawer()
        Me.Drawer3 = New SYRALIN.ctlDrawer()
        Me.Drawer4 = New SYRALIN.ctlDrawer()
        Me.FileCase4 = New SYRALIN.ctlFileCase()
        Me.FileCase3 = New SYRALIN.ctlFileCase()
        Me.Drawer2 = New SYRALIN.ctlDrawer()
        Me.Drawer1 = New SYRALIN.ctlDrawer()
        Me.FileCase2 = New SYRALIN.ctlFileCase()
        Me.FileCase1 = New SYRALIN.ctlFileCase()
        Me.FileCase9 = New SYRALIN.ctlFileCase()
        Me.FileCase7 = New SYRALIN.ctlFileCase()
        Me.szFile = New SYRALIN.ctlSizePanel()
        Me.tabFileEnclosure = New System.Windows.Forms.TabControl()
        Me.tabCase = New System.Windows.Forms.TabPage()
        Me.picCase = New System.Windows.Forms.PictureBox()
        Me.tabLateralFile = New System.Windows.Forms.TabPage()
        Me.picDrawer = New System.Windows.Forms.PictureBox()
        Me.szWall = New SYRALIN.ctlSizePanel()
        Me.tabWorkwall = New System.Windows.Forms.TabControl()
        Me.tabShell = New System.Windows.Forms.TabPage()
        Me.picShell = New System.Windows.Forms.PictureBox()
        Me.tabShelf = New System.Windows.Forms.TabPage()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.picShelf0 = New System.Windows.Forms.PictureBox()
        Me.picShelf1 = New System.Windows.Forms.PictureBox()
        Me.tabCredenzaWS = New System.Windows.Forms.TabPage()
        Me.picShelf2 = New System.Windows.Forms.PictureBox()
        Me.szProperty = New SYRALIN.ctlSizePanel()
        Me.pnlCaseProperty = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.cboDrawerPropertyBacker = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtCasePropertyType = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblDrawerPropertyPN = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.cboDrawerPropertyPulls = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cboDrawerPropertyFronts = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cboCasePropertyWidth = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cboCasePropertyPower = New System.Windows.Forms.ComboBox()
        Me.txtCasePropertyDepth = New System.Windows.Forms.TextBox()
        Me.txtCasePropertyGroupID = New System.Windows.Forms.TextBox()
        Me.pnlComboHeight = New System.Windows.Forms.Panel()
        Me.cboCasePropertyHeight = New System.Windows.Forms.ComboBox()
        Me.pnlDrawerProperty = New System.Windows.Forms.Panel()
        Me.lblDrawerPropertyWidth = New System.Windows.Forms.Label()
        Me.lblDrawerPropertyHeight = New System.Windows.Forms.Label()
        Me.lblDrawerPropertyDepth = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.StatusStrip.SuspendLayout()
        Me.SplitContainer.Panel1.SuspendLayout()
        Me.SplitContainer.Panel2.SuspendLayout()
        Me.SplitContainer.SuspendLayout()
        Me.pnlDesigner.SuspendLayout()
        Me.pnlRoom.SuspendLayout()
        CType(Me.picLight9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlError.SuspendLayout()
        CType(Me.picErrClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flwLayout.SuspendLayout()
        CType(Me.picLight8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLight7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLight6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLight5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLight4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLight3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLight2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLight1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLight0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBase.SuspendLayout()
        CType(Me.picBaseClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.ContextMenuCase.SuspendLayout()
        CType(Me.picError9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picError2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picError5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picError6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picError7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picError8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picError4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picError3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picError1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picError0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHrLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVtLine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWhite.SuspendLayout()
        Me.pnlAutoHideBar.SuspendLayout()
        CType(Me.picTypesLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDockWindow.SuspendLayout()
        CType(Me.bntClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bntAutoHide, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuShelves.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.ContextMenuLateralFiles.SuspendLayout()
        Me.szFile.SuspendLayout()
        Me.tabFileEnclosure.SuspendLayout()
        Me.tabCase.SuspendLayout()
        CType(Me.picCase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabLateralFile.SuspendLayout()
        CType(Me.picDrawer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.szWall.SuspendLayout()
        Me.tabWorkwall.SuspendLayout()
        Me.tabShell.SuspendLayout()
        CType(Me.picShell, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabShelf.SuspendLayout()
        CType(Me.picShelf0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picShelf1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCredenzaWS.SuspendLayout()
        CType(Me.picShelf2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.szProperty.SuspendLayout()
        Me.pnlCaseProperty.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlComboHeight.SuspendLayout()
        Me.pnlDrawerProperty.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'StatusStrip
        '
        Me.StatusStrip.AllowMerge = False
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusHelptext, Me.StatusPanel2, Me.StatusPanel3, Me.StatusLocation})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 544)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(777, 22)
        Me.StatusStrip.SizingGrip = False
        Me.StatusStrip.TabIndex = 4
        Me.StatusStrip.Text = "StatusStrip"
        '
        'StatusHelptext
        '
        Me.StatusHelptext.AutoSize = False
        Me.StatusHelptext.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.StatusHelptext.Image = CType(resources.GetObject("StatusHelptext.Image"), System.Drawing.Image)
        Me.StatusHelptext.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StatusHelptext.Name = "StatusHelptext"
        Me.StatusHelptext.Size = New System.Drawing.Size(560, 17)
        '
        'StatusPanel2
        '
        Me.StatusPanel2.AutoSize = False
        Me.StatusPanel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.StatusPanel2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StatusPanel2.Name = "StatusPanel2"
        Me.StatusPanel2.Size = New System.Drawing.Size(80, 17)
        '
        'StatusPanel3
        '
        Me.StatusPanel3.AutoSize = False
        Me.StatusPanel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.StatusPanel3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StatusPanel3.Name = "StatusPanel3"
        Me.StatusPanel3.Size = New System.Drawing.Size(80, 17)
        '
        'StatusLocation
        '
        Me.StatusLocation.AutoSize = False
        Me.StatusLocation.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.StatusLocation.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StatusLocation.Name = "StatusLocation"
        Me.StatusLocation.Size = New System.Drawing.Size(70, 17)
        '
        'ImageList
        '
        Me.ImageList.ImageStream = CType(resources.GetObject("ImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList.TransparentColor = System.Drawing.Color.White
        Me.ImageList.Images.SetKeyName(0, "File.bmp")
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileNew, Me.mnuFileOpen, Me.ToolStripSeparator1, Me.mnuFileSave, Me.mnuFileSaveAs})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(35, 20)
        Me.mnuFile.Text = "&File"
        '
        'mnuFileNew
        '
        Me.mnuFileNew.Image = CType(resources.GetObject("mnuFileNew.Image"), System.Drawing.Image)
        Me.mnuFileNew.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuFileNew.Name = "mnuFileNew"
        Me.mnuFileNew.Size = New System.Drawing.Size(123, 22)
        Me.mnuFileNew.Text = "&New"
        Me.mnuFileNew.ToolTipText = "New Run"
        '
        'mnuFileOpen
        '
        Me.mnuFileOpen.Image = CType(resources.GetObject("mnuFileOpen.Image"), System.Drawing.Image)
        Me.mnuFileOpen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuFileOpen.Name = "mnuFileOpen"
        Me.mnuFileOpen.Size = New System.Drawing.Size(123, 22)
        Me.mnuFileOpen.Text = "&Open"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(120, 6)
        '
        'mnuFileSave
        '
        Me.mnuFileSave.Image = CType(resources.GetObject("mnuFileSave.Image"), System.Drawing.Image)
        Me.mnuFileSave.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuFileSave.Name = "mnuFileSave"
        Me.mnuFileSave.Size = New System.Drawing.Size(123, 22)
        Me.mnuFileSave.Text = "&Save"
        '
        'mnuFileSaveAs
        '
        Me.mnuFileSaveAs.Name = "mnuFileSaveAs"
        Me.mnuFileSaveAs.Size = New System.Drawing.Size(123, 22)
        Me.mnuFileSaveAs.Text = "Save &As..."
        '
        'mnuEdit
        '
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Size = New System.Drawing.Size(37, 20)
        Me.mnuEdit.Text = "&Edit"
        '
        'mnuView
        '
        Me.mnuView.Name = "mnuView"
        Me.mnuView.Size = New System.Drawing.Size(41, 20)
        Me.mnuView.Text = "&View"
        '
        'mnuHelp
        '
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(40, 20)
        Me.mnuHelp.Text = "&Help"
        '
        'SplitContainer
        '
        Me.SplitContainer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer.Location = New System.Drawing.Point(0, 49)
        Me.SplitContainer.Name = "SplitContainer"
        '
        'SplitContainer.Panel1
        '
        Me.SplitContainer.Panel1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.SplitContainer.Panel1.Controls.Add(Me.pnlDesigner)
        Me.SplitContainer.Panel1.Controls.Add(Me.pnlAutoHideBar)
        Me.SplitContainer.Panel1MinSize = 100
        '
        'SplitContainer.Panel2
        '
        Me.SplitContainer.Panel2.Controls.Add(Me.pnlDockWindow)
        Me.SplitContainer.Panel2MinSize = 100
        Me.SplitContainer.Size = New System.Drawing.Size(776, 495)
        Me.SplitContainer.SplitterDistance = 575
        Me.SplitContainer.SplitterIncrement = 10
        Me.SplitContainer.TabIndex = 6
        Me.SplitContainer.TabStop = False
        '
        'pnlDesigner
        '
        Me.pnlDesigner.BackColor = System.Drawing.Color.White
        Me.pnlDesigner.Controls.Add(Me.pnlRoom)
        Me.pnlDesigner.Controls.Add(Me.lblRoomBottom)
        Me.pnlDesigner.Controls.Add(Me.lblRoomTop)
        Me.pnlDesigner.Controls.Add(Me.lblRoomLeft)
        Me.pnlDesigner.Controls.Add(Me.lblRoomRight)
        Me.pnlDesigner.Location = New System.Drawing.Point(0, 0)
        Me.pnlDesigner.Name = "pnlDesigner"
        Me.pnlDesigner.Size = New System.Drawing.Size(570, 494)
        Me.pnlDesigner.TabIndex = 0
        '
        'pnlRoom
        '
        Me.pnlRoom.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRoom.BackColor = System.Drawing.Color.White
        Me.pnlRoom.Controls.Add(Me.txtGroupID)
        Me.pnlRoom.Controls.Add(Me.picLight9)
        Me.pnlRoom.Controls.Add(Me.pnlError)
        Me.pnlRoom.Controls.Add(Me.picLight8)
        Me.pnlRoom.Controls.Add(Me.picLight7)
        Me.pnlRoom.Controls.Add(Me.picLight6)
        Me.pnlRoom.Controls.Add(Me.picLight5)
        Me.pnlRoom.Controls.Add(Me.picLight4)
        Me.pnlRoom.Controls.Add(Me.picLight3)
        Me.pnlRoom.Controls.Add(Me.picLight2)
        Me.pnlRoom.Controls.Add(Me.picLight1)
        Me.pnlRoom.Controls.Add(Me.picLight0)
        Me.pnlRoom.Controls.Add(Me.pnlBase)
        Me.pnlRoom.Controls.Add(Me.lblBaseAccess)
        Me.pnlRoom.Controls.Add(Me.lblBaseAccess3)
        Me.pnlRoom.Controls.Add(Me.lblBaseAccess1)
        Me.pnlRoom.Controls.Add(Me.lblBaseAccess5)
        Me.pnlRoom.Controls.Add(Me.FileCase7)
        Me.pnlRoom.Controls.Add(Me.lblBaseAccess9)
        Me.pnlRoom.Controls.Add(Me.lblBaseAccess4)
        Me.pnlRoom.Controls.Add(Me.lblBaseAccess2)
        Me.pnlRoom.Controls.Add(Me.lblBaseAccess7)
        Me.pnlRoom.Controls.Add(Me.lblBaseAccess8)
        Me.pnlRoom.Controls.Add(Me.lblBaseAccess6)
        Me.pnlRoom.Controls.Add(Me.lblBaseAccess0)
        Me.pnlRoom.Controls.Add(Me.lblSide)
        Me.pnlRoom.Controls.Add(Me.picError9)
        Me.pnlRoom.Controls.Add(Me.picError2)
        Me.pnlRoom.Controls.Add(Me.picError5)
        Me.pnlRoom.Controls.Add(Me.picError6)
        Me.pnlRoom.Controls.Add(Me.picError7)
        Me.pnlRoom.Controls.Add(Me.picError8)
        Me.pnlRoom.Controls.Add(Me.picError4)
        Me.pnlRoom.Controls.Add(Me.picError3)
        Me.pnlRoom.Controls.Add(Me.picError1)
        Me.pnlRoom.Controls.Add(Me.picError0)
        Me.pnlRoom.Controls.Add(Me.lblPower9)
        Me.pnlRoom.Controls.Add(Me.lblPower8)
        Me.pnlRoom.Controls.Add(Me.lblPower7)
        Me.pnlRoom.Controls.Add(Me.lblPower6)
        Me.pnlRoom.Controls.Add(Me.lblPower5)
        Me.pnlRoom.Controls.Add(Me.lblReturnSize5)
        Me.pnlRoom.Controls.Add(Me.lblReturnSize8)
        Me.pnlRoom.Controls.Add(Me.lblReturnSize7)
        Me.pnlRoom.Controls.Add(Me.lblReturnSize6)
        Me.pnlRoom.Controls.Add(Me.lblReturnSize9)
        Me.pnlRoom.Controls.Add(Me.lblGroupID9)
        Me.pnlRoom.Controls.Add(Me.lblGroupID7)
        Me.pnlRoom.Controls.Add(Me.lblGroupID8)
        Me.pnlRoom.Controls.Add(Me.lblGroupID6)
        Me.pnlRoom.Controls.Add(Me.lblGroupID5)
        Me.pnlRoom.Controls.Add(Me.picHrLine)
        Me.pnlRoom.Controls.Add(Me.lblHandleVertical)
        Me.pnlRoom.Controls.Add(Me.lblPower1)
        Me.pnlRoom.Controls.Add(Me.lblPower2)
        Me.pnlRoom.Controls.Add(Me.lblPower3)
        Me.pnlRoom.Controls.Add(Me.lblPower4)
        Me.pnlRoom.Controls.Add(Me.lblPower0)
        Me.pnlRoom.Controls.Add(Me.picVtLine)
        Me.pnlRoom.Controls.Add(Me.lblGroupID4)
        Me.pnlRoom.Controls.Add(Me.lblLength)
        Me.pnlRoom.Controls.Add(Me.lblReturnSize0)
        Me.pnlRoom.Controls.Add(Me.lblHandleHorizontal)
        Me.pnlRoom.Controls.Add(Me.lblReturnSize3)
        Me.pnlRoom.Controls.Add(Me.lblReturnSize2)
        Me.pnlRoom.Controls.Add(Me.lblReturnSize1)
        Me.pnlRoom.Controls.Add(Me.lblReturnSize4)
        Me.pnlRoom.Controls.Add(Me.lblGroupID3)
        Me.pnlRoom.Controls.Add(Me.lblGroupID2)
        Me.pnlRoom.Controls.Add(Me.lblGroupID1)
        Me.pnlRoom.Controls.Add(Me.lblGroupID0)
        Me.pnlRoom.Controls.Add(Me.pnlWhite)
        Me.pnlRoom.Controls.Add(Me.lblRulerHeader)
        Me.pnlRoom.Location = New System.Drawing.Point(4, 4)
        Me.pnlRoom.Name = "pnlRoom"
        Me.pnlRoom.Size = New System.Drawing.Size(562, 486)
        Me.pnlRoom.TabIndex = 0
        '
        'txtGroupID
        '
        Me.txtGroupID.Location = New System.Drawing.Point(174, 168)
        Me.txtGroupID.Name = "txtGroupID"
        Me.txtGroupID.Size = New System.Drawing.Size(115, 20)
        Me.txtGroupID.TabIndex = 105
        Me.txtGroupID.Visible = False
        '
        'picLight9
        '
        Me.picLight9.Image = CType(resources.GetObject("picLight9.Image"), System.Drawing.Image)
        Me.picLight9.Location = New System.Drawing.Point(23, 326)
        Me.picLight9.Name = "picLight9"
        Me.picLight9.Size = New System.Drawing.Size(16, 16)
        Me.picLight9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLight9.TabIndex = 104
        Me.picLight9.TabStop = False
        Me.picLight9.Visible = False
        '
        'pnlError
        '
        Me.pnlError.BackColor = System.Drawing.SystemColors.Control
        Me.pnlError.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlError.Controls.Add(Me.picErrClose)
        Me.pnlError.Controls.Add(Me.flwLayout)
        Me.pnlError.Controls.Add(Me.Label23)
        Me.pnlError.Location = New System.Drawing.Point(108, 254)
        Me.pnlError.Name = "pnlError"
        Me.pnlError.Size = New System.Drawing.Size(189, 225)
        Me.pnlError.TabIndex = 80
        Me.pnlError.Visible = False
        '
        'picErrClose
        '
        Me.picErrClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picErrClose.BackColor = System.Drawing.Color.Transparent
        Me.picErrClose.Image = CType(resources.GetObject("picErrClose.Image"), System.Drawing.Image)
        Me.picErrClose.Location = New System.Drawing.Point(175, 0)
        Me.picErrClose.Name = "picErrClose"
        Me.picErrClose.Size = New System.Drawing.Size(13, 13)
        Me.picErrClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picErrClose.TabIndex = 25
        Me.picErrClose.TabStop = False
        '
        'flwLayout
        '
        Me.flwLayout.BackColor = System.Drawing.Color.Transparent
        Me.flwLayout.Controls.Add(Me.optPortal)
        Me.flwLayout.Controls.Add(Me.optAddLateralFile)
        Me.flwLayout.Controls.Add(Me.optRemoveSuspendedShelves)
        Me.flwLayout.Controls.Add(Me.optRemoveFloorShelf)
        Me.flwLayout.Controls.Add(Me.optremoveCredenzaTop)
        Me.flwLayout.Controls.Add(Me.optReferenceTop)
        Me.flwLayout.Controls.Add(Me.optChangeType)
        Me.flwLayout.Controls.Add(Me.optHeight30)
        Me.flwLayout.Controls.Add(Me.optheight42)
        Me.flwLayout.Controls.Add(Me.optwidth48)
        Me.flwLayout.Controls.Add(Me.optWidth60)
        Me.flwLayout.Controls.Add(Me.optwidth72)
        Me.flwLayout.Controls.Add(Me.opt30x48)
        Me.flwLayout.Controls.Add(Me.opt30x60)
        Me.flwLayout.Controls.Add(Me.opt30x72)
        Me.flwLayout.Controls.Add(Me.opt42x48)
        Me.flwLayout.Controls.Add(Me.opt42x60)
        Me.flwLayout.Controls.Add(Me.opt42x72)
        Me.flwLayout.Controls.Add(Me.optHeight44)
        Me.flwLayout.Controls.Add(Me.opt44x48)
        Me.flwLayout.Controls.Add(Me.opt44x60)
        Me.flwLayout.Controls.Add(Me.opt44x72)
        Me.flwLayout.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flwLayout.Location = New System.Drawing.Point(5, 19)
        Me.flwLayout.Name = "flwLayout"
        Me.flwLayout.Size = New System.Drawing.Size(175, 193)
        Me.flwLayout.TabIndex = 24
        '
        'optPortal
        '
        Me.optPortal.AutoSize = True
        Me.optPortal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPortal.ForeColor = System.Drawing.Color.Black
        Me.optPortal.Location = New System.Drawing.Point(3, 3)
        Me.optPortal.Name = "optPortal"
        Me.optPortal.Size = New System.Drawing.Size(52, 18)
        Me.optPortal.TabIndex = 22
        Me.optPortal.Text = "Portal"
        Me.optPortal.UseVisualStyleBackColor = True
        Me.optPortal.Visible = False
        '
        'optAddLateralFile
        '
        Me.optAddLateralFile.AutoSize = True
        Me.optAddLateralFile.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAddLateralFile.ForeColor = System.Drawing.Color.Black
        Me.optAddLateralFile.Location = New System.Drawing.Point(3, 27)
        Me.optAddLateralFile.Name = "optAddLateralFile"
        Me.optAddLateralFile.Size = New System.Drawing.Size(100, 18)
        Me.optAddLateralFile.TabIndex = 6
        Me.optAddLateralFile.Text = "Add Lateral File"
        Me.optAddLateralFile.UseVisualStyleBackColor = True
        '
        'optRemoveSuspendedShelves
        '
        Me.optRemoveSuspendedShelves.AutoSize = True
        Me.optRemoveSuspendedShelves.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRemoveSuspendedShelves.ForeColor = System.Drawing.Color.Black
        Me.optRemoveSuspendedShelves.Location = New System.Drawing.Point(3, 51)
        Me.optRemoveSuspendedShelves.Name = "optRemoveSuspendedShelves"
        Me.optRemoveSuspendedShelves.Size = New System.Drawing.Size(150, 18)
        Me.optRemoveSuspendedShelves.TabIndex = 25
        Me.optRemoveSuspendedShelves.Text = "Remove Suspended Shelf"
        Me.optRemoveSuspendedShelves.UseVisualStyleBackColor = True
        Me.optRemoveSuspendedShelves.Visible = False
        '
        'optRemoveFloorShelf
        '
        Me.optRemoveFloorShelf.AutoSize = True
        Me.optRemoveFloorShelf.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRemoveFloorShelf.ForeColor = System.Drawing.Color.Black
        Me.optRemoveFloorShelf.Location = New System.Drawing.Point(3, 75)
        Me.optRemoveFloorShelf.Name = "optRemoveFloorShelf"
        Me.optRemoveFloorShelf.Size = New System.Drawing.Size(172, 18)
        Me.optRemoveFloorShelf.TabIndex = 44
        Me.optRemoveFloorShelf.Text = "Remove Floor Supported Shelf"
        Me.optRemoveFloorShelf.UseVisualStyleBackColor = True
        Me.optRemoveFloorShelf.Visible = False
        '
        'optremoveCredenzaTop
        '
        Me.optremoveCredenzaTop.AutoSize = True
        Me.optremoveCredenzaTop.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optremoveCredenzaTop.ForeColor = System.Drawing.Color.Black
        Me.optremoveCredenzaTop.Location = New System.Drawing.Point(3, 99)
        Me.optremoveCredenzaTop.Name = "optremoveCredenzaTop"
        Me.optremoveCredenzaTop.Size = New System.Drawing.Size(128, 18)
        Me.optremoveCredenzaTop.TabIndex = 45
        Me.optremoveCredenzaTop.Text = "Remov Credenza Top"
        Me.optremoveCredenzaTop.UseVisualStyleBackColor = True
        Me.optremoveCredenzaTop.Visible = False
        '
        'optReferenceTop
        '
        Me.optReferenceTop.AutoSize = True
        Me.optReferenceTop.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optReferenceTop.ForeColor = System.Drawing.Color.Black
        Me.optReferenceTop.Location = New System.Drawing.Point(3, 123)
        Me.optReferenceTop.Name = "optReferenceTop"
        Me.optReferenceTop.Size = New System.Drawing.Size(96, 18)
        Me.optReferenceTop.TabIndex = 43
        Me.optReferenceTop.Text = "Reference Top"
        Me.optReferenceTop.UseVisualStyleBackColor = True
        Me.optReferenceTop.Visible = False
        '
        'optChangeType
        '
        Me.optChangeType.AutoSize = True
        Me.optChangeType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optChangeType.ForeColor = System.Drawing.Color.Black
        Me.optChangeType.Location = New System.Drawing.Point(3, 147)
        Me.optChangeType.Name = "optChangeType"
        Me.optChangeType.Size = New System.Drawing.Size(88, 18)
        Me.optChangeType.TabIndex = 27
        Me.optChangeType.Text = "Change Type"
        Me.optChangeType.UseVisualStyleBackColor = True
        Me.optChangeType.Visible = False
        '
        'optHeight30
        '
        Me.optHeight30.AutoSize = True
        Me.optHeight30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHeight30.ForeColor = System.Drawing.Color.Black
        Me.optHeight30.Location = New System.Drawing.Point(3, 171)
        Me.optHeight30.Name = "optHeight30"
        Me.optHeight30.Size = New System.Drawing.Size(82, 18)
        Me.optHeight30.TabIndex = 28
        Me.optHeight30.Text = "30.5'' height"
        Me.optHeight30.UseVisualStyleBackColor = True
        Me.optHeight30.Visible = False
        '
        'optheight42
        '
        Me.optheight42.AutoSize = True
        Me.optheight42.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optheight42.ForeColor = System.Drawing.Color.Black
        Me.optheight42.Location = New System.Drawing.Point(181, 3)
        Me.optheight42.Name = "optheight42"
        Me.optheight42.Size = New System.Drawing.Size(82, 18)
        Me.optheight42.TabIndex = 29
        Me.optheight42.Text = "42.5'' height"
        Me.optheight42.UseVisualStyleBackColor = True
        Me.optheight42.Visible = False
        '
        'optwidth48
        '
        Me.optwidth48.AutoSize = True
        Me.optwidth48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optwidth48.ForeColor = System.Drawing.Color.Black
        Me.optwidth48.Location = New System.Drawing.Point(181, 27)
        Me.optwidth48.Name = "optwidth48"
        Me.optwidth48.Size = New System.Drawing.Size(71, 18)
        Me.optwidth48.TabIndex = 30
        Me.optwidth48.Text = "48'' width"
        Me.optwidth48.UseVisualStyleBackColor = True
        Me.optwidth48.Visible = False
        '
        'optWidth60
        '
        Me.optWidth60.AutoSize = True
        Me.optWidth60.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWidth60.ForeColor = System.Drawing.Color.Black
        Me.optWidth60.Location = New System.Drawing.Point(181, 51)
        Me.optWidth60.Name = "optWidth60"
        Me.optWidth60.Size = New System.Drawing.Size(71, 18)
        Me.optWidth60.TabIndex = 31
        Me.optWidth60.Text = "60'' width"
        Me.optWidth60.UseVisualStyleBackColor = True
        Me.optWidth60.Visible = False
        '
        'optwidth72
        '
        Me.optwidth72.AutoSize = True
        Me.optwidth72.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optwidth72.ForeColor = System.Drawing.Color.Black
        Me.optwidth72.Location = New System.Drawing.Point(181, 75)
        Me.optwidth72.Name = "optwidth72"
        Me.optwidth72.Size = New System.Drawing.Size(71, 18)
        Me.optwidth72.TabIndex = 32
        Me.optwidth72.Text = "72'' width"
        Me.optwidth72.UseVisualStyleBackColor = True
        Me.optwidth72.Visible = False
        '
        'opt30x48
        '
        Me.opt30x48.AutoSize = True
        Me.opt30x48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt30x48.ForeColor = System.Drawing.Color.Black
        Me.opt30x48.Location = New System.Drawing.Point(181, 99)
        Me.opt30x48.Name = "opt30x48"
        Me.opt30x48.Size = New System.Drawing.Size(70, 18)
        Me.opt30x48.TabIndex = 33
        Me.opt30x48.Text = "30.5 x 48"
        Me.opt30x48.UseVisualStyleBackColor = True
        Me.opt30x48.Visible = False
        '
        'opt30x60
        '
        Me.opt30x60.AutoSize = True
        Me.opt30x60.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt30x60.ForeColor = System.Drawing.Color.Black
        Me.opt30x60.Location = New System.Drawing.Point(181, 123)
        Me.opt30x60.Name = "opt30x60"
        Me.opt30x60.Size = New System.Drawing.Size(70, 18)
        Me.opt30x60.TabIndex = 34
        Me.opt30x60.Text = "30.5 x 60"
        Me.opt30x60.UseVisualStyleBackColor = True
        Me.opt30x60.Visible = False
        '
        'opt30x72
        '
        Me.opt30x72.AutoSize = True
        Me.opt30x72.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt30x72.ForeColor = System.Drawing.Color.Black
        Me.opt30x72.Location = New System.Drawing.Point(181, 147)
        Me.opt30x72.Name = "opt30x72"
        Me.opt30x72.Size = New System.Drawing.Size(70, 18)
        Me.opt30x72.TabIndex = 35
        Me.opt30x72.Text = "30.5 x 72"
        Me.opt30x72.UseVisualStyleBackColor = True
        Me.opt30x72.Visible = False
        '
        'opt42x48
        '
        Me.opt42x48.AutoSize = True
        Me.opt42x48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt42x48.ForeColor = System.Drawing.Color.Black
        Me.opt42x48.Location = New System.Drawing.Point(181, 171)
        Me.opt42x48.Name = "opt42x48"
        Me.opt42x48.Size = New System.Drawing.Size(70, 18)
        Me.opt42x48.TabIndex = 36
        Me.opt42x48.Text = "42.5 x 48"
        Me.opt42x48.UseVisualStyleBackColor = True
        Me.opt42x48.Visible = False
        '
        'opt42x60
        '
        Me.opt42x60.AutoSize = True
        Me.opt42x60.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt42x60.ForeColor = System.Drawing.Color.Black
        Me.opt42x60.Location = New System.Drawing.Point(269, 3)
        Me.opt42x60.Name = "opt42x60"
        Me.opt42x60.Size = New System.Drawing.Size(70, 18)
        Me.opt42x60.TabIndex = 37
        Me.opt42x60.Text = "42.5 x 60"
        Me.opt42x60.UseVisualStyleBackColor = True
        Me.opt42x60.Visible = False
        '
        'opt42x72
        '
        Me.opt42x72.AutoSize = True
        Me.opt42x72.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt42x72.ForeColor = System.Drawing.Color.Black
        Me.opt42x72.Location = New System.Drawing.Point(269, 27)
        Me.opt42x72.Name = "opt42x72"
        Me.opt42x72.Size = New System.Drawing.Size(70, 18)
        Me.opt42x72.TabIndex = 38
        Me.opt42x72.Text = "42.5 x 72"
        Me.opt42x72.UseVisualStyleBackColor = True
        Me.opt42x72.Visible = False
        '
        'optHeight44
        '
        Me.optHeight44.AutoSize = True
        Me.optHeight44.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHeight44.ForeColor = System.Drawing.Color.Black
        Me.optHeight44.Location = New System.Drawing.Point(269, 51)
        Me.optHeight44.Name = "optHeight44"
        Me.optHeight44.Size = New System.Drawing.Size(82, 18)
        Me.optHeight44.TabIndex = 39
        Me.optHeight44.Text = "44.5'' height"
        Me.optHeight44.UseVisualStyleBackColor = True
        Me.optHeight44.Visible = False
        '
        'opt44x48
        '
        Me.opt44x48.AutoSize = True
        Me.opt44x48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt44x48.ForeColor = System.Drawing.Color.Black
        Me.opt44x48.Location = New System.Drawing.Point(269, 75)
        Me.opt44x48.Name = "opt44x48"
        Me.opt44x48.Size = New System.Drawing.Size(70, 18)
        Me.opt44x48.TabIndex = 40
        Me.opt44x48.Text = "44.5 x 48"
        Me.opt44x48.UseVisualStyleBackColor = True
        Me.opt44x48.Visible = False
        '
        'opt44x60
        '
        Me.opt44x60.AutoSize = True
        Me.opt44x60.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt44x60.ForeColor = System.Drawing.Color.Black
        Me.opt44x60.Location = New System.Drawing.Point(269, 99)
        Me.opt44x60.Name = "opt44x60"
        Me.opt44x60.Size = New System.Drawing.Size(70, 18)
        Me.opt44x60.TabIndex = 41
        Me.opt44x60.Text = "44.5 x 60"
        Me.opt44x60.UseVisualStyleBackColor = True
        Me.opt44x60.Visible = False
        '
        'opt44x72
        '
        Me.opt44x72.AutoSize = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()

    End Sub
End Class
