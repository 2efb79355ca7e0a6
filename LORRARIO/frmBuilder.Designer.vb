Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuilder))
        Me.mnuPopupPanel = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuCPanel = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPanelColorOption = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPanelToDefault = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDefultToPanel = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPanelColorEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCatalogView_Panel = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuCRemoveTop = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCRemoveAll = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCClearAll = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuCMatch = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuCProperties = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMain = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuPrintPreview = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuClose = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuView = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPN = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGraphic = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOnTop = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStatusbar = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuShowTip = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuPath = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSIFOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSIFTAG3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuSIFTag4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuOptionsSIFOptionsBaseTag = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSIFTag5SideLevel = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSIFTag5Color = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPanelOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuRemoveTop = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRemoveAll = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuClearAll = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuMatch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuProperties = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabPage26 = New System.Windows.Forms.TabPage
        Me.Label88 = New System.Windows.Forms.Label
        Me.Ex_WoodSet5 = New System.Windows.Forms.PictureBox
        Me.Ex_WoodSet6 = New System.Windows.Forms.PictureBox
        Me.Ex_WoodSet4 = New System.Windows.Forms.PictureBox
        Me.Ex_WoodSet7 = New System.Windows.Forms.PictureBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.Ex_WoodSet9 = New System.Windows.Forms.PictureBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Ex_WoodSet8 = New System.Windows.Forms.PictureBox
        Me.TabG_14 = New System.Windows.Forms.RadioButton
        Me.TabG_15 = New System.Windows.Forms.RadioButton
        Me.TabG_13 = New System.Windows.Forms.RadioButton
        Me.lblFrame7OPT = New System.Windows.Forms.PictureBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.lblTopcapIndicator = New System.Windows.Forms.Label
        Me.lblNRCPartnumber = New System.Windows.Forms.Label
        Me.lblSCrossBar7 = New System.Windows.Forms.Label
        Me.lblSCrossBar4 = New System.Windows.Forms.Label
        Me.lblSCrossBar5 = New System.Windows.Forms.Label
        Me.lblSCrossBar6 = New System.Windows.Forms.Label
        Me.lblSCrossBar3 = New System.Windows.Forms.Label
        Me.lblSCrossBar2 = New System.Windows.Forms.Label
        Me.lblNumberOfStack = New System.Windows.Forms.Label
        Me.lblFrame0PN = New System.Windows.Forms.Label
        Me.TabG_11 = New System.Windows.Forms.RadioButton
        Me.TabG_2 = New System.Windows.Forms.RadioButton
        Me.TabG_1 = New System.Windows.Forms.RadioButton
        Me.TabG_9 = New System.Windows.Forms.RadioButton
        Me.TabG_6 = New System.Windows.Forms.RadioButton
        Me.TabG_7 = New System.Windows.Forms.RadioButton
        Me.TabG_5 = New System.Windows.Forms.RadioButton
        Me.TabG_4 = New System.Windows.Forms.RadioButton
        Me.TabG_0 = New System.Windows.Forms.RadioButton
        Me.TabG_10 = New System.Windows.Forms.RadioButton
        Me.TabG_8 = New System.Windows.Forms.RadioButton
        Me.TabG_3 = New System.Windows.Forms.RadioButton
        Me.TabG_12 = New System.Windows.Forms.RadioButton
        Me.StatusBar = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel0 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel
        Me.picStatusBarColor = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.mnuPopupTile = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuTileColor = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTileToDefault = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDefaultToTile = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuEditColor = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCatalogView_Tile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInsertTile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDeleteTile = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuTileProperties = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.MnuToolBar = New System.Windows.Forms.ToolStrip
        Me.btNew = New System.Windows.Forms.ToolStripButton
        Me.btOpen = New System.Windows.Forms.ToolStripButton
        Me.btSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.btPrint = New System.Windows.Forms.ToolStripButton
        Me.btPrintPreview = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.btPN = New System.Windows.Forms.ToolStripButton
        Me.btCatalogView = New System.Windows.Forms.ToolStripButton
        Me.btGraphic = New System.Windows.Forms.ToolStripButton
        Me.btKit = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.btOnTop = New System.Windows.Forms.ToolStripButton
        Me.btStatus = New System.Windows.Forms.ToolStripButton
        Me.btToolTip = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.btHelp = New System.Windows.Forms.ToolStripButton
        Me.btExit = New System.Windows.Forms.ToolStripButton
        Me.pnlGroup = New System.Windows.Forms.Panel
        Me.Tab_Page5 = New System.Windows.Forms.TabControl
        Me.TabPage19 = New System.Windows.Forms.TabPage
        Me.lblStackOn_Indicator0 = New System.Windows.Forms.Label
        Me.lblStackOn_Indicator1 = New System.Windows.Forms.Label
        Me.lblStackOn_Indicator2 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Expl_Stackon2 = New System.Windows.Forms.PictureBox
        Me.Expl_Stackon0 = New System.Windows.Forms.PictureBox
        Me.Expl_Stackon1 = New System.Windows.Forms.PictureBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.TabPage22 = New System.Windows.Forms.TabPage
        Me.lblStackOn_Indicator4 = New System.Windows.Forms.Label
        Me.lblStackOn_Indicator3 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Expl_Stackon3 = New System.Windows.Forms.PictureBox
        Me.Expl_Stackon4 = New System.Windows.Forms.PictureBox
        Me.TabPage23 = New System.Windows.Forms.TabPage
        Me.lblStackOn_Indicator6 = New System.Windows.Forms.Label
        Me.lblStackOn_Indicator5 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Expl_Stackon5 = New System.Windows.Forms.PictureBox
        Me.Expl_Stackon6 = New System.Windows.Forms.PictureBox
        Me.Tab_Page14 = New System.Windows.Forms.TabControl
        Me.TabPage21 = New System.Windows.Forms.TabPage
        Me.Label86 = New System.Windows.Forms.Label
        Me.picSuperBase32 = New System.Windows.Forms.PictureBox
        Me.TabPage20 = New System.Windows.Forms.TabPage
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.picMonolithicBase80 = New System.Windows.Forms.PictureBox
        Me.picMonolithicBase53 = New System.Windows.Forms.PictureBox
        Me.picMonolithicBase64 = New System.Windows.Forms.PictureBox
        Me.picMonolithicBase48 = New System.Windows.Forms.PictureBox
        Me.picMonolithicBase42 = New System.Windows.Forms.PictureBox
        Me.picMonolithicBase32 = New System.Windows.Forms.PictureBox
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.Label19 = New System.Windows.Forms.Label
        Me.cboTypes = New System.Windows.Forms.ComboBox
        Me.Label175 = New System.Windows.Forms.Label
        Me.txtPanelTypeDescription = New System.Windows.Forms.TextBox
        Me.PanelTypeTooBar = New System.Windows.Forms.ToolStrip
        Me.btnOpenPanelType = New System.Windows.Forms.ToolStripButton
        Me.btnSavePanelType = New System.Windows.Forms.ToolStripButton
        Me.btnPreviewPanelType = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.mnuDeleteType = New System.Windows.Forms.ToolStripButton
        Me.mnuRefreshType = New System.Windows.Forms.ToolStripButton
        Me.C1DockingTab = New C1.Win.C1Command.C1DockingTab
        Me.c1dtpPanelTypes = New C1.Win.C1Command.C1DockingTabPage
        Me.lstTypesList = New System.Windows.Forms.ListBox
        Me.c1dtpProperties = New C1.Win.C1Command.C1DockingTabPage
        Me.lblProperties = New System.Windows.Forms.Label
        Me.PanelPropertyGrid = New System.Windows.Forms.PropertyGrid
        Me.ToptrimPropertyGrid = New System.Windows.Forms.PropertyGrid
        Me.ElementPropertyGrid = New System.Windows.Forms.PropertyGrid
        Me.pnlDesign = New System.Windows.Forms.Panel
        Me.pnlPartnumber7 = New System.Windows.Forms.Panel
        Me.lblFrame7PN = New System.Windows.Forms.Label
        Me.pnlPartnumber4 = New System.Windows.Forms.Panel
        Me.lblFrame4PN = New System.Windows.Forms.Label
        Me.lblFrame4OPT = New System.Windows.Forms.PictureBox
        Me.pnlPartnumber6 = New System.Windows.Forms.Panel
        Me.lblFrame6OPT = New System.Windows.Forms.PictureBox
        Me.lblFrame6PN = New System.Windows.Forms.Label
        Me.pnlPartnumber5 = New System.Windows.Forms.Panel
        Me.lblFrame5OPT = New System.Windows.Forms.PictureBox
        Me.lblFrame5PN = New System.Windows.Forms.Label
        Me.pnlPartnumber3 = New System.Windows.Forms.Panel
        Me.lblFrame3OPT = New System.Windows.Forms.PictureBox
        Me.lblFrame3PN = New System.Windows.Forms.Label
        Me.pnlType = New System.Windows.Forms.Panel
        Me.InsidePanel_0 = New System.Windows.Forms.Panel
        Me.OutsidePanel_0 = New System.Windows.Forms.Panel
        Me.OutsidePanel_4 = New System.Windows.Forms.Panel
        Me.OutsidePanel_6 = New System.Windows.Forms.Panel
        Me.OutsidePanel_7 = New System.Windows.Forms.Panel
        Me.OutsidePanel_5 = New System.Windows.Forms.Panel
        Me.OutsidePanel_3 = New System.Windows.Forms.Panel
        Me.OutsidePanel_1 = New System.Windows.Forms.Panel
        Me.OutsidePanel_2 = New System.Windows.Forms.Panel
        Me.InsidePanel_3 = New System.Windows.Forms.Panel
        Me.InsidePanel_4 = New System.Windows.Forms.Panel
        Me.InsidePanel_5 = New System.Windows.Forms.Panel
        Me.InsidePanel_6 = New System.Windows.Forms.Panel
        Me.InsidePanel_7 = New System.Windows.Forms.Panel
        Me.InsidePanel_1 = New System.Windows.Forms.Panel
        Me.InsidePanel_2 = New System.Windows.Forms.Panel
        Me.InsideBaseRail = New System.Windows.Forms.Panel
        Me.lblPowerIndicator_Inside = New System.Windows.Forms.Label
        Me.pnlTopCap = New System.Windows.Forms.Panel
        Me.picTopTrimOption = New System.Windows.Forms.PictureBox
        Me.pnlSideLabel = New System.Windows.Forms.Panel
        Me.lblDoorSwingIndicator = New System.Windows.Forms.Label
        Me.pnlNRCPartnumber = New System.Windows.Forms.Panel
        Me.picNRCOption = New System.Windows.Forms.PictureBox
        Me.lblOutside = New System.Windows.Forms.Label
        Me.lblInside = New System.Windows.Forms.Label
        Me.OutsideBaseRail = New System.Windows.Forms.Panel
        Me.lblPowerIndicator_Outside = New System.Windows.Forms.Label
        Me.picHeightBox = New System.Windows.Forms.Panel
        Me.lblStackHeight = New System.Windows.Forms.Label
        Me.lblBaseHeight = New System.Windows.Forms.Label
        Me.LabelStackHeight = New System.Windows.Forms.Label
        Me.LabelBaseHeight = New System.Windows.Forms.Label
        Me.lblTotalHeight = New System.Windows.Forms.Label
        Me.LabelTotalHeight = New System.Windows.Forms.Label
        Me.pnlPartnumber0 = New System.Windows.Forms.Panel
        Me.lblFrame0OPT = New System.Windows.Forms.PictureBox
        Me.pnlPartnumber2 = New System.Windows.Forms.Panel
        Me.lblFrame2OPT = New System.Windows.Forms.PictureBox
        Me.lblFrame2PN = New System.Windows.Forms.Label
        Me.pnlPartnumber1 = New System.Windows.Forms.Panel
        Me.lblFrame1OPT = New System.Windows.Forms.PictureBox
        Me.lblFrame1PN = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Tab_Page8 = New System.Windows.Forms.TabControl
        Me.TabPage18 = New System.Windows.Forms.TabPage
        Me.Label55 = New System.Windows.Forms.Label
        Me.Ex_OffModularWood0 = New System.Windows.Forms.PictureBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.Ex_OffModularTrans0 = New System.Windows.Forms.PictureBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Ex_OffModularPerfo0 = New System.Windows.Forms.PictureBox
        Me.Ex_OffModularFab0 = New System.Windows.Forms.PictureBox
        Me.Ex_OffModularPnt0 = New System.Windows.Forms.PictureBox
        Me.Ex_OffModularAco0 = New System.Windows.Forms.PictureBox
        Me.Tab_Page12 = New System.Windows.Forms.TabControl
        Me.TabPage14 = New System.Windows.Forms.TabPage
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Ex_Markerboard2 = New System.Windows.Forms.PictureBox
        Me.Ex_Markerboard0 = New System.Windows.Forms.PictureBox
        Me.Ex_Markerboard3 = New System.Windows.Forms.PictureBox
        Me.Tab_Page3 = New System.Windows.Forms.TabControl
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Ex_Painted2 = New System.Windows.Forms.PictureBox
        Me.Ex_Painted0 = New System.Windows.Forms.PictureBox
        Me.Ex_Painted3 = New System.Windows.Forms.PictureBox
        Me.Tab_Page2 = New System.Windows.Forms.TabControl
        Me.TabPage13 = New System.Windows.Forms.TabPage
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Ex_Perforated2 = New System.Windows.Forms.PictureBox
        Me.Ex_Perforated0 = New System.Windows.Forms.PictureBox
        Me.Tab_Page0 = New System.Windows.Forms.TabControl
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Label15 = New System.Windows.Forms.Label
        Me.Ex_Open1 = New System.Windows.Forms.PictureBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Ex_Open2 = New System.Windows.Forms.PictureBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.Label73 = New System.Windows.Forms.Label
        Me.Ex_DblGlazed2 = New System.Windows.Forms.PictureBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Ex_SngGlazed2 = New System.Windows.Forms.PictureBox
        Me.Tab_Page7 = New System.Windows.Forms.TabControl
        Me.TabPage25 = New System.Windows.Forms.TabPage
        Me.picDoorPanel = New System.Windows.Forms.PictureBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.Tab_Page11 = New System.Windows.Forms.TabControl
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Ex_Translucent2 = New System.Windows.Forms.PictureBox
        Me.Ex_Translucent0 = New System.Windows.Forms.PictureBox
        Me.Ex_Translucent3 = New System.Windows.Forms.PictureBox
        Me.Tab_Page6 = New System.Windows.Forms.TabControl
        Me.TabPage24 = New System.Windows.Forms.TabPage
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.picGlazedPanel80 = New System.Windows.Forms.PictureBox
        Me.picGlazedPanel64 = New System.Windows.Forms.PictureBox
        Me.Tab_Page15 = New System.Windows.Forms.TabControl
        Me.TabPage15 = New System.Windows.Forms.TabPage
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Ex_Special2 = New System.Windows.Forms.PictureBox
        Me.Ex_Special0 = New System.Windows.Forms.PictureBox
        Me.Ex_Special3 = New System.Windows.Forms.PictureBox
        Me.Tab_Page13 = New System.Windows.Forms.TabControl
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Ex_Wood1 = New System.Windows.Forms.PictureBox
        Me.Ex_Wood2 = New System.Windows.Forms.PictureBox
        Me.Ex_Wood0 = New System.Windows.Forms.PictureBox
        Me.Ex_Wood3 = New System.Windows.Forms.PictureBox
        Me.Tab_Page9 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Ex_Monolithic7 = New System.Windows.Forms.PictureBox
        Me.Ex_Monolithic5 = New System.Windows.Forms.PictureBox
        Me.Ex_Monolithic4 = New System.Windows.Forms.PictureBox
        Me.Ex_Monolithic6 = New System.Windows.Forms.PictureBox
        Me.Tab_Page10 = New System.Windows.Forms.TabControl
        Me.TabPage16 = New System.Windows.Forms.TabPage
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Ex_Slat2 = New System.Windows.Forms.PictureBox
        Me.Ex_Slat3 = New System.Windows.Forms.PictureBox
        Me.TabPage17 = New System.Windows.Forms.TabPage
        Me.Label45 = New System.Windows.Forms.Label
        Me.Ex_FabHard2 = New System.Windows.Forms.PictureBox
        Me.Tab_Page4 = New System.Windows.Forms.TabControl
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Label12 = New System.Windows.Forms.Label
        Me.Ex_PortedSlat2 = New System.Windows.Forms.PictureBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Ex_PortedFab2 = New System.Windows.Forms.PictureBox
        Me.Ex_PortedFab3 = New System.Windows.Forms.PictureBox
        Me.Tab_Page1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Ex_Fabric1 = New System.Windows.Forms.PictureBox
        Me.Ex_Fabric2 = New System.Windows.Forms.PictureBox
        Me.Ex_Fabric0 = New System.Windows.Forms.PictureBox
        Me.Ex_Fabric3 = New System.Windows.Forms.PictureBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Ex_Acoustic2 = New System.Windows.Forms.PictureBox
        Me.Ex_Acoustic0 = New System.Windows.Forms.PictureBox
        Me.Ex_Acoustic3 = New System.Windows.Forms.PictureBox
        Me.mnuPopupPanel.SuspendLayout()
        Me.mnuMain.SuspendLayout()
        Me.TabPage26.SuspendLayout()
        CType(Me.Ex_WoodSet5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_WoodSet6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_WoodSet4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_WoodSet7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_WoodSet9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_WoodSet8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFrame7OPT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusBar.SuspendLayout()
        Me.mnuPopupTile.SuspendLayout()
        Me.MnuToolBar.SuspendLayout()
        Me.pnlGroup.SuspendLayout()
        Me.Tab_Page5.SuspendLayout()
        Me.TabPage19.SuspendLayout()
        CType(Me.Expl_Stackon2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Expl_Stackon0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Expl_Stackon1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage22.SuspendLayout()
        CType(Me.Expl_Stackon3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Expl_Stackon4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage23.SuspendLayout()
        CType(Me.Expl_Stackon5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Expl_Stackon6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Page14.SuspendLayout()
        Me.TabPage21.SuspendLayout()
        CType(Me.picSuperBase32, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage20.SuspendLayout()
        CType(Me.picMonolithicBase80, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMonolithicBase53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMonolithicBase64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMonolithicBase48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMonolithicBase42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMonolithicBase32, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.PanelTypeTooBar.SuspendLayout()
        CType(Me.C1DockingTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTab.SuspendLayout()
        Me.c1dtpPanelTypes.SuspendLayout()
        Me.c1dtpProperties.SuspendLayout()
        Me.pnlDesign.SuspendLayout()
        Me.pnlPartnumber7.SuspendLayout()
        Me.pnlPartnumber4.SuspendLayout()
        CType(Me.lblFrame4OPT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPartnumber6.SuspendLayout()
        CType(Me.lblFrame6OPT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPartnumber5.SuspendLayout()
        CType(Me.lblFrame5OPT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPartnumber3.SuspendLayout()
        CType(Me.lblFrame3OPT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlType.SuspendLayout()
        Me.InsideBaseRail.SuspendLayout()
        Me.pnlTopCap.SuspendLayout()
        CType(Me.picTopTrimOption, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSideLabel.SuspendLayout()
        Me.pnlNRCPartnumber.SuspendLayout()
        CType(Me.picNRCOption, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutsideBaseRail.SuspendLayout()
        Me.picHeightBox.SuspendLayout()
        Me.pnlPartnumber0.SuspendLayout()
        CType(Me.lblFrame0OPT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPartnumber2.SuspendLayout()
        CType(Me.lblFrame2OPT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPartnumber1.SuspendLayout()
        CType(Me.lblFrame1OPT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Page8.SuspendLayout()
        Me.TabPage18.SuspendLayout()
        CType(Me.Ex_OffModularWood0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_OffModularTrans0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_OffModularPerfo0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_OffModularFab0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_OffModularPnt0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_OffModularAco0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Page12.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        CType(Me.Ex_Markerboard2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Markerboard0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Markerboard3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Page3.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        CType(Me.Ex_Painted2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Painted0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Painted3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Page2.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        CType(Me.Ex_Perforated2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Perforated0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Page0.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.Ex_Open1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Open2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.Ex_DblGlazed2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_SngGlazed2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Page7.SuspendLayout()
        Me.TabPage25.SuspendLayout()
        CType(Me.picDoorPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Page11.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        CType(Me.Ex_Translucent2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Translucent0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Translucent3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Page6.SuspendLayout()
        Me.TabPage24.SuspendLayout()
        CType(Me.picGlazedPanel80, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGlazedPanel64, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Page15.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        CType(Me.Ex_Special2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Special0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Special3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Page13.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        CType(Me.Ex_Wood1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Wood2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Wood0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Wood3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Page9.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.Ex_Monolithic7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Monolithic5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Monolithic4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Monolithic6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Page10.SuspendLayout()
        Me.TabPage16.SuspendLayout()
        CType(Me.Ex_Slat2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Slat3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage17.SuspendLayout()
        CType(Me.Ex_FabHard2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Page4.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.Ex_PortedSlat2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_PortedFab2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_PortedFab3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Page1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.Ex_Fabric1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Fabric2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Fabric0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Fabric3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.Ex_Acoustic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Acoustic0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Acoustic3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mnuPopupPanel
        '
        Me.mnuPopupPanel.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCPanel, Me.mnuPanelColorOption, Me.mnuCatalogView_Panel, Me.ToolStripSeparator10, Me.mnuCRemoveTop, Me.mnuCRemoveAll, Me.mnuCClearAll, Me.ToolStripSeparator8, Me.mnuCMatch, Me.ToolStripSeparator9, Me.mnuCProperties})
        Me.mnuPopupPanel.Name = "mnuPopupPanel"
        Me.mnuPopupPanel.Size = New System.Drawing.Size(201, 198)
        '
        'mnuCPanel
        '
        Me.mnuCPanel.Image = CType(resources.GetObject("mnuCPanel.Image"), System.Drawing.Image)
        Me.mnuCPanel.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCPanel.Name = "mnuCPanel"
        Me.mnuCPanel.Size = New System.Drawing.Size(200, 22)
        Me.mnuCPanel.Text = "Panel Options"
        '
        'mnuPanelColorOption
        '
        Me.mnuPanelColorOption.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPanelToDefault, Me.mnuDefultToPanel, Me.mnuPanelColorEdit})
        Me.mnuPanelColorOption.Image = CType(resources.GetObject("mnuPanelColorOption.Image"), System.Drawing.Image)
        Me.mnuPanelColorOption.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuPanelColorOption.Name = "mnuPanelColorOption"
        Me.mnuPanelColorOption.Size = New System.Drawing.Size(200, 22)
        Me.mnuPanelColorOption.Text = "Panel Color Option"
        '
        'mnuPanelToDefault
        '
        Me.mnuPanelToDefault.Name = "mnuPanelToDefault"
        Me.mnuPanelToDefault.Size = New System.Drawing.Size(244, 22)
        Me.mnuPanelToDefault.Text = "Set Panel Color to Default Color"
        '
        'mnuDefultToPanel
        '
        Me.mnuDefultToPanel.Name = "mnuDefultToPanel"
        Me.mnuDefultToPanel.Size = New System.Drawing.Size(244, 22)
        Me.mnuDefultToPanel.Text = "Set Default Color  to Panel Color"
        '
        'mnuPanelColorEdit
        '
        Me.mnuPanelColorEdit.Image = CType(resources.GetObject("mnuPanelColorEdit.Image"), System.Drawing.Image)
        Me.mnuPanelColorEdit.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuPanelColorEdit.Name = "mnuPanelColorEdit"
        Me.mnuPanelColorEdit.Size = New System.Drawing.Size(244, 22)
        Me.mnuPanelColorEdit.Text = "Edit Color"
        '
        'mnuCatalogView_Panel
        '
        Me.mnuCatalogView_Panel.Image = CType(resources.GetObject("mnuCatalogView_Panel.Image"), System.Drawing.Image)
        Me.mnuCatalogView_Panel.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCatalogView_Panel.Name = "mnuCatalogView_Panel"
        Me.mnuCatalogView_Panel.Size = New System.Drawing.Size(200, 22)
        Me.mnuCatalogView_Panel.Text = "Catalog View"
        Me.mnuCatalogView_Panel.ToolTipText = "select options from catalog"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(197, 6)
        '
        'mnuCRemoveTop
        '
        Me.mnuCRemoveTop.Image = CType(resources.GetObject("mnuCRemoveTop.Image"), System.Drawing.Image)
        Me.mnuCRemoveTop.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCRemoveTop.Name = "mnuCRemoveTop"
        Me.mnuCRemoveTop.Size = New System.Drawing.Size(200, 22)
        Me.mnuCRemoveTop.Text = "Remove Top Stack On"
        '
        'mnuCRemoveAll
        '
        Me.mnuCRemoveAll.Image = CType(resources.GetObject("mnuCRemoveAll.Image"), System.Drawing.Image)
        Me.mnuCRemoveAll.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCRemoveAll.Name = "mnuCRemoveAll"
        Me.mnuCRemoveAll.Size = New System.Drawing.Size(200, 22)
        Me.mnuCRemoveAll.Text = "Remove All Stack Ons"
        '
        'mnuCClearAll
        '
        Me.mnuCClearAll.Image = CType(resources.GetObject("mnuCClearAll.Image"), System.Drawing.Image)
        Me.mnuCClearAll.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCClearAll.Name = "mnuCClearAll"
        Me.mnuCClearAll.Size = New System.Drawing.Size(200, 22)
        Me.mnuCClearAll.Text = "Clear All Pads"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(197, 6)
        '
        'mnuCMatch
        '
        Me.mnuCMatch.Image = CType(resources.GetObject("mnuCMatch.Image"), System.Drawing.Image)
        Me.mnuCMatch.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCMatch.Name = "mnuCMatch"
        Me.mnuCMatch.Size = New System.Drawing.Size(200, 22)
        Me.mnuCMatch.Text = "Match Inside to Outside"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(197, 6)
        '
        'mnuCProperties
        '
        Me.mnuCProperties.Image = CType(resources.GetObject("mnuCProperties.Image"), System.Drawing.Image)
        Me.mnuCProperties.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCProperties.Name = "mnuCProperties"
        Me.mnuCProperties.Size = New System.Drawing.Size(200, 22)
        Me.mnuCProperties.Text = "Properties"
        '
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuView, Me.mnuOptions, Me.mnuHelp})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(868, 24)
        Me.mnuMain.TabIndex = 70
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNew, Me.mnuOpen, Me.mnuSave, Me.ToolStripSeparator1, Me.mnuPrintPreview, Me.mnuPrint, Me.ToolStripSeparator2, Me.mnuClose})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(37, 20)
        Me.mnuFile.Text = "&File"
        '
        'mnuNew
        '
        Me.mnuNew.Image = CType(resources.GetObject("mnuNew.Image"), System.Drawing.Image)
        Me.mnuNew.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuNew.Name = "mnuNew"
        Me.mnuNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuNew.Size = New System.Drawing.Size(176, 22)
        Me.mnuNew.Text = "&New"
        '
        'mnuOpen
        '
        Me.mnuOpen.Image = CType(resources.GetObject("mnuOpen.Image"), System.Drawing.Image)
        Me.mnuOpen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuOpen.Size = New System.Drawing.Size(176, 22)
        Me.mnuOpen.Text = "&Open"
        '
        'mnuSave
        '
        Me.mnuSave.Image = CType(resources.GetObject("mnuSave.Image"), System.Drawing.Image)
        Me.mnuSave.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuSave.Name = "mnuSave"
        Me.mnuSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuSave.Size = New System.Drawing.Size(176, 22)
        Me.mnuSave.Text = "&Save"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(173, 6)
        '
        'mnuPrintPreview
        '
        Me.mnuPrintPreview.Image = CType(resources.GetObject("mnuPrintPreview.Image"), System.Drawing.Image)
        Me.mnuPrintPreview.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuPrintPreview.Name = "mnuPrintPreview"
        Me.mnuPrintPreview.Size = New System.Drawing.Size(176, 22)
        Me.mnuPrintPreview.Text = "Preview Panel Type"
        '
        'mnuPrint
        '
        Me.mnuPrint.Image = CType(resources.GetObject("mnuPrint.Image"), System.Drawing.Image)
        Me.mnuPrint.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuPrint.Name = "mnuPrint"
        Me.mnuPrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuPrint.Size = New System.Drawing.Size(176, 22)
        Me.mnuPrint.Text = "&Print"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(173, 6)
        '
        'mnuClose
        '
        Me.mnuClose.Image = CType(resources.GetObject("mnuClose.Image"), System.Drawing.Image)
        Me.mnuClose.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuClose.Name = "mnuClose"
        Me.mnuClose.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.mnuClose.Size = New System.Drawing.Size(176, 22)
        Me.mnuClose.Tag = "Close"
        Me.mnuClose.Text = "&Close"
        '
        'mnuView
        '
        Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPN, Me.mnuGraphic, Me.mnuOnTop, Me.mnuStatusbar, Me.mnuShowTip, Me.ToolStripSeparator18, Me.mnuPath})
        Me.mnuView.Name = "mnuView"
        Me.mnuView.Size = New System.Drawing.Size(44, 20)
        Me.mnuView.Text = "&View"
        '
        'mnuPN
        '
        Me.mnuPN.Image = CType(resources.GetObject("mnuPN.Image"), System.Drawing.Image)
        Me.mnuPN.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuPN.Name = "mnuPN"
        Me.mnuPN.Size = New System.Drawing.Size(158, 22)
        Me.mnuPN.Text = "Part Num&ber"
        '
        'mnuGraphic
        '
        Me.mnuGraphic.Image = CType(resources.GetObject("mnuGraphic.Image"), System.Drawing.Image)
        Me.mnuGraphic.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuGraphic.Name = "mnuGraphic"
        Me.mnuGraphic.Size = New System.Drawing.Size(158, 22)
        Me.mnuGraphic.Text = "&Tile Image"
        '
        'mnuOnTop
        '
        Me.mnuOnTop.Image = CType(resources.GetObject("mnuOnTop.Image"), System.Drawing.Image)
        Me.mnuOnTop.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuOnTop.Name = "mnuOnTop"
        Me.mnuOnTop.Size = New System.Drawing.Size(158, 22)
        Me.mnuOnTop.Text = "Always on Top"
        '
        'mnuStatusbar
        '
        Me.mnuStatusbar.Checked = True
        Me.mnuStatusbar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuStatusbar.Image = CType(resources.GetObject("mnuStatusbar.Image"), System.Drawing.Image)
        Me.mnuStatusbar.Name = "mnuStatusbar"
        Me.mnuStatusbar.Size = New System.Drawing.Size(158, 22)
        Me.mnuStatusbar.Text = "Show Status Bar"
        '
        'mnuShowTip
        '
        Me.mnuShowTip.Image = CType(resources.GetObject("mnuShowTip.Image"), System.Drawing.Image)
        Me.mnuShowTip.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuShowTip.Name = "mnuShowTip"
        Me.mnuShowTip.Size = New System.Drawing.Size(158, 22)
        Me.mnuShowTip.Tag = "Tip"
        Me.mnuShowTip.Text = "Show Tip"
        Me.mnuShowTip.Visible = False
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(155, 6)
        '
        'mnuPath
        '
        Me.mnuPath.Image = CType(resources.GetObject("mnuPath.Image"), System.Drawing.Image)
        Me.mnuPath.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuPath.Name = "mnuPath"
        Me.mnuPath.Size = New System.Drawing.Size(158, 22)
        Me.mnuPath.Text = "Project Path"
        '
        'mnuOptions
        '
        Me.mnuOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSIFOptions, Me.mnuPanelOptions, Me.ToolStripSeparator4, Me.mnuRemoveTop, Me.mnuRemoveAll, Me.mnuClearAll, Me.ToolStripSeparator5, Me.mnuMatch, Me.mnuProperties})
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.Size = New System.Drawing.Size(61, 20)
        Me.mnuOptions.Text = "Options"
        '
        'mnuSIFOptions
        '
        Me.mnuSIFOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSIFTAG3, Me.ToolStripSeparator17, Me.mnuSIFTag4, Me.ToolStripSeparator6, Me.mnuOptionsSIFOptionsBaseTag, Me.mnuSIFTag5SideLevel, Me.mnuSIFTag5Color})
        Me.mnuSIFOptions.Image = CType(resources.GetObject("mnuSIFOptions.Image"), System.Drawing.Image)
        Me.mnuSIFOptions.Name = "mnuSIFOptions"
        Me.mnuSIFOptions.Size = New System.Drawing.Size(200, 22)
        Me.mnuSIFOptions.Text = "&SIF Options"
        '
        'mnuSIFTAG3
        '
        Me.mnuSIFTAG3.Name = "mnuSIFTAG3"
        Me.mnuSIFTAG3.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.mnuSIFTAG3.Size = New System.Drawing.Size(235, 22)
        Me.mnuSIFTAG3.Text = "SIF Tag3"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(232, 6)
        '
        'mnuSIFTag4
        '
        Me.mnuSIFTag4.Name = "mnuSIFTag4"
        Me.mnuSIFTag4.Size = New System.Drawing.Size(235, 22)
        Me.mnuSIFTag4.Text = "SIF Tag4"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(232, 6)
        '
        'mnuOptionsSIFOptionsBaseTag
        '
        Me.mnuOptionsSIFOptionsBaseTag.Name = "mnuOptionsSIFOptionsBaseTag"
        Me.mnuOptionsSIFOptionsBaseTag.Size = New System.Drawing.Size(235, 22)
        Me.mnuOptionsSIFOptionsBaseTag.Text = "Add Tag5 to Base Frame"
        '
        'mnuSIFTag5SideLevel
        '
        Me.mnuSIFTag5SideLevel.Name = "mnuSIFTag5SideLevel"
        Me.mnuSIFTag5SideLevel.Size = New System.Drawing.Size(235, 22)
        Me.mnuSIFTag5SideLevel.Text = "SIF Tag5 = Type + Side + Level"
        '
        'mnuSIFTag5Color
        '
        Me.mnuSIFTag5Color.Name = "mnuSIFTag5Color"
        Me.mnuSIFTag5Color.Size = New System.Drawing.Size(235, 22)
        Me.mnuSIFTag5Color.Text = "SIF Tag5 = Color"
        '
        'mnuPanelOptions
        '
        Me.mnuPanelOptions.Image = CType(resources.GetObject("mnuPanelOptions.Image"), System.Drawing.Image)
        Me.mnuPanelOptions.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuPanelOptions.Name = "mnuPanelOptions"
        Me.mnuPanelOptions.Size = New System.Drawing.Size(200, 22)
        Me.mnuPanelOptions.Text = "&Panel Options"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(197, 6)
        '
        'mnuRemoveTop
        '
        Me.mnuRemoveTop.Image = CType(resources.GetObject("mnuRemoveTop.Image"), System.Drawing.Image)
        Me.mnuRemoveTop.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuRemoveTop.Name = "mnuRemoveTop"
        Me.mnuRemoveTop.Size = New System.Drawing.Size(200, 22)
        Me.mnuRemoveTop.Text = "Remove Top Stack On"
        '
        'mnuRemoveAll
        '
        Me.mnuRemoveAll.Image = CType(resources.GetObject("mnuRemoveAll.Image"), System.Drawing.Image)
        Me.mnuRemoveAll.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuRemoveAll.Name = "mnuRemoveAll"
        Me.mnuRemoveAll.Size = New System.Drawing.Size(200, 22)
        Me.mnuRemoveAll.Text = "Remove All Stack Ons"
        '
        'mnuClearAll
        '
        Me.mnuClearAll.Image = CType(resources.GetObject("mnuClearAll.Image"), System.Drawing.Image)
        Me.mnuClearAll.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuClearAll.Name = "mnuClearAll"
        Me.mnuClearAll.Size = New System.Drawing.Size(200, 22)
        Me.mnuClearAll.Text = "Clear All Pads"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(197, 6)
        '
        'mnuMatch
        '
        Me.mnuMatch.Image = CType(resources.GetObject("mnuMatch.Image"), System.Drawing.Image)
        Me.mnuMatch.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuMatch.Name = "mnuMatch"
        Me.mnuMatch.Size = New System.Drawing.Size(200, 22)
        Me.mnuMatch.Text = "Match Inside to Outside"
        '
        'mnuProperties
        '
        Me.mnuProperties.Image = CType(resources.GetObject("mnuProperties.Image"), System.Drawing.Image)
        Me.mnuProperties.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuProperties.Name = "mnuProperties"
        Me.mnuProperties.Size = New System.Drawing.Size(200, 22)
        Me.mnuProperties.Text = "Properties"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(44, 20)
        Me.mnuHelp.Text = "&Help"
        '
        'mnuAbout
        '
        Me.mnuAbout.Image = CType(resources.GetObject("mnuAbout.Image"), System.Drawing.Image)
        Me.mnuAbout.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(176, 22)
        Me.mnuAbout.Text = "&About PanelBuilder"
        '
        'ToolTip
        '
        Me.ToolTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'TabPage26
        '
        Me.TabPage26.AutoScroll = True
        Me.TabPage26.AutoScrollMargin = New System.Drawing.Size(10, 0)
        Me.TabPage26.BackColor = System.Drawing.Color.White
        Me.TabPage26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage26.Controls.Add(Me.Label88)
        Me.TabPage26.Controls.Add(Me.Ex_WoodSet5)
        Me.TabPage26.Controls.Add(Me.Ex_WoodSet6)
        Me.TabPage26.Controls.Add(Me.Ex_WoodSet4)
        Me.TabPage26.Controls.Add(Me.Ex_WoodSet7)
        Me.TabPage26.Controls.Add(Me.Label79)
        Me.TabPage26.Controls.Add(Me.Ex_WoodSet9)
        Me.TabPage26.Controls.Add(Me.Label78)
        Me.TabPage26.Controls.Add(Me.Label77)
        Me.TabPage26.Controls.Add(Me.Label80)
        Me.TabPage26.Controls.Add(Me.Label76)
        Me.TabPage26.Controls.Add(Me.Ex_WoodSet8)
        Me.TabPage26.Location = New System.Drawing.Point(4, 22)
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.Size = New System.Drawing.Size(282, 293)
        Me.TabPage26.TabIndex = 1
        Me.TabPage26.Text = "Wood Pad Sets"
        Me.ToolTip.SetToolTip(Me.TabPage26, "Pre-Configured Matching Wood Pad Sets")
        Me.TabPage26.ToolTipText = "Pre-Configured Matching Wood Pad Sets"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Label88.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label88.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label88.Location = New System.Drawing.Point(444, 175)
        Me.Label88.Name = "Label88"
        Me.Label88.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label88.Size = New System.Drawing.Size(54, 14)
        Me.Label88.TabIndex = 47
        Me.Label88.Text = "80"" Wood"
        '
        'Ex_WoodSet5
        '
        Me.Ex_WoodSet5.Image = CType(resources.GetObject("Ex_WoodSet5.Image"), System.Drawing.Image)
        Me.Ex_WoodSet5.Location = New System.Drawing.Point(15, 15)
        Me.Ex_WoodSet5.Name = "Ex_WoodSet5"
        Me.Ex_WoodSet5.Size = New System.Drawing.Size(115, 96)
        Me.Ex_WoodSet5.TabIndex = 36
        Me.Ex_WoodSet5.TabStop = False
        Me.Ex_WoodSet5.Tag = "5"
        '
        'Ex_WoodSet6
        '
        Me.Ex_WoodSet6.Image = CType(resources.GetObject("Ex_WoodSet6.Image"), System.Drawing.Image)
        Me.Ex_WoodSet6.Location = New System.Drawing.Point(148, 15)
        Me.Ex_WoodSet6.Name = "Ex_WoodSet6"
        Me.Ex_WoodSet6.Size = New System.Drawing.Size(115, 128)
        Me.Ex_WoodSet6.TabIndex = 35
        Me.Ex_WoodSet6.TabStop = False
        Me.Ex_WoodSet6.Tag = "6"
        '
        'Ex_WoodSet4
        '
        Me.Ex_WoodSet4.Image = CType(resources.GetObject("Ex_WoodSet4.Image"), System.Drawing.Image)
        Me.Ex_WoodSet4.Location = New System.Drawing.Point(148, 174)
        Me.Ex_WoodSet4.Name = "Ex_WoodSet4"
        Me.Ex_WoodSet4.Size = New System.Drawing.Size(115, 84)
        Me.Ex_WoodSet4.TabIndex = 34
        Me.Ex_WoodSet4.TabStop = False
        Me.Ex_WoodSet4.Tag = "4"
        '
        'Ex_WoodSet7
        '
        Me.Ex_WoodSet7.Image = CType(resources.GetObject("Ex_WoodSet7.Image"), System.Drawing.Image)
        Me.Ex_WoodSet7.Location = New System.Drawing.Point(15, 142)
        Me.Ex_WoodSet7.Name = "Ex_WoodSet7"
        Me.Ex_WoodSet7.Size = New System.Drawing.Size(115, 116)
        Me.Ex_WoodSet7.TabIndex = 37
        Me.Ex_WoodSet7.TabStop = False
        Me.Ex_WoodSet7.Tag = "7"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label79.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label79.Location = New System.Drawing.Point(178, 258)
        Me.Label79.Name = "Label79"
        Me.Label79.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label79.Size = New System.Drawing.Size(54, 14)
        Me.Label79.TabIndex = 38
        Me.Label79.Text = "42"" Wood"
        '
        'Ex_WoodSet9
        '
        Me.Ex_WoodSet9.Image = CType(resources.GetObject("Ex_WoodSet9.Image"), System.Drawing.Image)
        Me.Ex_WoodSet9.Location = New System.Drawing.Point(414, 15)
        Me.Ex_WoodSet9.Name = "Ex_WoodSet9"
        Me.Ex_WoodSet9.Size = New System.Drawing.Size(115, 160)
        Me.Ex_WoodSet9.TabIndex = 46
        Me.Ex_WoodSet9.TabStop = False
        Me.Ex_WoodSet9.Tag = "9"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label78.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label78.Location = New System.Drawing.Point(45, 258)
        Me.Label78.Name = "Label78"
        Me.Label78.RightToLeft = System.Windows.Forms.RightToLeft.No
        Call InitializeComponentPart2()
        Call InitializeComponentPart3()
        Call InitializeComponentPart4()
        Call InitializeComponentPart5()
        Call InitializeComponentPart6()
    End Sub
End Class
