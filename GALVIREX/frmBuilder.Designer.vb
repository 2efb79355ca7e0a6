Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuilder))
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.picStatusBarColor = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel0 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabG_13 = New System.Windows.Forms.RadioButton()
        Me.TabG_11 = New System.Windows.Forms.RadioButton()
        Me.lblRacewayPower_0 = New System.Windows.Forms.Label()
        Me.lblCover_Inside = New System.Windows.Forms.Label()
        Me.TabG_2 = New System.Windows.Forms.RadioButton()
        Me.TabG_9 = New System.Windows.Forms.RadioButton()
        Me.TabG_1 = New System.Windows.Forms.RadioButton()
        Me.StatusBar = New System.Windows.Forms.StatusStrip()
        Me.btGraphic = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.btSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.btPrint = New System.Windows.Forms.ToolStripButton()
        Me.btPrintPreview = New System.Windows.Forms.ToolStripButton()
        Me.lblInside = New System.Windows.Forms.Label()
        Me.btOpen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.btOnTop = New System.Windows.Forms.ToolStripButton()
        Me.btStatus = New System.Windows.Forms.ToolStripButton()
        Me.btToolTip = New System.Windows.Forms.ToolStripButton()
        Me.btCatalogView = New System.Windows.Forms.ToolStripButton()
        Me.btPN = New System.Windows.Forms.ToolStripButton()
        Me.TabG_6 = New System.Windows.Forms.RadioButton()
        Me.lblRacewayPower_1 = New System.Windows.Forms.Label()
        Me.mnuClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrintPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuView = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPN = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGraphic = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOnTop = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStatusbar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuShowTip = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPath = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabG_7 = New System.Windows.Forms.RadioButton()
        Me.lblTopCap = New System.Windows.Forms.Label()
        Me.TabG_5 = New System.Windows.Forms.RadioButton()
        Me.TabG_4 = New System.Windows.Forms.RadioButton()
        Me.lblAcousticalLevel = New System.Windows.Forms.Label()
        Me.lblBeltlinePower = New System.Windows.Forms.Label()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblLocking = New System.Windows.Forms.Label()
        Me.mnuMain = New System.Windows.Forms.MenuStrip()
        Me.mnuOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSIFOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSIFTAG3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSIFTag4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSIFTag5SideLevel = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSIFTag5Color = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPanelOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuRemoveTop = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRemoveAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClearAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuMatch = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProperties = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabG_0 = New System.Windows.Forms.RadioButton()
        Me.lblOutside = New System.Windows.Forms.Label()
        Me.lblCover_Outside = New System.Windows.Forms.Label()
        Me.TabG_10 = New System.Windows.Forms.RadioButton()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Ex_BaseFrame_3 = New System.Windows.Forms.PictureBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Ex_BaseFrame_4 = New System.Windows.Forms.PictureBox()
        Me.Ex_BaseFrame_5 = New System.Windows.Forms.PictureBox()
        Me.Ex_BaseFrame_0 = New System.Windows.Forms.PictureBox()
        Me.Ex_BaseFrame_1 = New System.Windows.Forms.PictureBox()
        Me.Ex_BaseFrame_2 = New System.Windows.Forms.PictureBox()
        Me.btHelp = New System.Windows.Forms.ToolStripButton()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.PanelOptions1 = New System.Windows.Forms.PictureBox()
        Me._lblComm_21 = New System.Windows.Forms.Label()
        Me._lblComm_20 = New System.Windows.Forms.Label()
        Me._lblComm_17 = New System.Windows.Forms.Label()
        Me._lblComm_18 = New System.Windows.Forms.Label()
        Me._lblComm_19 = New System.Windows.Forms.Label()
        Me._lblComm_3 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Ex_OpenBaseFrame_3 = New System.Windows.Forms.PictureBox()
        Me.Ex_OpenBaseFrame_4 = New System.Windows.Forms.PictureBox()
        Me.Ex_OpenBaseFrame_5 = New System.Windows.Forms.PictureBox()
        Me.Ex_OpenBaseFrame_0 = New System.Windows.Forms.PictureBox()
        Me.Ex_OpenBaseFrame_1 = New System.Windows.Forms.PictureBox()
        Me.Ex_OpenBaseFrame_2 = New System.Windows.Forms.PictureBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.TabPage17 = New System.Windows.Forms.TabPage()
        Me.Ex_Special_8 = New System.Windows.Forms.PictureBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Ex_Special_7 = New System.Windows.Forms.PictureBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Ex_Special_6 = New System.Windows.Forms.PictureBox()
        Me.Ex_Special_5 = New System.Windows.Forms.PictureBox()
        Me.Ex_Special_4 = New System.Windows.Forms.PictureBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Ex_Special_3 = New System.Windows.Forms.PictureBox()
        Me.Ex_Special_2 = New System.Windows.Forms.PictureBox()
        Me.Ex_Special_1 = New System.Windows.Forms.PictureBox()
        Me.Ex_Special_0 = New System.Windows.Forms.PictureBox()
        Me.Tab_Page4 = New System.Windows.Forms.TabControl()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Ex_WoodSet_7 = New System.Windows.Forms.PictureBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Ex_WoodSet_6 = New System.Windows.Forms.PictureBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Ex_WoodSet_5 = New System.Windows.Forms.PictureBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Ex_WoodSet_4 = New System.Windows.Forms.PictureBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Ex_WoodSet_3 = New System.Windows.Forms.PictureBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Ex_WoodSet_2 = New System.Windows.Forms.PictureBox()
        Me.Tab_Page8 = New System.Windows.Forms.TabControl()
        Me.Tab_Page5 = New System.Windows.Forms.TabControl()
        Me.Tab_Page9 = New System.Windows.Forms.TabControl()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Ex_Fab_Green7 = New System.Windows.Forms.PictureBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Ex_Fab_Green0 = New System.Windows.Forms.PictureBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Ex_Fab_Green1 = New System.Windows.Forms.PictureBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Ex_Fab_Green2 = New System.Windows.Forms.PictureBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Ex_Fab_Green3 = New System.Windows.Forms.PictureBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Ex_Fab_Green4 = New System.Windows.Forms.PictureBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Ex_Fab_Green5 = New System.Windows.Forms.PictureBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Ex_Fab_Green6 = New System.Windows.Forms.PictureBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Ex_Fab_Green8 = New System.Windows.Forms.PictureBox()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Ex_Fab_Green_Tech6 = New System.Windows.Forms.PictureBox()
        Me.Ex_Fab_Green_Tech3 = New System.Windows.Forms.PictureBox()
        Me.Ex_Fab_Green_Tech5 = New System.Windows.Forms.PictureBox()
        Me.Ex_Fab_Green_Tech2 = New System.Windows.Forms.PictureBox()
        Me.Ex_Fab_Green_Tech4 = New System.Windows.Forms.PictureBox()
        Me.Ex_Fab_Green_Tech1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.mnuCRemoveTop = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPopupPanel = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuCPanel = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCatalogView_Panel = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCRemoveAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCClearAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuCMatch = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuCProperties = New System.Windows.Forms.ToolStripMenuItem()
        Me.btExit = New System.Windows.Forms.ToolStripButton()
        Me.Ex_Laminate1 = New System.Windows.Forms.PictureBox()
        Me.mnuPopupTile = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuTileColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTileToDefault = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDefaultToTile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuEditColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCatalogView_Tile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInsertTile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDeleteTile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuTileProperties = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage23 = New System.Windows.Forms.TabPage()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Ex_Laminate_Tech4 = New System.Windows.Forms.PictureBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Ex_Laminate_Tech1 = New System.Windows.Forms.PictureBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Ex_Laminate_Tech2 = New System.Windows.Forms.PictureBox()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Ex_Laminate_Tech5 = New System.Windows.Forms.PictureBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Ex_Laminate_Tech3 = New System.Windows.Forms.PictureBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Ex_Laminate_Tech6 = New System.Windows.Forms.PictureBox()
        Me.Tab_Page13 = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Ex_Glass1 = New System.Windows.Forms.PictureBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.EX_Open1 = New System.Windows.Forms.PictureBox()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Ex_Laminate3 = New System.Windows.Forms.PictureBox()
        Me.pnlTopCap = New System.Windows.Forms.Panel()
        Me.picTopTrimOption = New System.Windows.Forms.PictureBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.OutsideStackOn_3 = New System.Windows.Forms.Label()
        Me.InsideStackOn_0 = New System.Windows.Forms.Label()
        Me.InsideStackOn_3 = New System.Windows.Forms.Label()
        Me.InsideStackOn_1 = New System.Windows.Forms.Label()
        Me.InsideStackOn_2 = New System.Windows.Forms.Label()
        Me.OutsideStackOn_2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Tab_Page11 = New System.Windows.Forms.TabControl()
        Me.TabPage25 = New System.Windows.Forms.TabPage()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Ex_Laminate8 = New System.Windows.Forms.PictureBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Ex_Laminate7 = New System.Windows.Forms.PictureBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Ex_Laminate6 = New System.Windows.Forms.PictureBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Ex_Laminate5 = New System.Windows.Forms.PictureBox()
        Me.Ex_Laminate4 = New System.Windows.Forms.PictureBox()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Ex_Laminate2 = New System.Windows.Forms.PictureBox()
        Me.Ex_Laminate0 = New System.Windows.Forms.PictureBox()
        Me.MarkInside_1 = New System.Windows.Forms.Label()
        Me.lblStackHeight = New System.Windows.Forms.Label()
        Me.MarkOutside_6 = New System.Windows.Forms.Label()
        Me.MarkInside_2 = New System.Windows.Forms.Label()
        Me.picHeightBox = New System.Windows.Forms.Panel()
        Me.lblNumberOfStack = New System.Windows.Forms.Label()
        Me.lblBaseHeight = New System.Windows.Forms.Label()
        Me.LabelStackHeight = New System.Windows.Forms.Label()
        Me.LabelBaseHeight = New System.Windows.Forms.Label()
        Me.lblTotalHeight = New System.Windows.Forms.Label()
        Me.LabelTotalHeight = New System.Windows.Forms.Label()
        Me.lstTypesList = New System.Windows.Forms.ListBox()
        Me.pnlSideLabel = New System.Windows.Forms.Panel()
        Me.lblSlidingDoorHandedness = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.InsidePanel_2 = New System.Windows.Forms.Panel()
        Me.cboTypes = New System.Windows.Forms.ComboBox()
        Me.mnuDeleteType = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.txtPanelTypeDescription = New System.Windows.Forms.TextBox()
        Me.btnSavePanelType = New System.Windows.Forms.ToolStripButton()
        Me.lblProperties = New System.Windows.Forms.Label()
        Me.mnuRefreshType = New System.Windows.Forms.ToolStripButton()
        Me.ElementPropertyGrid = New System.Windows.Forms.PropertyGrid()
        Me.PanelPropertyGrid = New System.Windows.Forms.PropertyGrid()
        Me.c1dtpPanelTypes = New C1.Win.C1Command.C1DockingTabPage()
        Me.OutsidePanel_0 = New System.Windows.Forms.Panel()
        Me.lblBeltlinePower2 = New System.Windows.Forms.Panel()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.lblBeltlinePower1 = New System.Windows.Forms.Panel()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.MarkOutside_3 = New System.Windows.Forms.Label()
        Me.MarkOutside_7 = New System.Windows.Forms.Label()
        Me.MarkOutside_2 = New System.Windows.Forms.Label()
        Me.MarkOutside_1 = New System.Windows.Forms.Label()
        Me.MarkOutside_8 = New System.Windows.Forms.Label()
        Me.MarkOutside_4 = New System.Windows.Forms.Label()
        Me.MarkOutside_5 = New System.Windows.Forms.Label()
        Me.btnPreviewPanelType = New System.Windows.Forms.ToolStripButton()
        Me.c1dtpProperties = New C1.Win.C1Command.C1DockingTabPage()
        Me.ToptrimPropertyGrid = New System.Windows.Forms.PropertyGrid()
        Me.OutsidePanel_2 = New System.Windows.Forms.Panel()
        Me.OutsidePanel_raceway = New System.Windows.Forms.Panel()
        Me.bRacewayPower2 = New System.Windows.Forms.Panel()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.bRacewayPower1 = New System.Windows.Forms.Panel()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.lblSingleGang_0 = New System.Windows.Forms.Label()
        Me.imgKnockouts_1 = New System.Windows.Forms.Label()
        Me.imgKnockouts_0 = New System.Windows.Forms.Label()
        Me.btnOpenPanelType = New System.Windows.Forms.ToolStripButton()
        Me.pnlType = New System.Windows.Forms.Panel()
        Me.InsidePanel_raceway = New System.Windows.Forms.Panel()
        Me.bRacewayPower4 = New System.Windows.Forms.Panel()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.bRacewayPower3 = New System.Windows.Forms.Panel()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.lblSingleGang_1 = New System.Windows.Forms.Label()
        Me.imgKnockouts_2 = New System.Windows.Forms.Label()
        Me.imgKnockouts_3 = New System.Windows.Forms.Label()
        Me.InsidePanel_1 = New System.Windows.Forms.Panel()
        Me.InsidePanel_0 = New System.Windows.Forms.Panel()
        Me.lblBeltlinePower4 = New System.Windows.Forms.Panel()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.lblBeltlinePower3 = New System.Windows.Forms.Panel()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.MarkInside_3 = New System.Windows.Forms.Label()
        Me.MarkInside_4 = New System.Windows.Forms.Label()
        Me.MarkInside_5 = New System.Windows.Forms.Label()
        Me.MarkInside_6 = New System.Windows.Forms.Label()
        Me.MarkInside_7 = New System.Windows.Forms.Label()
        Me.MarkInside_8 = New System.Windows.Forms.Label()
        Me.OutsidePanel_1 = New System.Windows.Forms.Panel()
        Me.OutsideStackOn_0 = New System.Windows.Forms.Label()
        Me.OutsideStackOn_1 = New System.Windows.Forms.Label()
        Me.PanelTypeTooBar = New System.Windows.Forms.ToolStrip()
        Me.C1DockingTab = New C1.Win.C1Command.C1DockingTab()
        Me.pnlProperty = New System.Windows.Forms.FlowLayoutPanel()
        Me.pnlGroup = New System.Windows.Forms.Panel()
        Me.pnlDesign = New System.Windows.Forms.Panel()
        Me.lblPanelTypeName = New System.Windows.Forms.Label()
        Me.pnlPartnumber0 = New System.Windows.Forms.Panel()
        Me.lblFrame0PN = New System.Windows.Forms.Label()
        Me.lblFrame0OPT = New System.Windows.Forms.PictureBox()
        Me.pnlPartnumber2 = New System.Windows.Forms.Panel()
        Me.lblFrame2OPT = New System.Windows.Forms.PictureBox()
        Me.lblFrame2PN = New System.Windows.Forms.Label()
        Me.pnlPartnumber1 = New System.Windows.Forms.Panel()
        Me.lblFrame1OPT = New System.Windows.Forms.PictureBox()
        Me.lblFrame1PN = New System.Windows.Forms.Label()
        Me.TabG_12 = New System.Windows.Forms.RadioButton()
        Me.TabG_8 = New System.Windows.Forms.RadioButton()
        Me.TabG_3 = New System.Windows.Forms.RadioButton()
        Me.Tab_Page6 = New System.Windows.Forms.TabControl()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblStackNumber_2 = New System.Windows.Forms.Label()
        Me.lblStackNumber_1 = New System.Windows.Forms.Label()
        Me.lblStackNumber_0 = New System.Windows.Forms.Label()
        Me.Ex_AddFrame_2 = New System.Windows.Forms.PictureBox()
        Me.Ex_AddFrame_1 = New System.Windows.Forms.PictureBox()
        Me.Ex_AddFrame_0 = New System.Windows.Forms.PictureBox()
        Me.Tab_Page7 = New System.Windows.Forms.TabControl()
        Me.tbglasspanel = New System.Windows.Forms.TabPage()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.PanelOptions2 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Ex_GlassFrame_RC3 = New System.Windows.Forms.PictureBox()
        Me.Ex_GlassFrame_RC4 = New System.Windows.Forms.PictureBox()
        Me.Ex_GlassFrame_RC2 = New System.Windows.Forms.PictureBox()
        Me.Ex_GlassFrame_RC1 = New System.Windows.Forms.PictureBox()
        Me.Ex_GlassFrame_RC0 = New System.Windows.Forms.PictureBox()
        Me.tbglassNRW = New System.Windows.Forms.TabPage()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.PanelOptions5 = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Ex_GlassFrame_NRC3 = New System.Windows.Forms.PictureBox()
        Me.Ex_GlassFrame_NRC4 = New System.Windows.Forms.PictureBox()
        Me.Ex_GlassFrame_NRC2 = New System.Windows.Forms.PictureBox()
        Me.Ex_GlassFrame_NRC1 = New System.Windows.Forms.PictureBox()
        Me.Ex_GlassFrame_NRC0 = New System.Windows.Forms.PictureBox()
        Me.Tab_Page0 = New System.Windows.Forms.TabControl()
        Me.TabPage19 = New System.Windows.Forms.TabPage()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Ex_Wood_8 = New System.Windows.Forms.PictureBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Ex_Wood_7 = New System.Windows.Forms.PictureBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Ex_Wood_6 = New System.Windows.Forms.PictureBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Ex_Wood_5 = New System.Windows.Forms.PictureBox()
        Me.Ex_Wood_4 = New System.Windows.Forms.PictureBox()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Ex_Wood_3 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Ex_Wood_2 = New System.Windows.Forms.PictureBox()
        Me.Ex_Wood_1 = New System.Windows.Forms.PictureBox()
        Me.Ex_Wood_0 = New System.Windows.Forms.PictureBox()
        Me.TabPage22 = New System.Windows.Forms.TabPage()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Wood_Tech1 = New System.Windows.Forms.PictureBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Wood_Tech4 = New System.Windows.Forms.PictureBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Wood_Tech2 = New System.Windows.Forms.PictureBox()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Wood_Tech5 = New System.Windows.Forms.PictureBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Wood_Tech3 = New System.Windows.Forms.PictureBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Wood_Tech6 = New System.Windows.Forms.PictureBox()
        Me.Tab_Page12 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Ex_SlidingDoor2 = New System.Windows.Forms.PictureBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Ex_SlidingDoor1 = New System.Windows.Forms.PictureBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Ex_SlidingDoor0 = New System.Windows.Forms.PictureBox()
        Me.PanelOptions6 = New System.Windows.Forms.PictureBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Tab_Page10 = New System.Windows.Forms.TabControl()
        Me.TabPage24 = New System.Windows.Forms.TabPage()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Ex_Steel3 = New System.Windows.Forms.PictureBox()
        Me.Ex_Steel2 = New System.Windows.Forms.PictureBox()
        Me.Ex_Steel1 = New System.Windows.Forms.PictureBox()
        Me.Ex_Steel0 = New System.Windows.Forms.PictureBox()
        Me.Tab_Page1 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Ex_Fabric_8 = New System.Windows.Forms.PictureBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Ex_Fabric_7 = New System.Windows.Forms.PictureBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Ex_Fabric_6 = New System.Windows.Forms.PictureBox()
        Me.Ex_Fabric_5 = New System.Windows.Forms.PictureBox()
        Me.Ex_Fabric_4 = New System.Windows.Forms.PictureBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Ex_Fabric_3 = New System.Windows.Forms.PictureBox()
        Me.Ex_Fabric_2 = New System.Windows.Forms.PictureBox()
        Me.Ex_Fabric_1 = New System.Windows.Forms.PictureBox()
        Me.Ex_Fabric_0 = New System.Windows.Forms.PictureBox()
        Me.TabPage26 = New System.Windows.Forms.TabPage()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Ex_Technology_1 = New System.Windows.Forms.PictureBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Ex_Technology_4 = New System.Windows.Forms.PictureBox()
        Me.Ex_Technology_6 = New System.Windows.Forms.PictureBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Ex_Technology_3 = New System.Windows.Forms.PictureBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Ex_Technology_2 = New System.Windows.Forms.PictureBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Ex_Technology_5 = New System.Windows.Forms.PictureBox()
        Me.Tab_Page2 = New System.Windows.Forms.TabControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Ex_Slat_1 = New System.Windows.Forms.PictureBox()
        Me.Ex_Slat_0 = New System.Windows.Forms.PictureBox()
        Me.TabPage21 = New System.Windows.Forms.TabPage()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Ex_Slat_Tech1 = New System.Windows.Forms.PictureBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Ex_Slat_Tech2 = New System.Windows.Forms.PictureBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Ex_Slat_Tech3 = New System.Windows.Forms.PictureBox()
        Me.Tab_Page3 = New System.Windows.Forms.TabControl()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Ex_Markboard_3 = New System.Windows.Forms.PictureBox()
        Me.Ex_Markboard_2 = New System.Windows.Forms.PictureBox()
        Me.Ex_Markboard_1 = New System.Windows.Forms.PictureBox()
        Me.Ex_Markboard_0 = New System.Windows.Forms.PictureBox()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MnuToolBar = New System.Windows.Forms.ToolStrip()
        Me.btNew = New System.Windows.Forms.ToolStripButton()
        Me.ProjectBrowser = New System.Windows.Forms.FolderBrowserDialog()
        Me.StatusBar.SuspendLayout()
        Me.mnuMain.SuspendLayout()
        CType(Me.Ex_BaseFrame_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_BaseFrame_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_BaseFrame_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_BaseFrame_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_BaseFrame_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_BaseFrame_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.PanelOptions1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.Ex_OpenBaseFrame_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_OpenBaseFrame_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_OpenBaseFrame_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_OpenBaseFrame_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_OpenBaseFrame_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_OpenBaseFrame_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage17.SuspendLayout()
        CType(Me.Ex_Special_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Special_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Special_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Special_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Special_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Special_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Special_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Special_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Special_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Page4.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        CType(Me.Ex_WoodSet_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_WoodSet_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_WoodSet_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_WoodSet_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_WoodSet_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_WoodSet_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Page8.SuspendLayout()
        Me.Tab_Page5.SuspendLayout()
        Me.Tab_Page9.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        CType(Me.Ex_Fab_Green7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Fab_Green0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Fab_Green1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Fab_Green2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Fab_Green3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Fab_Green4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Fab_Green5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Fab_Green6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Fab_Green8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage11.SuspendLayout()
        CType(Me.Ex_Fab_Green_Tech6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Fab_Green_Tech3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Fab_Green_Tech5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Fab_Green_Tech2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Fab_Green_Tech4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Fab_Green_Tech1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuPopupPanel.SuspendLayout()
        CType(Me.Ex_Laminate1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuPopupTile.SuspendLayout()
        Me.TabPage23.SuspendLayout()
        CType(Me.Ex_Laminate_Tech4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Laminate_Tech1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Laminate_Tech2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Laminate_Tech5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Laminate_Tech3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Laminate_Tech6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Page13.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.Ex_Glass1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        CType(Me.EX_Open1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Laminate3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTopCap.SuspendLayout()
        CType(Me.picTopTrimOption, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Page11.SuspendLayout()
        Me.TabPage25.SuspendLayout()
        CType(Me.Ex_Laminate8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Laminate7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Laminate6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Laminate5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Laminate4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Laminate2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Laminate0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.picHeightBox.SuspendLayout()
        Me.pnlSideLabel.SuspendLayout()
        Me.InsidePanel_2.SuspendLayout()
        Me.c1dtpPanelTypes.SuspendLayout()
        Me.OutsidePanel_0.SuspendLayout()
        Me.lblBeltlinePower2.SuspendLayout()
        Me.lblBeltlinePower1.SuspendLayout()
        Me.c1dtpProperties.SuspendLayout()
        Me.OutsidePanel_2.SuspendLayout()
        Me.OutsidePanel_raceway.SuspendLayout()
        Me.bRacewayPower2.SuspendLayout()
        Me.bRacewayPower1.SuspendLayout()
        Me.pnlType.SuspendLayout()
        Me.InsidePanel_raceway.SuspendLayout()
        Me.bRacewayPower4.SuspendLayout()
        Me.bRacewayPower3.SuspendLayout()
        Me.InsidePanel_1.SuspendLayout()
        Me.InsidePanel_0.SuspendLayout()
        Me.lblBeltlinePower4.SuspendLayout()
        Me.lblBeltlinePower3.SuspendLayout()
        Me.OutsidePanel_1.SuspendLayout()
        Me.PanelTypeTooBar.SuspendLayout()
        CType(Me.C1DockingTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTab.SuspendLayout()
        Me.pnlProperty.SuspendLayout()
        Me.pnlGroup.SuspendLayout()
        Me.pnlDesign.SuspendLayout()
        Me.pnlPartnumber0.SuspendLayout()
        CType(Me.lblFrame0OPT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPartnumber2.SuspendLayout()
        CType(Me.lblFrame2OPT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPartnumber1.SuspendLayout()
        CType(Me.lblFrame1OPT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Page6.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_AddFrame_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_AddFrame_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_AddFrame_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Page7.SuspendLayout()
        Me.tbglasspanel.SuspendLayout()
        CType(Me.PanelOptions2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_GlassFrame_RC3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_GlassFrame_RC4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_GlassFrame_RC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_GlassFrame_RC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_GlassFrame_RC0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbglassNRW.SuspendLayout()
        CType(Me.PanelOptions5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_GlassFrame_NRC3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_GlassFrame_NRC4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_GlassFrame_NRC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_GlassFrame_NRC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_GlassFrame_NRC0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Page0.SuspendLayout()
        Me.TabPage19.SuspendLayout()
        CType(Me.Ex_Wood_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Wood_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Wood_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Wood_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Wood_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Wood_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Wood_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Wood_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Wood_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage22.SuspendLayout()
        CType(Me.Wood_Tech1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Wood_Tech4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Wood_Tech2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Wood_Tech5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Wood_Tech3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Wood_Tech6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Page12.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.Ex_SlidingDoor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_SlidingDoor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_SlidingDoor0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelOptions6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Page10.SuspendLayout()
        Me.TabPage24.SuspendLayout()
        CType(Me.Ex_Steel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Steel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Steel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Steel0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Page1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.Ex_Fabric_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Fabric_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Fabric_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Fabric_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Fabric_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Fabric_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Fabric_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Fabric_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Fabric_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage26.SuspendLayout()
        CType(Me.Ex_Technology_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Technology_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Technology_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Technology_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Technology_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Technology_5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Page2.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.Ex_Slat_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Slat_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage21.SuspendLayout()
        CType(Me.Ex_Slat_Tech1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Slat_Tech2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Slat_Tech3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Page3.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        CType(Me.Ex_Markboard_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Markboard_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Markboard_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ex_Markboard_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MnuToolBar.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(595, 228)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(35, 13)
        Me.Label21.TabIndex = 45
        Me.Label21.Text = "72"" H"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(121, 15)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'picStatusBarColor
        '
        Me.picStatusBarColor.AutoSize = False
        Me.picStatusBarColor.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.picStatusBarColor.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.picStatusBarColor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.picStatusBarColor.Name = "picStatusBarColor"
        Me.picStatusBarColor.Size = New System.Drawing.Size(20, 19)
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.AutoSize = False
        Me.ToolStripStatusLabel8.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatusLabel8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(100, 19)
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.AutoSize = False
        Me.ToolStripStatusLabel7.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatusLabel7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(100, 19)
        Me.ToolStripStatusLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel0
        '
        Me.ToolStripStatusLabel0.AutoSize = False
        Me.ToolStripStatusLabel0.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel0.Image = CType(resources.GetObject("ToolStripStatusLabel0.Image"), System.Drawing.Image)
        Me.ToolStripStatusLabel0.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripStatusLabel0.Name = "ToolStripStatusLabel0"
        Me.ToolStripStatusLabel0.Size = New System.Drawing.Size(655, 19)
        Me.ToolStripStatusLabel0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabG_13
        '
        Me.TabG_13.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_13.BackgroundImage = CType(resources.GetObject("TabG_13.BackgroundImage"), System.Drawing.Image)
        Me.TabG_13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TabG_13.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_13.FlatAppearance.BorderSize = 3
        Me.TabG_13.Location = New System.Drawing.Point(574, 30)
        Me.TabG_13.Name = "TabG_13"
        Me.TabG_13.Size = New System.Drawing.Size(65, 30)
        Me.TabG_13.TabIndex = 46
        Me.TabG_13.Tag = "13"
        Me.ToolTip.SetToolTip(Me.TabG_13, "Glass and Open Tiles")
        Me.TabG_13.UseVisualStyleBackColor = True
        '
        'TabG_11
        '
        Me.TabG_11.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_11.BackgroundImage = CType(resources.GetObject("TabG_11.BackgroundImage"), System.Drawing.Image)
        Me.TabG_11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TabG_11.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_11.FlatAppearance.BorderSize = 3
        Me.TabG_11.Location = New System.Drawing.Point(640, 0)
        Me.TabG_11.Name = "TabG_11"
        Me.TabG_11.Size = New System.Drawing.Size(65, 30)
        Me.TabG_11.TabIndex = 45
        Me.TabG_11.Tag = "11"
        Me.ToolTip.SetToolTip(Me.TabG_11, "Laminate Tiles")
        Me.TabG_11.UseVisualStyleBackColor = True
        '
        'lblRacewayPower_0
        '
        Me.lblRacewayPower_0.AutoSize = True
        Me.lblRacewayPower_0.BackColor = System.Drawing.Color.Transparent
        Me.lblRacewayPower_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRacewayPower_0.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRacewayPower_0.ForeColor = System.Drawing.Color.Red
        Me.lblRacewayPower_0.Location = New System.Drawing.Point(22, 7)
        Me.lblRacewayPower_0.Name = "lblRacewayPower_0"
        Me.lblRacewayPower_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRacewayPower_0.Size = New System.Drawing.Size(12, 11)
        Me.lblRacewayPower_0.TabIndex = 148
        Me.lblRacewayPower_0.Text = "N"
        Me.ToolTip.SetToolTip(Me.lblRacewayPower_0, "Raceway Power")
        '
        'lblCover_Inside
        '
        Me.lblCover_Inside.AutoSize = True
        Me.lblCover_Inside.BackColor = System.Drawing.Color.Transparent
        Me.lblCover_Inside.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCover_Inside.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCover_Inside.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCover_Inside.Location = New System.Drawing.Point(84, 7)
        Me.lblCover_Inside.Name = "lblCover_Inside"
        Me.lblCover_Inside.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCover_Inside.Size = New System.Drawing.Size(12, 11)
        Me.lblCover_Inside.TabIndex = 146
        Me.lblCover_Inside.Text = "N"
        Me.ToolTip.SetToolTip(Me.lblCover_Inside, "Raceway Cover")
        '
        'TabG_2
        '
        Me.TabG_2.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_2.BackgroundImage = CType(resources.GetObject("TabG_2.BackgroundImage"), System.Drawing.Image)
        Me.TabG_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TabG_2.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_2.FlatAppearance.BorderSize = 3
        Me.TabG_2.Location = New System.Drawing.Point(442, 30)
        Me.TabG_2.Name = "TabG_2"
        Me.TabG_2.Size = New System.Drawing.Size(65, 30)
        Me.TabG_2.TabIndex = 44
        Me.TabG_2.Tag = "2"
        Me.ToolTip.SetToolTip(Me.TabG_2, "Slat Tiles")
        Me.TabG_2.UseVisualStyleBackColor = True
        '
        'TabG_9
        '
        Me.TabG_9.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_9.BackgroundImage = CType(resources.GetObject("TabG_9.BackgroundImage"), System.Drawing.Image)
        Me.TabG_9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TabG_9.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_9.FlatAppearance.BorderSize = 3
        Me.TabG_9.Location = New System.Drawing.Point(442, 0)
        Me.TabG_9.Name = "TabG_9"
        Me.TabG_9.Size = New System.Drawing.Size(65, 30)
        Me.TabG_9.TabIndex = 42
        Me.TabG_9.Tag = "9"
        Me.ToolTip.SetToolTip(Me.TabG_9, "Fabric Green Core Tiles")
        Me.TabG_9.UseVisualStyleBackColor = True
        '
        'TabG_1
        '
        Me.TabG_1.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_1.BackgroundImage = CType(resources.GetObject("TabG_1.BackgroundImage"), System.Drawing.Image)
        Me.TabG_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TabG_1.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.TabG_1.FlatAppearance.BorderSize = 3
        Me.TabG_1.Location = New System.Drawing.Point(376, 0)
        Me.TabG_1.Name = "TabG_1"
        Me.TabG_1.Size = New System.Drawing.Size(65, 30)
        Me.TabG_1.TabIndex = 3
        Me.TabG_1.Tag = "1"
        Me.ToolTip.SetToolTip(Me.TabG_1, "Fabric Standard Core Tiles")
        Me.TabG_1.UseVisualStyleBackColor = True
        '
        'StatusBar
        '
        Me.StatusBar.AllowMerge = False
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel0, Me.ToolStripStatusLabel7, Me.ToolStripStatusLabel8, Me.picStatusBarColor, Me.ToolStripStatusLabel1})
        Me.StatusBar.Location = New System.Drawing.Point(0, 501)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(875, 24)
        Me.StatusBar.SizingGrip = False
        Me.StatusBar.Stretch = False
        Me.StatusBar.TabIndex = 94
        '
        'btGraphic
        '
        Me.btGraphic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btGraphic.Image = CType(resources.GetObject("btGraphic.Image"), System.Drawing.Image)
        Me.btGraphic.ImageTransparentColor = System.Drawing.Color.White
        Me.btGraphic.Name = "btGraphic"
        Me.btGraphic.Size = New System.Drawing.Size(23, 22)
        Me.btGraphic.Tag = "Graph"
        Me.btGraphic.ToolTipText = "Show Tile Graphic"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 25)
        '
        'btSave
        '
        Me.btSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btSave.Image = CType(resources.GetObject("btSave.Image"), System.Drawing.Image)
        Me.btSave.ImageTransparentColor = System.Drawing.Color.White
        Me.btSave.Name = "btSave"
        Me.btSave.Size = New System.Drawing.Size(23, 22)
        Me.btSave.Tag = "Save"
        Me.btSave.ToolTipText = "Save panel type"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 25)
        '
        'btPrint
        '
        Me.btPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btPrint.Image = CType(resources.GetObject("btPrint.Image"), System.Drawing.Image)
        Me.btPrint.ImageTransparentColor = System.Drawing.Color.White
        Me.btPrint.Name = "btPrint"
        Me.btPrint.Size = New System.Drawing.Size(23, 22)
        Me.btPrint.Tag = "Print"
        Me.btPrint.ToolTipText = "Print.."
        '
        'btPrintPreview
        '
        Me.btPrintPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btPrintPreview.Image = CType(resources.GetObject("btPrintPreview.Image"), System.Drawing.Image)
        Me.btPrintPreview.ImageTransparentColor = System.Drawing.Color.White
        Me.btPrintPreview.Name = "btPrintPreview"
        Me.btPrintPreview.Size = New System.Drawing.Size(23, 22)
        Me.btPrintPreview.Tag = "Preview"
        Me.btPrintPreview.ToolTipText = "Preview Panel Type"
        '
        'lblInside
        '
        Me.lblInside.AutoSize = True
        Me.lblInside.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInside.ForeColor = System.Drawing.Color.Black
        Me.lblInside.Location = New System.Drawing.Point(161, 3)
        Me.lblInside.Name = "lblInside"
        Me.lblInside.Size = New System.Drawing.Size(35, 14)
        Me.lblInside.TabIndex = 8
        Me.lblInside.Text = "Inside"
        '
        'btOpen
        '
        Me.btOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btOpen.Image = CType(resources.GetObject("btOpen.Image"), System.Drawing.Image)
        Me.btOpen.ImageTransparentColor = System.Drawing.Color.White
        Me.btOpen.Name = "btOpen"
        Me.btOpen.Size = New System.Drawing.Size(23, 22)
        Me.btOpen.Tag = "Open"
        Me.btOpen.ToolTipText = "Open panel type"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 25)
        '
        'btOnTop
        '
        Me.btOnTop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btOnTop.Image = CType(resources.GetObject("btOnTop.Image"), System.Drawing.Image)
        Me.btOnTop.ImageTransparentColor = System.Drawing.Color.White
        Me.btOnTop.Name = "btOnTop"
        Me.btOnTop.Size = New System.Drawing.Size(23, 22)
        Me.btOnTop.Tag = "OnTop"
        Me.btOnTop.ToolTipText = "Always on Top"
        '
        'btStatus
        '
        Me.btStatus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btStatus.Image = CType(resources.GetObject("btStatus.Image"), System.Drawing.Image)
        Me.btStatus.ImageTransparentColor = System.Drawing.Color.White
        Me.btStatus.Name = "btStatus"
        Me.btStatus.Size = New System.Drawing.Size(23, 22)
        Me.btStatus.Tag = "Status"
        Me.btStatus.ToolTipText = "Show Status Bar"
        '
        'btToolTip
        '
        Me.btToolTip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btToolTip.Image = CType(resources.GetObject("btToolTip.Image"), System.Drawing.Image)
        Me.btToolTip.ImageTransparentColor = System.Drawing.Color.White
        Me.btToolTip.Name = "btToolTip"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
    End Sub
End Class
