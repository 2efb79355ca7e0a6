Partial Class frmPanelBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPanelBuilder))
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.optionPage = New System.Windows.Forms.PictureBox()
        Me.Pages_1 = New System.Windows.Forms.RadioButton()
        Me.Pages_3 = New System.Windows.Forms.RadioButton()
        Me.Pages_0 = New System.Windows.Forms.RadioButton()
        Me.Pages_2 = New System.Windows.Forms.RadioButton()
        Me.Pages_9 = New System.Windows.Forms.RadioButton()
        Me.Pages_4 = New System.Windows.Forms.RadioButton()
        Me.Pages_8 = New System.Windows.Forms.RadioButton()
        Me.lblStackOn = New System.Windows.Forms.Label()
        Me.lblSlidingDoor = New System.Windows.Forms.Label()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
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
        Me.mnuPopupPanel = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuCPanel = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCatalogView_Panel = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnucPanelColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCEditPanelColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCPanelColorToDef = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCDefToPanelColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuCRemoveTop = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCRemoveAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCClearAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuCMatch = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuCProperties = New System.Windows.Forms.ToolStripMenuItem()
        Me.cboTypes = New System.Windows.Forms.ComboBox()
        Me.txtPanelTypeDescription = New System.Windows.Forms.TextBox()
        Me.PanelTypeTooBar = New System.Windows.Forms.ToolStrip()
        Me.btnOpenPanelType = New System.Windows.Forms.ToolStripButton()
        Me.btnSavePanelType = New System.Windows.Forms.ToolStripButton()
        Me.btnPreviewPanelType = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.mnuDeleteType = New System.Windows.Forms.ToolStripButton()
        Me.mnuRefreshType = New System.Windows.Forms.ToolStripButton()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.lstTypeslist = New System.Windows.Forms.ListBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.C1DockingTab = New C1.Win.C1Command.C1DockingTab()
        Me.c1dtpPanelTypes = New C1.Win.C1Command.C1DockingTabPage()
        Me.c1dtpProperties = New C1.Win.C1Command.C1DockingTabPage()
        Me.lblProperties = New System.Windows.Forms.Label()
        Me.PanelPropertyGrid = New System.Windows.Forms.PropertyGrid()
        Me.ToptrimPropertyGrid = New System.Windows.Forms.PropertyGrid()
        Me.ElementPropertyGrid = New System.Windows.Forms.PropertyGrid()
        Me.mnuMain = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPrintPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuView = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPN = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGraphic = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuOnTop = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPath = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStatusbar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuShowTip = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSIFOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSIFTAG3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSIFTAG4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSifTag5SideLevel = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.MnuToolBar = New System.Windows.Forms.ToolStrip()
        Me.btNew = New System.Windows.Forms.ToolStripButton()
        Me.btOpen = New System.Windows.Forms.ToolStripButton()
        Me.btSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.btPrint = New System.Windows.Forms.ToolStripButton()
        Me.btPrintPreview = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.btPN = New System.Windows.Forms.ToolStripButton()
        Me.btGraphic = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.btCatalogView = New System.Windows.Forms.ToolStripButton()
        Me.btOnTop = New System.Windows.Forms.ToolStripButton()
        Me.btStatus = New System.Windows.Forms.ToolStripButton()
        Me.btTips = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.btHelp = New System.Windows.Forms.ToolStripButton()
        Me.btExit = New System.Windows.Forms.ToolStripButton()
        Me.StatusBar = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel0 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.picStatusBarColor = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pnlGroup = New System.Windows.Forms.Panel()
        Me.Tab_Page_8 = New System.Windows.Forms.TabControl()
        Me.TabPage17 = New System.Windows.Forms.TabPage()
        Me.Ex_Fabric_10 = New System.Windows.Forms.Label()
        Me.Ex_Fabric_9 = New System.Windows.Forms.Label()
        Me.Ex_Fabric_8 = New System.Windows.Forms.Label()
        Me.Ex_Fabric_7 = New System.Windows.Forms.Label()
        Me.Ex_Fabric_6 = New System.Windows.Forms.Label()
        Me.Ex_Fabric_5 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Ex_Fabric_4 = New System.Windows.Forms.Label()
        Me.Ex_Fabric_3 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TabPage18 = New System.Windows.Forms.TabPage()
        Me.Ex_Fabric_2 = New System.Windows.Forms.Label()
        Me.Ex_Fabric_1 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Pages_7 = New System.Windows.Forms.RadioButton()
        Me.Pages_6 = New System.Windows.Forms.RadioButton()
        Me.Pages_5 = New System.Windows.Forms.RadioButton()
        Me.pnlDesign = New System.Windows.Forms.Panel()
        Me.pnlType = New System.Windows.Forms.Panel()
        Me.pnlSideLabel = New System.Windows.Forms.Panel()
        Me.lblInside = New System.Windows.Forms.Label()
        Me.lblOutside = New System.Windows.Forms.Label()
        Me.lblDoorSwing = New System.Windows.Forms.Label()
        Me.lblTopCap = New System.Windows.Forms.Label()
        Me.OutsidePanel_4 = New System.Windows.Forms.Panel()
        Me.outsidePic_4 = New System.Windows.Forms.PictureBox()
        Me.lblOutside_4 = New System.Windows.Forms.Label()
        Me.OutsidePanel_0 = New System.Windows.Forms.Panel()
        Me.outsidePic_0 = New System.Windows.Forms.PictureBox()
        Me.MarkOutside_3 = New System.Windows.Forms.Label()
        Me.MarkOutside_7 = New System.Windows.Forms.Label()
        Me.MarkOutside_2 = New System.Windows.Forms.Label()
        Me.MarkOutside_1 = New System.Windows.Forms.Label()
        Me.MarkOutside_8 = New System.Windows.Forms.Label()
        Me.MarkOutside_4 = New System.Windows.Forms.Label()
        Me.MarkOutside_5 = New System.Windows.Forms.Label()
        Me.MarkOutside_6 = New System.Windows.Forms.Label()
        Me.lblOutside_0 = New System.Windows.Forms.Label()
        Me.InsidePanel_1 = New System.Windows.Forms.Panel()
        Me.lblInside_1 = New System.Windows.Forms.Label()
        Me.InsidePanel_0 = New System.Windows.Forms.Panel()
        Me.MarkInside_1 = New System.Windows.Forms.Label()
        Me.MarkInside_2 = New System.Windows.Forms.Label()
        Me.MarkInside_3 = New System.Windows.Forms.Label()
        Me.MarkInside_4 = New System.Windows.Forms.Label()
        Me.MarkInside_5 = New System.Windows.Forms.Label()
        Me.MarkInside_6 = New System.Windows.Forms.Label()
        Me.MarkInside_7 = New System.Windows.Forms.Label()
        Me.MarkInside_8 = New System.Windows.Forms.Label()
        Me.lblInside_0 = New System.Windows.Forms.Label()
        Me.InsidePanel_2 = New System.Windows.Forms.Panel()
        Me.lblInside_2 = New System.Windows.Forms.Label()
        Me.InsidePanel_3 = New System.Windows.Forms.Panel()
        Me.lblInside_3 = New System.Windows.Forms.Label()
        Me.InsidePanel_4 = New System.Windows.Forms.Panel()
        Me.lblInside_4 = New System.Windows.Forms.Label()
        Me.OutsidePanel_1 = New System.Windows.Forms.Panel()
        Me.outsidePic_1 = New System.Windows.Forms.PictureBox()
        Me.lblOutside_1 = New System.Windows.Forms.Label()
        Me.picInsideframebase = New System.Windows.Forms.Panel()
        Me.BaseRail_Info_5 = New System.Windows.Forms.Label()
        Me.BaseRail_Info_3 = New System.Windows.Forms.Label()
        Me.BaseRail_Info_2 = New System.Windows.Forms.Label()
        Me.InsideBaseRail_S1 = New System.Windows.Forms.Label()
        Me.InsideBaseRail_S2 = New System.Windows.Forms.Label()
        Me.InsidePower_1 = New System.Windows.Forms.Label()
        Me.InsidePower_0 = New System.Windows.Forms.Label()
        Me.BaseRail_WallOutlet_1 = New System.Windows.Forms.Label()
        Me.OutsidePanel_2 = New System.Windows.Forms.Panel()
        Me.outsidePic_2 = New System.Windows.Forms.PictureBox()
        Me.lblOutside_2 = New System.Windows.Forms.Label()
        Me.picoutsideframebase = New System.Windows.Forms.Panel()
        Me.BaseRail_Info_4 = New System.Windows.Forms.Label()
        Me.BaseRail_Info_1 = New System.Windows.Forms.Label()
        Me.OutsideBaseRail_S1 = New System.Windows.Forms.Label()
        Me.OutsideBaseRail_S2 = New System.Windows.Forms.Label()
        Me.Outsidepower_1 = New System.Windows.Forms.Label()
        Me.Outsidepower_0 = New System.Windows.Forms.Label()
        Me.BaseRail_WallOutlet_0 = New System.Windows.Forms.Label()
        Me.BaseRail_Info_0 = New System.Windows.Forms.Label()
        Me.OutsidePanel_3 = New System.Windows.Forms.Panel()
        Me.outsidePic_3 = New System.Windows.Forms.PictureBox()
        Me.lblOutside_3 = New System.Windows.Forms.Label()
        Me.picHeightBox = New System.Windows.Forms.Panel()
        Me.lblBaseHeight = New System.Windows.Forms.Label()
        Me.LabelTotalHeight = New System.Windows.Forms.Label()
        Me.lblTotalHeight = New System.Windows.Forms.Label()
        Me.lblStackHeight = New System.Windows.Forms.Label()
        Me.LabelBaseHeight = New System.Windows.Forms.Label()
        Me.LabelStackHeight = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Tab_Page_0 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lblFram40_0 = New System.Windows.Forms.Label()
        Me.lblFram48_0 = New System.Windows.Forms.Label()
        Me.lblFram56_0 = New System.Windows.Forms.Label()
        Me.lblFram32_0 = New System.Windows.Forms.Label()
        Me.lblFram64_0 = New System.Windows.Forms.Label()
        Me.lblFram72_0 = New System.Windows.Forms.Label()
        Me.lblFram80_0 = New System.Windows.Forms.Label()
        Me._lblComm_22 = New System.Windows.Forms.Label()
        Me._lblComm_21 = New System.Windows.Forms.Label()
        Me._lblComm_20 = New System.Windows.Forms.Label()
        Me._lblComm_17 = New System.Windows.Forms.Label()
        Me._lblComm_18 = New System.Windows.Forms.Label()
        Me._lblComm_19 = New System.Windows.Forms.Label()
        Me._lblComm_3 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lblFram40_1 = New System.Windows.Forms.Label()
        Me.lblFram48_1 = New System.Windows.Forms.Label()
        Me.lblFram56_1 = New System.Windows.Forms.Label()
        Me.lblFram32_1 = New System.Windows.Forms.Label()
        Me.lblFram64_1 = New System.Windows.Forms.Label()
        Me.lblFram72_1 = New System.Windows.Forms.Label()
        Me.lblFram80_1 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.lblFram40_2 = New System.Windows.Forms.Label()
        Me.lblFram48_2 = New System.Windows.Forms.Label()
        Me.lblFram56_2 = New System.Windows.Forms.Label()
        Me.lblFram64_2 = New System.Windows.Forms.Label()
        Me.lblFram72_2 = New System.Windows.Forms.Label()
        Me.lblFram80_2 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.lblFram40_3 = New System.Windows.Forms.Label()
        Me.lblFram48_3 = New System.Windows.Forms.Label()
        Me.lblFram56_3 = New System.Windows.Forms.Label()
        Me.lblFram32_3 = New System.Windows.Forms.Label()
        Me.lblFram64_3 = New System.Windows.Forms.Label()
        Me.lblFram72_3 = New System.Windows.Forms.Label()
        Me.lblFram80_3 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.lblFram40_4 = New System.Windows.Forms.Label()
        Me.lblFram48_4 = New System.Windows.Forms.Label()
        Me.lblFram56_4 = New System.Windows.Forms.Label()
        Me.lblFram32_4 = New System.Windows.Forms.Label()
        Me.lblFram64_4 = New System.Windows.Forms.Label()
        Me.lblFram72_4 = New System.Windows.Forms.Label()
        Me.lblFram80_4 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Tab_Page_4 = New System.Windows.Forms.TabControl()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.Ex_Markerboard_4 = New System.Windows.Forms.Label()
        Me.Ex_Markerboard_3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Ex_Markerboard_2 = New System.Windows.Forms.Label()
        Me.Ex_Markerboard_1 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Tab_Page_9 = New System.Windows.Forms.TabControl()
        Me.TabPage19 = New System.Windows.Forms.TabPage()
        Me.Ex_Special_10 = New System.Windows.Forms.Label()
        Me.Ex_Special_9 = New System.Windows.Forms.Label()
        Me.Ex_Special_8 = New System.Windows.Forms.Label()
        Me.Ex_Special_7 = New System.Windows.Forms.Label()
        Me.Ex_Special_6 = New System.Windows.Forms.Label()
        Me.Ex_Special_5 = New System.Windows.Forms.Label()
        Me._lblComm_73 = New System.Windows.Forms.Label()
        Me._lblComm_74 = New System.Windows.Forms.Label()
        Me._lblComm_75 = New System.Windows.Forms.Label()
        Me._lblComm_76 = New System.Windows.Forms.Label()
        Me._lblComm_77 = New System.Windows.Forms.Label()
        Me._lblComm_78 = New System.Windows.Forms.Label()
        Me.Ex_Special_4 = New System.Windows.Forms.Label()
        Me.Ex_Special_3 = New System.Windows.Forms.Label()
        Me._lblComm_46 = New System.Windows.Forms.Label()
        Me._lblComm_47 = New System.Windows.Forms.Label()
        Me.TabPage20 = New System.Windows.Forms.TabPage()
        Me.Ex_Special_2 = New System.Windows.Forms.Label()
        Me.Ex_Special_1 = New System.Windows.Forms.Label()
        Me.Ex_Special_0 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Tab_Page_5 = New System.Windows.Forms.TabControl()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.Ex_Translucent_10 = New System.Windows.Forms.Label()
        Me.Ex_Translucent_9 = New System.Windows.Forms.Label()
        Me.Ex_Translucent_8 = New System.Windows.Forms.Label()
        Me.Ex_Translucent_7 = New System.Windows.Forms.Label()
        Me.Ex_Translucent_6 = New System.Windows.Forms.Label()
        Me.Ex_Translucent_5 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Ex_Translucent_4 = New System.Windows.Forms.Label()
        Me.Ex_Translucent_3 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.Ex_Translucent_2 = New System.Windows.Forms.Label()
        Me.Ex_Translucent_1 = New System.Windows.Forms.Label()
        Me.Ex_Translucent_0 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Tab_Page_7 = New System.Windows.Forms.TabControl()
        Me.TabPage15 = New System.Windows.Forms.TabPage()
        Me.Ex_Wood_10 = New System.Windows.Forms.Label()
        Me.Ex_Wood_9 = New System.Windows.Forms.Label()
        Me.Ex_Wood_8 = New System.Windows.Forms.Label()
        Me.Ex_Wood_7 = New System.Windows.Forms.Label()
        Me.Ex_Wood_6 = New System.Windows.Forms.Label()
        Me.Ex_Wood_5 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Ex_Wood_4 = New System.Windows.Forms.Label()
        Me.Ex_Wood_3 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TabPage16 = New System.Windows.Forms.TabPage()
        Me.Ex_Wood_2 = New System.Windows.Forms.Label()
        Me.Ex_Wood_1 = New System.Windows.Forms.Label()
        Me.Ex_Wood_0 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Tab_Page_6 = New System.Windows.Forms.TabControl()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.Ex_WallCovering_10 = New System.Windows.Forms.Label()
        Me.Ex_WallCovering_9 = New System.Windows.Forms.Label()
        Me.Ex_WallCovering_8 = New System.Windows.Forms.Label()
        Me.Ex_WallCovering_7 = New System.Windows.Forms.Label()
        Me.Ex_WallCovering_6 = New System.Windows.Forms.Label()
        Me.Ex_WallCovering_5 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Ex_WallCovering_4 = New System.Windows.Forms.Label()
        Me.Ex_WallCovering_3 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TabPage14 = New System.Windows.Forms.TabPage()
        Me.Ex_WallCovering_2 = New System.Windows.Forms.Label()
        Me.Ex_WallCovering_1 = New System.Windows.Forms.Label()
        Me.Ex_WallCovering_0 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Tab_Page_1 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.StackOn_0 = New System.Windows.Forms.Label()
        Me.StackOn_1 = New System.Windows.Forms.Label()
        Me.lblStackOnIndicator_1 = New System.Windows.Forms.Label()
        Me.Line5_0 = New System.Windows.Forms.Label()
        Me.lblComm_4 = New System.Windows.Forms.Label()
        Me.lblStackOnIndicator_0 = New System.Windows.Forms.Label()
        Me.Line3_0 = New System.Windows.Forms.Label()
        Me.Line4_0 = New System.Windows.Forms.Label()
        Me.lblComm_36 = New System.Windows.Forms.Label()
        Me.lblComm_25 = New System.Windows.Forms.Label()
        Me.Tab_Page_3 = New System.Windows.Forms.TabControl()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.GlassFrame_2 = New System.Windows.Forms.Label()
        Me.GlassFrame_1 = New System.Windows.Forms.Label()
        Me.GlassFrame_0 = New System.Windows.Forms.Label()
        Me.lblComm_0 = New System.Windows.Forms.Label()
        Me.lblComm_81 = New System.Windows.Forms.Label()
        Me.lblComm_82 = New System.Windows.Forms.Label()
        Me.Tab_Page_2 = New System.Windows.Forms.TabControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me._lblComm_1 = New System.Windows.Forms.Label()
        Me.DoorFrame = New System.Windows.Forms.Label()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.optionPage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuPopupTile.SuspendLayout()
        Me.mnuPopupPanel.SuspendLayout()
        Me.PanelTypeTooBar.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.C1DockingTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTab.SuspendLayout()
        Me.c1dtpPanelTypes.SuspendLayout()
        Me.c1dtpProperties.SuspendLayout()
        Me.mnuMain.SuspendLayout()
        Me.MnuToolBar.SuspendLayout()
        Me.StatusBar.SuspendLayout()
        Me.pnlGroup.SuspendLayout()
        Me.Tab_Page_8.SuspendLayout()
        Me.TabPage17.SuspendLayout()
        Me.TabPage18.SuspendLayout()
        Me.pnlDesign.SuspendLayout()
        Me.pnlType.SuspendLayout()
        Me.pnlSideLabel.SuspendLayout()
        Me.OutsidePanel_4.SuspendLayout()
        CType(Me.outsidePic_4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OutsidePanel_0.SuspendLayout()
        CType(Me.outsidePic_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InsidePanel_1.SuspendLayout()
        Me.InsidePanel_0.SuspendLayout()
        Me.InsidePanel_2.SuspendLayout()
        Me.InsidePanel_3.SuspendLayout()
        Me.InsidePanel_4.SuspendLayout()
        Me.OutsidePanel_1.SuspendLayout()
        CType(Me.outsidePic_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.picInsideframebase.SuspendLayout()
        Me.OutsidePanel_2.SuspendLayout()
        CType(Me.outsidePic_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.picoutsideframebase.SuspendLayout()
        Me.OutsidePanel_3.SuspendLayout()
        CType(Me.outsidePic_3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.picHeightBox.SuspendLayout()
        Me.Tab_Page_0.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.Tab_Page_4.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.Tab_Page_9.SuspendLayout()
        Me.TabPage19.SuspendLayout()
        Me.TabPage20.SuspendLayout()
        Me.Tab_Page_5.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.Tab_Page_7.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.TabPage16.SuspendLayout()
        Me.Tab_Page_6.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.Tab_Page_1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Tab_Page_3.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.Tab_Page_2.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.SuspendLayout()
        '
        'optionPage
        '
        Me.optionPage.Image = CType(resources.GetObject("optionPage.Image"), System.Drawing.Image)
        Me.optionPage.Location = New System.Drawing.Point(563, 57)
        Me.optionPage.Name = "optionPage"
        Me.optionPage.Size = New System.Drawing.Size(17, 16)
        Me.optionPage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.optionPage.TabIndex = 56
        Me.optionPage.TabStop = False
        Me.ToolTip.SetToolTip(Me.optionPage, "Click to select panel option.")
        Me.optionPage.Visible = False
        '
        'Pages_1
        '
        Me.Pages_1.Appearance = System.Windows.Forms.Appearance.Button
        Me.Pages_1.BackColor = System.Drawing.SystemColors.Control
        Me.Pages_1.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.Pages_1.FlatAppearance.BorderSize = 2
        Me.Pages_1.FlatAppearance.CheckedBackColor = System.Drawing.Color.MidnightBlue
        Me.Pages_1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.RoyalBlue
        Me.Pages_1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.Pages_1.Image = CType(resources.GetObject("Pages_1.Image"), System.Drawing.Image)
        Me.Pages_1.Location = New System.Drawing.Point(592, 33)
        Me.Pages_1.Name = "Pages_1"
        Me.Pages_1.Size = New System.Drawing.Size(28, 64)
        Me.Pages_1.TabIndex = 31
        Me.Pages_1.Tag = "1"
        Me.ToolTip.SetToolTip(Me.Pages_1, "Add-On")
        Me.Pages_1.UseVisualStyleBackColor = False
        '
        'Pages_3
        '
        Me.Pages_3.Appearance = System.Windows.Forms.Appearance.Button
        Me.Pages_3.BackColor = System.Drawing.SystemColors.Control
        Me.Pages_3.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.Pages_3.FlatAppearance.BorderSize = 2
        Me.Pages_3.FlatAppearance.CheckedBackColor = System.Drawing.Color.MidnightBlue
        Me.Pages_3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.RoyalBlue
        Me.Pages_3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.Pages_3.Image = CType(resources.GetObject("Pages_3.Image"), System.Drawing.Image)
        Me.Pages_3.Location = New System.Drawing.Point(592, 229)
        Me.Pages_3.Name = "Pages_3"
        Me.Pages_3.Size = New System.Drawing.Size(28, 64)
        Me.Pages_3.TabIndex = 15
        Me.Pages_3.Tag = "3"
        Me.ToolTip.SetToolTip(Me.Pages_3, "Glazed Frame")
        Me.Pages_3.UseVisualStyleBackColor = False
        '
        'Pages_0
        '
        Me.Pages_0.Appearance = System.Windows.Forms.Appearance.Button
        Me.Pages_0.BackColor = System.Drawing.SystemColors.Control
        Me.Pages_0.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.Pages_0.FlatAppearance.BorderSize = 2
        Me.Pages_0.Image = CType(resources.GetObject("Pages_0.Image"), System.Drawing.Image)
        Me.Pages_0.Location = New System.Drawing.Point(592, 131)
        Me.Pages_0.Name = "Pages_0"
        Me.Pages_0.Size = New System.Drawing.Size(28, 64)
        Me.Pages_0.TabIndex = 14
        Me.Pages_0.Tag = "0"
        Me.ToolTip.SetToolTip(Me.Pages_0, "Base Frame")
        Me.Pages_0.UseVisualStyleBackColor = False
        '
        'Pages_2
        '
        Me.Pages_2.Appearance = System.Windows.Forms.Appearance.Button
        Me.Pages_2.BackColor = System.Drawing.SystemColors.Control
        Me.Pages_2.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.Pages_2.FlatAppearance.BorderSize = 2
        Me.Pages_2.FlatAppearance.CheckedBackColor = System.Drawing.Color.MidnightBlue
        Me.Pages_2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.RoyalBlue
        Me.Pages_2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.CornflowerBlue
        Me.Pages_2.Image = CType(resources.GetObject("Pages_2.Image"), System.Drawing.Image)
        Me.Pages_2.Location = New System.Drawing.Point(592, 327)
        Me.Pages_2.Name = "Pages_2"
        Me.Pages_2.Size = New System.Drawing.Size(28, 64)
        Me.Pages_2.TabIndex = 13
        Me.Pages_2.Tag = "2"
        Me.ToolTip.SetToolTip(Me.Pages_2, "Door frame / Sliding door")
        Me.Pages_2.UseVisualStyleBackColor = False
        '
        'Pages_9
        '
        Me.Pages_9.Appearance = System.Windows.Forms.Appearance.Button
        Me.Pages_9.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.Pages_9.FlatAppearance.BorderSize = 2
        Me.Pages_9.Image = CType(resources.GetObject("Pages_9.Image"), System.Drawing.Image)
        Me.Pages_9.Location = New System.Drawing.Point(400, 0)
        Me.Pages_9.Name = "Pages_9"
        Me.Pages_9.Size = New System.Drawing.Size(55, 27)
        Me.Pages_9.TabIndex = 10
        Me.Pages_9.Tag = "9"
        Me.ToolTip.SetToolTip(Me.Pages_9, "Special")
        Me.Pages_9.UseVisualStyleBackColor = True
        '
        'Pages_4
        '
        Me.Pages_4.Appearance = System.Windows.Forms.Appearance.Button
        Me.Pages_4.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.Pages_4.FlatAppearance.BorderSize = 2
        Me.Pages_4.Image = CType(resources.GetObject("Pages_4.Image"), System.Drawing.Image)
        Me.Pages_4.Location = New System.Drawing.Point(345, 0)
        Me.Pages_4.Name = "Pages_4"
        Me.Pages_4.Size = New System.Drawing.Size(55, 27)
        Me.Pages_4.TabIndex = 4
        Me.Pages_4.Tag = "4"
        Me.ToolTip.SetToolTip(Me.Pages_4, "Markerboard")
        Me.Pages_4.UseVisualStyleBackColor = True
        '
        'Pages_8
        '
        Me.Pages_8.Appearance = System.Windows.Forms.Appearance.Button
        Me.Pages_8.FlatAppearance.BorderColor = System.Drawing.Color.Purple
        Me.Pages_8.FlatAppearance.BorderSize = 2
        Me.Pages_8.Image = CType(resources.GetObject("Pages_8.Image"), System.Drawing.Image)
        Me.Pages_8.Location = New System.Drawing.Point(290, 0)
        Me.Pages_8.Name = "Pages_8"
        Me.Pages_8.Size = New System.Drawing.Size(55, 27)
        Me.Pages_8.TabIndex = 3
        Me.Pages_8.Tag = "8"
        Me.ToolTip.SetToolTip(Me.Pages_8, "Fabric")
        Me.Pages_8.UseVisualStyleBackColor = True
        '
        'lblStackOn
        '
        Me.lblStackOn.AutoSize = True
        Me.lblStackOn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStackOn.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblStackOn.Location = New System.Drawing.Point(260, 5)
        Me.lblStackOn.Name = "lblStackOn"
        Me.lblStackOn.Size = New System.Drawing.Size(21, 14)
        Me.lblStackOn.TabIndex = 30
        Me.lblStackOn.Text = "(0)"
        Me.ToolTip.SetToolTip(Me.lblStackOn, "Number of Add-On ")
        '
        'lblSlidingDoor
        '
        Me.lblSlidingDoor.Cursor = System.Windows.Forms.Cursors.No
        Me.lblSlidingDoor.Image = CType(resources.GetObject("lblSlidingDoor.Image"), System.Drawing.Image)
        Me.lblSlidingDoor.Location = New System.Drawing.Point(122, 118)
        Me.lblSlidingDoor.Name = "lblSlidingDoor"
        Me.lblSlidingDoor.Size = New System.Drawing.Size(41, 81)
        Me.lblSlidingDoor.TabIndex = 142
        Me.ToolTip.SetToolTip(Me.lblSlidingDoor, "Sliding door is currently unavailable.")
        '
        'mnuPopupTile
        '
        Me.mnuPopupTile.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTileColor, Me.mnuCatalogView_Tile, Me.mnuInsertTile, Me.mnuDeleteTile, Me.ToolStripSeparator11, Me.mnuTileProperties})
        Me.mnuPopupTile.Name = "mnuPopupTile"
        Me.mnuPopupTile.Size = New System.Drawing.Size(144, 120)
        '
        'mnuTileColor
        '
        Me.mnuTileColor.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTileToDefault, Me.mnuDefaultToTile, Me.ToolStripSeparator12, Me.mnuEditColor})
        Me.mnuTileColor.Image = CType(resources.GetObject("mnuTileColor.Image"), System.Drawing.Image)
        Me.mnuTileColor.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTileColor.Name = "mnuTileColor"
        Me.mnuTileColor.Size = New System.Drawing.Size(143, 22)
        Me.mnuTileColor.Text = "Tile Color"
        '
        'mnuTileToDefault
        '
        Me.mnuTileToDefault.Image = CType(resources.GetObject("mnuTileToDefault.Image"), System.Drawing.Image)
        Me.mnuTileToDefault.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTileToDefault.Name = "mnuTileToDefault"
        Me.mnuTileToDefault.Size = New System.Drawing.Size(199, 22)
        Me.mnuTileToDefault.Text = "Set Tile to Default Color"
        '
        'mnuDefaultToTile
        '
        Me.mnuDefaultToTile.Image = CType(resources.GetObject("mnuDefaultToTile.Image"), System.Drawing.Image)
        Me.mnuDefaultToTile.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuDefaultToTile.Name = "mnuDefaultToTile"
        Me.mnuDefaultToTile.Size = New System.Drawing.Size(199, 22)
        Me.mnuDefaultToTile.Text = "Set Default to Tile Color"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(196, 6)
        '
        'mnuEditColor
        '
        Me.mnuEditColor.Image = CType(resources.GetObject("mnuEditColor.Image"), System.Drawing.Image)
        Me.mnuEditColor.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuEditColor.Name = "mnuEditColor"
        Me.mnuEditColor.Size = New System.Drawing.Size(199, 22)
        Me.mnuEditColor.Text = "Edit Color"
        '
        'mnuCatalogView_Tile
        '
        Me.mnuCatalogView_Tile.Image = CType(resources.GetObject("mnuCatalogView_Tile.Image"), System.Drawing.Image)
        Me.mnuCatalogView_Tile.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCatalogView_Tile.Name = "mnuCatalogView_Tile"
        Me.mnuCatalogView_Tile.Size = New System.Drawing.Size(143, 22)
        Me.mnuCatalogView_Tile.Text = "Catalog View"
        '
        'mnuInsertTile
        '
        Me.mnuInsertTile.Image = CType(resources.GetObject("mnuInsertTile.Image"), System.Drawing.Image)
        Me.mnuInsertTile.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuInsertTile.Name = "mnuInsertTile"
        Me.mnuInsertTile.Size = New System.Drawing.Size(143, 22)
        Me.mnuInsertTile.Text = "Insert Tile"
        '
        'mnuDeleteTile
        '
        Me.mnuDeleteTile.Image = CType(resources.GetObject("mnuDeleteTile.Image"), System.Drawing.Image)
        Me.mnuDeleteTile.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuDeleteTile.Name = "mnuDeleteTile"
        Me.mnuDeleteTile.Size = New System.Drawing.Size(143, 22)
        Me.mnuDeleteTile.Text = "Delete Tile"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(140, 6)
        '
        'mnuTileProperties
        '
        Me.mnuTileProperties.Image = CType(resources.GetObject("mnuTileProperties.Image"), System.Drawing.Image)
        Me.mnuTileProperties.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTileProperties.Name = "mnuTileProperties"
        Me.mnuTileProperties.Size = New System.Drawing.Size(143, 22)
        Me.mnuTileProperties.Text = "Properties"
        '
        'mnuPopupPanel
        '
        Me.mnuPopupPanel.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCPanel, Me.mnuCatalogView_Panel, Me.mnucPanelColor, Me.ToolStripSeparator10, Me.mnuCRemoveTop, Me.mnuCRemoveAll, Me.mnuCClearAll, Me.ToolStripSeparator8, Me.mnuCMatch, Me.ToolStripSeparator9, Me.mnuCProperties})
        Me.mnuPopupPanel.Name = "mnuPopupPanel"
        Me.mnuPopupPanel.Size = New System.Drawing.Size(224, 198)
        '
        'mnuCPanel
        '
        Me.mnuCPanel.Image = CType(resources.GetObject("mnuCPanel.Image"), System.Drawing.Image)
        Me.mnuCPanel.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCPanel.Name = "mnuCPanel"
        Me.mnuCPanel.Size = New System.Drawing.Size(223, 22)
        Me.mnuCPanel.Text = "Panel Options"
        '
        'mnuCatalogView_Panel
        '
        Me.mnuCatalogView_Panel.Image = CType(resources.GetObject("mnuCatalogView_Panel.Image"), System.Drawing.Image)
        Me.mnuCatalogView_Panel.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCatalogView_Panel.Name = "mnuCatalogView_Panel"
        Me.mnuCatalogView_Panel.Size = New System.Drawing.Size(223, 22)
        Me.mnuCatalogView_Panel.Text = "Catalog View"
        '
        'mnucPanelColor
        '
        Me.mnucPanelColor.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCEditPanelColor, Me.mnuCPanelColorToDef, Me.mnuCDefToPanelColor})
        Me.mnucPanelColor.Image = CType(resources.GetObject("mnucPanelColor.Image"), System.Drawing.Image)
        Me.mnucPanelColor.ImageTransparentColor = System.Drawing.Color.White
        Me.mnucPanelColor.Name = "mnucPanelColor"
        Me.mnucPanelColor.Size = New System.Drawing.Size(223, 22)
        Me.mnucPanelColor.Text = "Panel Color"
        '
        'mnuCEditPanelColor
        '
        Me.mnuCEditPanelColor.Image = CType(resources.GetObject("mnuCEditPanelColor.Image"), System.Drawing.Image)
        Me.mnuCEditPanelColor.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCEditPanelColor.Name = "mnuCEditPanelColor"
        Me.mnuCEditPanelColor.Size = New System.Drawing.Size(209, 22)
        Me.mnuCEditPanelColor.Text = "Edit Panel Color"
        '
        'mnuCPanelColorToDef
        '
        Me.mnuCPanelColorToDef.Image = CType(resources.GetObject("mnuCPanelColorToDef.Image"), System.Drawing.Image)
        Me.mnuCPanelColorToDef.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCPanelColorToDef.Name = "mnuCPanelColorToDef"
        Me.mnuCPanelColorToDef.Size = New System.Drawing.Size(209, 22)
        Me.mnuCPanelColorToDef.Text = "Set Panel Color to Default"
        '
        'mnuCDefToPanelColor
        '
        Me.mnuCDefToPanelColor.Image = CType(resources.GetObject("mnuCDefToPanelColor.Image"), System.Drawing.Image)
        Me.mnuCDefToPanelColor.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCDefToPanelColor.Name = "mnuCDefToPanelColor"
        Me.mnuCDefToPanelColor.Size = New System.Drawing.Size(209, 22)
        Me.mnuCDefToPanelColor.Text = "Set Default to Panel Color"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(220, 6)
        '
        'mnuCRemoveTop
        '
        Me.mnuCRemoveTop.Image = CType(resources.GetObject("mnuCRemoveTop.Image"), System.Drawing.Image)
        Me.mnuCRemoveTop.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCRemoveTop.Name = "mnuCRemoveTop"
        Me.mnuCRemoveTop.Size = New System.Drawing.Size(223, 22)
        Me.mnuCRemoveTop.Text = "Remove Top Add-On Frame"
        '
        'mnuCRemoveAll
        '
        Me.mnuCRemoveAll.Image = CType(resources.GetObject("mnuCRemoveAll.Image"), System.Drawing.Image)
        Me.mnuCRemoveAll.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCRemoveAll.Name = "mnuCRemoveAll"
        Me.mnuCRemoveAll.Size = New System.Drawing.Size(223, 22)
        Me.mnuCRemoveAll.Text = "Remove All Add-On Frame"
        '
        'mnuCClearAll
        '
        Me.mnuCClearAll.Image = CType(resources.GetObject("mnuCClearAll.Image"), System.Drawing.Image)
        Me.mnuCClearAll.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCClearAll.Name = "mnuCClearAll"
        Me.mnuCClearAll.Size = New System.Drawing.Size(223, 22)
        Me.mnuCClearAll.Text = "Clear All Tiles"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(220, 6)
        '
        'mnuCMatch
        '
        Me.mnuCMatch.Image = CType(resources.GetObject("mnuCMatch.Image"), System.Drawing.Image)
        Me.mnuCMatch.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCMatch.Name = "mnuCMatch"
        Me.mnuCMatch.Size = New System.Drawing.Size(223, 22)
        Me.mnuCMatch.Text = "Match Inside to Outside"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(220, 6)
        '
        'mnuCProperties
        '
        Me.mnuCProperties.Image = CType(resources.GetObject("mnuCProperties.Image"), System.Drawing.Image)
        Me.mnuCProperties.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCProperties.Name = "mnuCProperties"
        Me.mnuCProperties.Size = New System.Drawing.Size(223, 22)
        Me.mnuCProperties.Text = "Properties"
        '
        'cboTypes
        '
        Me.cboTypes.FormattingEnabled = True
        Me.cboTypes.Location = New System.Drawing.Point(3, 18)
        Me.cboTypes.MaxLength = 20
        Me.cboTypes.Name = "cboTypes"
        Me.cboTypes.Size = New System.Drawing.Size(158, 21)
        Me.cboTypes.TabIndex = 66
        '
        'txtPanelTypeDescription
        '
        Me.txtPanelTypeDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPanelTypeDescription.Location = New System.Drawing.Point(3, 61)
        Me.txtPanelTypeDescription.Name = "txtPanelTypeDescription"
        Me.txtPanelTypeDescription.Size = New System.Drawing.Size(158, 20)
        Me.txtPanelTypeDescription.TabIndex = 65
        '
        'PanelTypeTooBar
        '
        Me.PanelTypeTooBar.AutoSize = False
        Me.PanelTypeTooBar.Dock = System.Windows.Forms.DockStyle.None
        Me.PanelTypeTooBar.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.PanelTypeTooBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnOpenPanelType, Me.btnSavePanelType, Me.btnPreviewPanelType, Me.ToolStripButton6, Me.mnuDeleteType, Me.mnuRefreshType})
        Me.PanelTypeTooBar.Location = New System.Drawing.Point(0, 84)
        Me.PanelTypeTooBar.Name = "PanelTypeTooBar"
        Me.PanelTypeTooBar.Size = New System.Drawing.Size(166, 25)
        Me.PanelTypeTooBar.TabIndex = 3
        '
        'btnOpenPanelType
        '
        Me.btnOpenPanelType.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnOpenPanelType.Image = CType(resources.GetObject("btnOpenPanelType.Image"), System.Drawing.Image)
        Me.btnOpenPanelType.ImageTransparentColor = System.Drawing.Color.White
        Me.btnOpenPanelType.Name = "btnOpenPanelType"
        Me.btnOpenPanelType.Size = New System.Drawing.Size(23, 22)
        Me.btnOpenPanelType.Tag = "Open"
        Me.btnOpenPanelType.ToolTipText = "Open selected panel type"
        '
        'btnSavePanelType
        '
        Me.btnSavePanelType.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSavePanelType.Image = CType(resources.GetObject("btnSavePanelType.Image"), System.Drawing.Image)
        Me.btnSavePanelType.ImageTransparentColor = System.Drawing.Color.White
        Me.btnSavePanelType.Name = "btnSavePanelType"
        Me.btnSavePanelType.Size = New System.Drawing.Size(23, 22)
        Me.btnSavePanelType.Tag = "Save"
        Me.btnSavePanelType.ToolTipText = "Save panel type"
        '
        'btnPreviewPanelType
        '
        Me.btnPreviewPanelType.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPreviewPanelType.Image = CType(resources.GetObject("btnPreviewPanelType.Image"), System.Drawing.Image)
        Me.btnPreviewPanelType.ImageTransparentColor = System.Drawing.Color.White
        Me.btnPreviewPanelType.Name = "btnPreviewPanelType"
        Me.btnPreviewPanelType.Size = New System.Drawing.Size(23, 22)
        Me.btnPreviewPanelType.Tag = "Preview"
        Me.btnPreviewPanelType.ToolTipText = "Preview Panel Type(s)"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton6.Tag = "Select"
        Me.ToolStripButton6.ToolTipText = "Select all panel types"
        '
        'mnuDeleteType
        '
        Me.mnuDeleteType.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuDeleteType.Image = CType(resources.GetObject("mnuDeleteType.Image"), System.Drawing.Image)
        Me.mnuDeleteType.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuDeleteType.Name = "mnuDeleteType"
        Me.mnuDeleteType.Size = New System.Drawing.Size(23, 22)
        Me.mnuDeleteType.Tag = "Delete"
        Me.mnuDeleteType.ToolTipText = "Delete selected panel type(s)"
        '
        'mnuRefreshType
        '
        Me.mnuRefreshType.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuRefreshType.Image = CType(resources.GetObject("mnuRefreshType.Image"), System.Drawing.Image)
        Me.mnuRefreshType.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuRefreshType.Name = "mnuRefreshType"
        Me.mnuRefreshType.Size = New System.Drawing.Size(23, 22)
        Me.mnuRefreshType.Tag = "Refresh"
        '
        'Label175
        '
        Me.Label175.BackColor = System.Drawing.Color.Transparent
        Me.Label175.Location = New System.Drawing.Point(3, 42)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(142, 16)
        Me.Label175.TabIndex = 7
        Me.Label175.Text = "Panel Type Description"
        Me.Label175.UseMnemonic = False
        '
        'lstTypeslist
        '
        Me.lstTypeslist.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstTypeslist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstTypeslist.FormattingEnabled = True
        Me.lstTypeslist.HorizontalScrollbar = True
        Me.lstTypeslist.Location = New System.Drawing.Point(0, 0)
        Me.lstTypeslist.Name = "lstTypeslist"
        Me.lstTypeslist.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstTypeslist.Size = New System.Drawing.Size(158, 257)
        Me.lstTypeslist.TabIndex = 2
        Me.lstTypeslist.TabStop = False
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.FlowLayoutPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel1.Controls.Add(Me.Label3)
        Me.FlowLayoutPanel1.Controls.Add(Me.cboTypes)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label175)
        Me.FlowLayoutPanel1.Controls.Add(Me.txtPanelTypeDescription)
        Me.FlowLayoutPanel1.Controls.Add(Me.PanelTypeTooBar)
        Me.FlowLayoutPanel1.Controls.Add(Me.C1DockingTab)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(624, 1)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(167, 391)
        Me.FlowLayoutPanel1.TabIndex = 224
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(158, 15)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Panel Type Name:"
        '
        'C1DockingTab
        '
        Me.C1DockingTab.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.C1DockingTab.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1DockingTab.Controls.Add(Me.c1dtpPanelTypes)
        Me.C1DockingTab.Controls.Add(Me.c1dtpProperties)
        Me.C1DockingTab.Indent = 2
        Me.C1DockingTab.Location = New System.Drawing.Point(3, 112)
        Me.C1DockingTab.Name = "C1DockingTab"
        Me.C1DockingTab.Padding = New System.Drawing.Point(3, 0)
        Me.C1DockingTab.SelectedTabBold = True
        Me.C1DockingTab.Size = New System.Drawing.Size(158, 275)
        Me.C1DockingTab.TabIndex = 0
        Me.C1DockingTab.TabSizeMode = C1.Win.C1Command.TabSizeModeEnum.Fit
        Me.C1DockingTab.TabsSpacing = 5
        Me.C1DockingTab.TabStyle = C1.Win.C1Command.TabStyleEnum.Office2007
        Me.C1DockingTab.VisualStyle = C1.Win.C1Command.VisualStyle.Office2007Blue
        Me.C1DockingTab.VisualStyleBase = C1.Win.C1Command.VisualStyle.Office2007Blue
        '
        'c1dtpPanelTypes
        '
        Me.c1dtpPanelTypes.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.c1dtpPanelTypes.Controls.Add(Me.lstTypeslist)
        Me.c1dtpPanelTypes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c1dtpPanelTypes.Location = New System.Drawing.Point(0, 0)
        Me.c1dtpPanelTypes.Name = "c1dtpPanelTypes"
        Me.c1dtpPanelTypes.Size = New System.Drawing.Size(158, 257)
        Me.c1dtpPanelTypes.TabBackColor = System.Drawing.Color.Silver
        Me.c1dtpPanelTypes.TabBackColorSelected = System.Drawing.Color.Lime
        Me.c1dtpPanelTypes.TabForeColor = System.Drawing.Color.Black
        Me.c1dtpPanelTypes.TabForeColorSelected = System.Drawing.SystemColors.ControlText
        Me.c1dtpPanelTypes.TabIndex = 0
        Me.c1dtpPanelTypes.Text = "Panel Types"
        '
        'c1dtpProperties
        '
        Me.c1dtpProperties.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.c1dtpProperties.Controls.Add(Me.lblProperties)
        Me.c1dtpProperties.Controls.Add(Me.PanelPropertyGrid)
        Me.c1dtpProperties.Controls.Add(Me.ToptrimPropertyGrid)
        Me.c1dtpProperties.Controls.Add(Me.ElementPropertyGrid)
        Me.c1dtpProperties.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c1dtpProperties.Location = New System.Drawing.Point(0, 0)
        Me.c1dtpProperties.Name = "c1dtpProperties"
        Me.c1dtpProperties.Size = New System.Drawing.Size(158, 257)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
