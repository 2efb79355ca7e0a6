' Sets up the builder form's run-time pieces, applies the saved view options, and keeps tile
' pictures, tile captions and opening part-number labels in step with those options.
' SetControlArray copies designer controls into indexed arrays and creates the tile controls that
' the other routines loop over, so it has to run before them. GetPanelSettings reads each option
' from the INI file and passes it to an apply routine, which updates the toolbar button and menu
' check, writes the value back and refreshes the affected display. AssignAllPartNumbers works only
' on placed tiles: it computes part numbers, chooses captions and option markers, then fills the
' eight opening labels. The snapshot routines hide the option markers, capture pnlType, restore
' the markers and write the image as a JPEG.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports DragButton.PBDragButton
Imports PBPrint.PBPrint
Imports PBComm.PBComm
Imports C1.Win.C1Command
Partial Public Class frmBuilder
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Copies the designer's individually named controls into indexed arrays so openings, frames
	''' and tiles can be handled by number, then creates the tile controls at run time.
	''' </summary>
	Private Sub SetControlArray()
		'Create Tabs
		Pages(0) = TabG_0
		Pages(1) = TabG_1
		Pages(2) = TabG_2
		Pages(3) = TabG_3
		Pages(4) = TabG_4
		Pages(5) = TabG_5
		Pages(6) = TabG_6
		Pages(7) = TabG_7
		Pages(8) = TabG_8
		Pages(9) = TabG_9
		Pages(10) = TabG_10
		Pages(11) = TabG_11
		Pages(12) = TabG_12
		Pages(13) = TabG_13
		Pages(14) = TabG_14
		Pages(15) = TabG_15
		
		'Set the main dialog tabs
		Tab_Page(0) = Tab_Page0
		Tab_Page(1) = Tab_Page1
		Tab_Page(2) = Tab_Page2
		Tab_Page(3) = Tab_Page3
		Tab_Page(4) = Tab_Page4
		Tab_Page(5) = Tab_Page5
		Tab_Page(6) = Tab_Page6
		Tab_Page(7) = Tab_Page7
		Tab_Page(8) = Tab_Page8
		Tab_Page(9) = Tab_Page9
		Tab_Page(10) = Tab_Page10
		Tab_Page(11) = Tab_Page11
		Tab_Page(12) = Tab_Page12
		Tab_Page(13) = Tab_Page13
		Tab_Page(14) = Tab_Page14
		Tab_Page(15) = Tab_Page15
		
		' The pictureframes representing an opening in the douglay
		Outsidepanel(0) = OutsidePanel_0
		Outsidepanel(1) = OutsidePanel_1
		Outsidepanel(2) = OutsidePanel_2
		Outsidepanel(3) = OutsidePanel_3
		Outsidepanel(4) = OutsidePanel_4
		Outsidepanel(5) = OutsidePanel_5
		Outsidepanel(6) = OutsidePanel_6
		Outsidepanel(7) = OutsidePanel_7
		
		'The shape that represents the panels residing in an openingframe
		Insidepanel(0) = InsidePanel_0
		Insidepanel(1) = InsidePanel_1
		Insidepanel(2) = InsidePanel_2
		Insidepanel(3) = InsidePanel_3
		Insidepanel(4) = InsidePanel_4
		Insidepanel(5) = InsidePanel_5
		Insidepanel(6) = InsidePanel_6
		Insidepanel(7) = InsidePanel_7
		
		'The rectangular shapes representing the openings partnumbers
		pnlPartnumber(0) = pnlPartnumber0
		pnlPartnumber(1) = pnlPartnumber1
		pnlPartnumber(2) = pnlPartnumber2
		pnlPartnumber(3) = pnlPartnumber3
		pnlPartnumber(4) = pnlPartnumber4
		pnlPartnumber(5) = pnlPartnumber5
		pnlPartnumber(6) = pnlPartnumber6
		pnlPartnumber(7) = pnlPartnumber7
		
		'The frames within the rectangular shapes that represent the openings partnumbers
		lblFramePN(0) = lblFrame0PN
		lblFramePN(1) = lblFrame1PN
		lblFramePN(2) = lblFrame2PN
		lblFramePN(3) = lblFrame3PN
		lblFramePN(4) = lblFrame4PN
		lblFramePN(5) = lblFrame5PN
		lblFramePN(6) = lblFrame6PN
		lblFramePN(7) = lblFrame7PN
		
		'The frames containing the option information
		lblFrameOPT(0) = lblFrame0OPT
		lblFrameOPT(1) = lblFrame1OPT
		lblFrameOPT(2) = lblFrame2OPT
		lblFrameOPT(3) = lblFrame3OPT
		lblFrameOPT(4) = lblFrame4OPT
		lblFrameOPT(5) = lblFrame5OPT
		lblFrameOPT(6) = lblFrame6OPT
		lblFrameOPT(7) = lblFrame7OPT
		
		'the horizontal lines that delinate the openings
		SCrossBar(2) = lblSCrossBar2
		SCrossBar(3) = lblSCrossBar3
		SCrossBar(4) = lblSCrossBar4
		SCrossBar(5) = lblSCrossBar5
		SCrossBar(6) = lblSCrossBar6
		SCrossBar(7) = lblSCrossBar7
		
		'The indicators that indicate which opening the douglay is stacked on
		lblStackOn_Indicator(0) = lblStackOn_Indicator0
		lblStackOn_Indicator(1) = lblStackOn_Indicator1
		lblStackOn_Indicator(2) = lblStackOn_Indicator2
		lblStackOn_Indicator(3) = lblStackOn_Indicator3
		lblStackOn_Indicator(4) = lblStackOn_Indicator4
		lblStackOn_Indicator(5) = lblStackOn_Indicator5
		lblStackOn_Indicator(6) = lblStackOn_Indicator6
		
		'The explanation frames that interpret which opening the douglay is stacked on
		Expl_Stackon(0) = Expl_Stackon0
		Expl_Stackon(1) = Expl_Stackon1
		Expl_Stackon(2) = Expl_Stackon2
		Expl_Stackon(3) = Expl_Stackon3
		Expl_Stackon(4) = Expl_Stackon4
		Expl_Stackon(5) = Expl_Stackon5
		Expl_Stackon(6) = Expl_Stackon6
		
		'Set Tileboxes[] Array
		Dim i As Integer
		' Twenty tiles, indices 0 to 19, are created hidden at one fixed spot. The loops elsewhere
		' stop at Idx_Tile14 and act only on tiles whose Placed flag is set.
		For i = 0 To 19
			' _HWPAd is reused for each new tile and ends up pointing at the last one created,
			' while cTile(i) keeps every tile, and each tile's Index equals its array position.
			_HWPAd = New HWPAD
			
			With _HWPAd
				.Name = "HWPAD" & i.ToString
				.Parent = Me
				.location = New System.Drawing.Point(100, 500)
				.Index = CShort(i)
				.Visible = False
				.ContextMenuStrip = mnuPopupTile
				.Width = 115
				Me.Controls.Add(_HWPAd)
				
				' All twenty tiles send their mouse events to the same four handlers.
				AddHandler .MouseDown, AddressOf cTile_MouseDown
				AddHandler .MouseMove, AddressOf cTile_MouseMove
				AddHandler .MouseLeave, AddressOf cTile_MouseLeave
				AddHandler .MouseUp, AddressOf cTile_MouseUp
				
				cTile(i) = _HWPAd
				
			End With
		Next i
		
	End Sub
	
	''' <summary>
	''' Each option is read from the Options section with the last argument as the fallback value.
	''' It is then handed to its apply routine, which syncs the button and menu and writes the value
	''' back to the INI file.
	''' </summary>
	Private Sub GetPanelSettings()
		
		' With Resume Next, a failing read or apply step is skipped and the remaining settings
		' still load.
		On Error Resume Next
		
		'Read Always On Top Setting from Ini File
		boolAlwaysOnTop = ConvertStrToBool(cmm.INI_Read("Options", "Always On Top", strPathINI, "True"))
		AllWaysOnTop() 'Set always on Top
		
		boolViewStatusBar = ConvertStrToBool(cmm.INI_Read("Options", "Status Bar", strPathINI, "True"))
		ViewStatusbar() 'Set View Status Bar
		
		'Part Number
		bool_PartNumberVisible = ConvertStrToBool(cmm.INI_Read("Options", "Part Number", strPathINI, "True"))
		ViewPN()
		
		bool_PadImageVisible = ConvertStrToBool(cmm.INI_Read("Options", "Tile Image", strPathINI, "False"))
		ViewImg()
		
		boolViewTips = ConvertStrToBool(cmm.INI_Read("Options", "Show Tip", strPathINI, "True"))
		ShowTips()
		
		mPanelInfo.bool_ShowKitPartNumbers = ConvertStrToBool(cmm.INI_Read("Options", "Kit Part Number", strPathINI, "True"))
		ViewKit()
		
		'Get TAG 5 color/side/levet preference
		If cmm.INI_Read("Options", "Tag 5 Is Color", strPathINI, "True") = "True" Then
			sifOption_Color(True)
		Else
			sifOption_Color(False)
		End If
		
		'Get TAG 4 as a scheme
		If cmm.INI_Read("Options", "Tag 4", strPathINI, "True") = "True" Then
			mnuSIFTag4.Checked = True
			bool_Tag4 = True
		Else
			mnuSIFTag4.Checked = False
			bool_Tag4 = False
		End If
		
		'Get TAG 5 Basing pref.
		If cmm.INI_Read("Options", "Base TAG", strPathINI, "True") = "True" Then
			bool_TAG5_OnBaseFrame = True
			mnuOptionsSIFOptionsBaseTag.Checked = True
		Else
			bool_TAG5_OnBaseFrame = False
			mnuOptionsSIFOptionsBaseTag.Checked = False
		End If
		
		' Catalog View
		boolCatalogView = ConvertStrToBool(cmm.INI_Read("Options", "Catalog View", strPathINI, "False"))
		btCatalogView.Checked = boolCatalogView
		
	End Sub
	
	''' <summary>
	''' Applies boolAlwaysOnTop to the form and to both of its toggles, then persists the value.
	''' </summary>
	Private Sub AllWaysOnTop()
		
		TopMost = boolAlwaysOnTop
		btOnTop.Checked = boolAlwaysOnTop
		mnuOnTop.Checked = boolAlwaysOnTop
		TopMost = boolAlwaysOnTop
		
		'Save Settings
		cmm.INI_Write("Options", "Always On Top", boolAlwaysOnTop, strPathINI)
	End Sub
	
	''' <summary>
	''' Shows or hides the status bar and switches the form between HeightStatusbar and
	''' HeightNoStatusbar to match, then persists the choice.
	''' </summary>
	Private Sub ViewStatusbar()
		'Check the item
		mnuStatusbar.Checked = boolViewStatusBar
		btStatus.Checked = boolViewStatusBar
		StatusBar.Visible = boolViewStatusBar
		
		If boolViewStatusBar = False Then
			Me.Height = HeightNoStatusbar
		Else
			Me.Height = HeightStatusbar
		End If
		
		'Save Settings
		cmm.INI_Write("Options", "Status Bar", boolViewStatusBar, strPathINI)
	End Sub
	
	''' <summary>
	''' Syncs the part-number toggles and persists the choice. It then rebuilds every tile caption
	''' and frame label, because AssignAllPartNumbers chooses between part numbers and descriptions
	''' from bool_PartNumberVisible.
	''' </summary>
	Private Sub ViewPN()
		btPN.Checked = bool_PartNumberVisible
		mnuPN.Checked = bool_PartNumberVisible
		
		'Save Settings
		cmm.INI_Write("Options", "Part Number", bool_PartNumberVisible, strPathINI)
		Call AssignAllPartNumbers()
	End Sub
	
	''' <summary>
	''' For placed, in-kit tiles that are not 24in, this calls IncompleteOptions_tile with False and
	''' clears sifData.PD. With kitting off that happens before part numbers are recomputed; with
	''' kitting on, it happens after.
	''' </summary>
	Private Sub ViewKit()
		
		btKit.Checked = mPanelInfo.bool_ShowKitPartNumbers
		
		cmm.INI_Write("Options", "Kit Part Number", mPanelInfo.bool_ShowKitPartNumbers, strPathINI)
		
		If mPanelInfo.bool_ShowKitPartNumbers = False Then
			Dim i As Integer
			For i = 0 To Idx_Tile14
				If cTile(i).Placed Then
					If cTile(i).TileHeight <> HWPAD.TileHeights.height_24in Then
						If cTile(i).PanelInKit Then
							mTileInfo.IncompleteOptions_tile(i, False)
							cTile(i).sifData.PD = ""
						End If
					End If
				End If
			Next 
		End If
		
		Call AssignAllPartNumbers()
		
		If mPanelInfo.bool_ShowKitPartNumbers = True Then
			Dim i As Integer
			For i = 0 To Idx_Tile14
				If cTile(i).Placed Then
					If cTile(i).TileHeight <> HWPAD.TileHeights.height_24in Then
						If cTile(i).PanelInKit Then
							mTileInfo.IncompleteOptions_tile(i, False)
							cTile(i).sifData.PD = ""
						End If
					End If
				End If
			Next 
			
		End If
		
	End Sub
	
	''' <summary>
	''' Syncs the image toggles, persists the choice and redraws the picture on every placed tile.
	''' </summary>
	Private Sub ViewImg()
		btGraphic.Checked = bool_PadImageVisible
		mnuGraphic.Checked = bool_PadImageVisible
		
		'Save Settings
		cmm.INI_Write("Options", "Tile Image", bool_PadImageVisible, strPathINI)
		
		AssignAllTileImage()
	End Sub
	
	''' <summary>
	''' Picks the picture from the tile's type and, for most types, its height. A height with no
	''' Case in an inner Select leaves the current picture unchanged: for example, a Painted tile at
	''' 24in keeps whatever it showed before. Unplaced tiles are skipped, and turning images off
	''' clears the picture.
	''' </summary>
	Public Sub AssignTileImage(ByVal Index As Integer)
		If cTile(Index).Placed Then
			With cTile(Index)
				
				If bool_PadImageVisible Then
					
					Select Case .Type
						
						Case HWPAD.TileTypes.Acoustic
							.Picture = My.Resources.Acustical
							
						Case HWPAD.TileTypes.Fabric
							.Picture = My.Resources.Fabric
							
						Case HWPAD.TileTypes.Glazed_Back_DblClr, HWPAD.TileTypes.Glazed_DblClear
							
							Select Case .TileHeight
								Case HWPAD.TileHeights.Height_16in
									.Picture = Ex_DblGlazed2.Image
							End Select
							
						Case HWPAD.TileTypes.Glazed_Back_SnglClr, HWPAD.TileTypes.Glazed_SnglClear
							
							Select Case .TileHeight
								Case HWPAD.TileHeights.Height_16in
									.Picture = Ex_SngGlazed2.Image
							End Select
							
						Case HWPAD.TileTypes.Markerboard
							
							Select Case .TileHeight
								Case HWPAD.TileHeights.Height_10in
									.Picture = Ex_Markerboard3.Image
								Case HWPAD.TileHeights.Height_16in
									.Picture = Ex_Markerboard2.Image
								Case HWPAD.TileHeights.height_32in
									.Picture = Ex_Markerboard0.Image
							End Select
							
						Case HWPAD.TileTypes.Open_PT_Back, HWPAD.TileTypes.Open_PT
							
							Select Case .TileHeight
								Case HWPAD.TileHeights.Height_16in
									.Picture = Ex_Open2.Image
								Case HWPAD.TileHeights.height_24in
									.Picture = Ex_Open1.Image
							End Select
							
						Case HWPAD.TileTypes.Painted
							
							Select Case .TileHeight
								Case HWPAD.TileHeights.Height_10in
									.Picture = Ex_Painted3.Image
								Case HWPAD.TileHeights.Height_16in
									.Picture = Ex_Painted2.Image
								Case HWPAD.TileHeights.height_32in
									.Picture = Ex_Painted0.Image
							End Select
							
						Case HWPAD.TileTypes.Off_Mdl_Painted
							.Picture = Ex_OffModularPnt0.Image
						Case HWPAD.TileTypes.Off_Mdl_Perforated
							.Picture = Ex_OffModularPerfo0.Image
						Case HWPAD.TileTypes.Off_Mdl_Wood
							.Picture = Ex_OffModularWood0.Image
						Case HWPAD.TileTypes.Off_Mdl_Translucent
							.Picture = Ex_OffModularTrans0.Image
						Case HWPAD.TileTypes.Off_Mdl_Fabric
							.Picture = My.Resources.Off_Modular_Fb
						Case HWPAD.TileTypes.Off_Mdl_Acoustic
							.Picture = My.Resources.Off_Modular_Acust
							
						Case HWPAD.TileTypes.Fabric_Hard
							.Picture = My.Resources.FabHrd_16
							
						Case HWPAD.TileTypes.Slat
							
							Select Case .TileHeight
								Case HWPAD.TileHeights.Height_10in
									.Picture = Ex_Slat3.Image
								Case HWPAD.TileHeights.Height_16in
									.Picture = Ex_Slat2.Image
							End Select
							
						Case HWPAD.TileTypes.Translucent
							
							Select Case .TileHeight
								Case HWPAD.TileHeights.Height_10in
									.Picture = Ex_Translucent3.Image
								Case HWPAD.TileHeights.Height_16in
									.Picture = Ex_Translucent2.Image
								Case HWPAD.TileHeights.height_32in
									.Picture = Ex_Translucent0.Image
							End Select
							
						Case HWPAD.TileTypes.Wood
							
							Select Case .TileHeight
								Case HWPAD.TileHeights.Height_10in
									.Picture = Ex_Wood3.Image
								Case HWPAD.TileHeights.Height_16in
									.Picture = Ex_Wood2.Image
								Case HWPAD.TileHeights.height_24in
									.Picture = Ex_Wood1.Image
								Case HWPAD.TileHeights.height_32in
									.Picture = Ex_Wood0.Image
							End Select
							
						Case HWPAD.TileTypes.Wood_Sets
							Select Case .TileHeight
								Case HWPAD.TileHeights.height_42in
									.Picture = Ex_WoodSet4.Image
								Case HWPAD.TileHeights.height_48in
									.Picture = Ex_WoodSet5.Image
								Case HWPAD.TileHeights.height_58in
									.Picture = Ex_WoodSet7.Image
								Case HWPAD.TileHeights.height_64in
									.Picture = Ex_WoodSet6.Image
								Case HWPAD.TileHeights.height_74in
									.Picture = Ex_WoodSet8.Image
								Case HWPAD.TileHeights.height_80in
									.Picture = Ex_WoodSet9.Image
							End Select
							
						Case HWPAD.TileTypes.Perforated
							Select Case .TileHeight
								Case HWPAD.TileHeights.Height_16in
									.Picture = Ex_Perforated2.Image
								Case HWPAD.TileHeights.height_32in
									.Picture = Ex_Perforated0.Image
							End Select
							
						Case HWPAD.TileTypes.Special
							Select Case .TileHeight
								Case HWPAD.TileHeights.Height_10in
									.Picture = Ex_Special3.Image
								Case HWPAD.TileHeights.Height_16in
									.Picture = Ex_Special2.Image
								Case HWPAD.TileHeights.height_32in
									.Picture = Ex_Special0.Image
							End Select
							
						Case HWPAD.TileTypes.Technolegy_Slat
							Select Case .TileHeight
								Case HWPAD.TileHeights.Height_16in
									.Picture = Ex_PortedSlat2.Image
							End Select
						Case HWPAD.TileTypes.Technolegy_Fab
							Select Case .TileHeight
								Case HWPAD.TileHeights.Height_10in
									.Picture = My.Resources.Pad_Port_Acu_10
								Case HWPAD.TileHeights.Height_16in
									.Picture = My.Resources.Pad_Port_Acu_16
							End Select
							
						Case HWPAD.TileTypes.Monolithic_Removable
							.Picture = My.Resources.monolithicFrame
						' Any type not listed shows no picture.
						Case Else
							.Picture = Nothing
					End Select
					
				Else
					.Picture = Nothing
				End If
				
			End With
		End If
	End Sub
	
	Private Sub AssignAllTileImage()
		Dim i As Integer
		For i = 0 To Idx_Tile14
			AssignTileImage(i)
		Next i
	End Sub
	
	''' <summary>
	''' Tile part numbers are computed first because the 32in pass below may overwrite some of them
	''' with the panel's number. Captions come next, then option markers (only when part numbers are
	''' shown), and last the labels of the eight openings.
	''' </summary>
	Private Sub AssignAllPartNumbers()
		
		Dim i As Integer
		'Assign all tile part numbers
		For i = 0 To Idx_Tile14
			If cTile(i).Placed Then
				cTile(i).PartNumber = FindPartNumber_Pad(i)
			End If
		Next 
		
		'Assign all panel part numbers
		cPanel(0).PartNumber = FindPartNumber_Panel()
		
		For i = 0 To Idx_Tile14
			If cTile(i).Placed Then
				
				If bool_PartNumberVisible Then
					'Replace any 32in tile part numbers with a "NN" with "panel part number"
					If cTile(i).TileHeight = HWPAD.TileHeights.height_32in And mPanelInfo.bool_ShowKitPartNumbers And cTile(i).Type <> HWPAD.TileTypes.Markerboard Then
						' Substring(2, 2) takes the third and fourth characters; if they are "NN"
						' the tile keeps its own number. The panel part number needs at least four
						' characters here, or Substring throws.
						If cPanel(0).PartNumber.Substring(2, 2) = "NN" Then
							cTile(i).Caption = cTile(i).PartNumber
						Else
							cTile(i).PartNumber = cPanel(0).PartNumber
							cTile(i).Caption = cTile(i).PartNumber
						End If
					Else 'Otherswise, assign all tile caption = tile part number
						cTile(i).Caption = cTile(i).PartNumber
					End If
				Else ' if Not PN Visible then assign Pad Description
					' With part numbers hidden, the caption is the pad description looked up from
					' type and height.
					cTile(i).Caption = mTileInfo.FindPadType_Index_Str(cTile(i).Type, cTile(i).TileHeight)
				End If
				
				cTile(i).Refresh()
			End If
		Next 
		
		' Inside tiles that are in a kit get a blank caption and no option marker. Non-kit inside
		' tiles of the three back types also hide the marker, and every other placed tile shows
		' it.
		If bool_PartNumberVisible = True Then
			For i = 0 To Idx_Tile14
				If cTile(i).Placed Then
					If cTile(i).PanelInKit = True Then
						If cTile(i).PanelLocation = HWPAD.PanelLocations.Inside Then
							cTile(i).Caption = ""
							cTile(i).picOption.Visible = False
						Else
							cTile(i).picOption.Visible = True
						End If
						cTile(i).Refresh()
					Else
						If cTile(i).PanelLocation = HWPAD.PanelLocations.Inside Then
							If cTile(i).Type = HWPAD.TileTypes.Open_PT_Back Or cTile(i).Type = HWPAD.TileTypes.Glazed_Back_DblClr Or cTile(i).Type = HWPAD.TileTypes.Glazed_Back_SnglClr Then
								cTile(i).picOption.Visible = False
							Else
								cTile(i).picOption.Visible = True
							End If
						Else
							cTile(i).picOption.Visible = True
						End If
						cTile(i).Refresh()
					End If
				End If
			Next 
		End If
		
		' With part numbers hidden, each of the eight opening labels shows the panel type text
		' instead.
		If bool_PartNumberVisible = False Then
			For i = 0 To 7
				lblFramePN(i).Text = mPanelInfo.ConvertPanelType_PT_STR(cPanel(i).Type)
			Next 
		Else
			Dim i1, j As Short
			Dim bool_FrameInKit(7) As Boolean
			
			' Only Super and StackOn openings change pnlPartnumber here, and it is hidden when any
			' placed tile stacked on that opening is in a kit. For example, a kitted tile with
			' StackOnLevel 3 hides pnlPartnumber(3), and other opening types keep their current
			' visibility.
			If mPanelInfo.bool_ShowKitPartNumbers Then
				
				For i1 = 0 To 7 Step 1 'Loop through all openings.
					If cPanel(i1).Type = cHWPanel.PanelTypes.PT_Super Or cPanel(i1).Type = cHWPanel.PanelTypes.PT_StackOn Then
						For j = 0 To Idx_Tile14 '  And Cycle through all the tiles..
							If cTile(j).Placed = True Then ' for every opening that is a K, Super or a Douglay ..
								If cTile(j).StackOnLevel = i1 And cTile(j).PanelInKit Then ' if the tile is on an opening and want kitting...
									bool_FrameInKit(i1) = True 'assign the value True meaning This opening in kitting....
									' One kitted tile is enough to decide the opening, so the tile
									' scan stops.
									Exit For
								End If
							End If
						Next 
						
						If bool_FrameInKit(i1) Then
							pnlPartnumber(i1).Visible = False
						Else
							pnlPartnumber(i1).Visible = True
						End If
					End If
					lblFramePN(i1).Text = cPanel(i1).PartNumber
				Next 
				
			Else
				
				' Without kit numbers, visible openings hide the part-number panel for 24in panels
				' and show it otherwise; invisible openings are left as they are.
				For i = 0 To 7
					If cPanel(i).Visible Then
						If cPanel(i).pHeight = cHWPanel.PanelHeights.PH_24 Then
							pnlPartnumber(i).Visible = False
						Else
							pnlPartnumber(i).Visible = True
						End If
						lblFramePN(i).Text = cPanel(i).PartNumber
					End If
				Next 
				
			End If
			
		End If
	End Sub
	
	''' <summary>
	''' Returns True as soon as a placed, in-kit tile has a StackOnLevel from 0 to 7, and False when
	''' none does, since the function value starts False.
	''' </summary>
	Private Function FindPanelInkit() As Boolean
		Dim i, j As Short
		For i = 0 To 7
			For j = 0 To Idx_Tile14
				If cTile(j).Placed = True Then ' for every opening that is a K, Super or a Douglay ..
					If cTile(j).StackOnLevel = i And cTile(j).PanelInKit Then ' Assign True lstFrameInKit index = i
						FindPanelInkit = True
						Exit Function
					End If
				End If
			Next 
		Next 
	End Function
	
	''' <summary>
	''' Setting ToolTip.Active turns every tip of that component on or off at once; the choice is
	''' persisted.
	''' </summary>
	Private Sub ShowTips()
		mnuShowTip.Checked = boolViewTips
		btToolTip.Checked = boolViewTips
		
		ToolTip.Active = boolViewTips
		
		cmm.INI_Write("Options", "Show Tip", boolViewTips, strPathINI)
	End Sub
	
	''' <summary>
	''' Treats the two Tag 5 items as a pair: the chosen item is toggled, and only if it ends up
	''' checked is the other unchecked, the flag set and the value persisted. If the toggle unchecks
	''' it, nothing else changes and both items can be left unchecked.
	''' </summary>
	Private Sub sifOption_Color(ByVal optionColor As Boolean)
		If optionColor = False Then
			mnuSIFTag5SideLevel.Checked = Not mnuSIFTag5SideLevel.Checked
			If mnuSIFTag5SideLevel.Checked Then
				mnuSIFTag5Color.Checked = False
				bool_Tag5_IsColor = False
				Call cmm.INI_Write("Options", "Tag 5 Is Color", "False", strPathINI)
			End If
		Else
			mnuSIFTag5Color.Checked = Not mnuSIFTag5Color.Checked
			If mnuSIFTag5Color.Checked Then
				mnuSIFTag5SideLevel.Checked = False
				bool_Tag5_IsColor = True
				Call cmm.INI_Write("Options", "Tag 5 Is Color", "True", strPathINI)
			End If
		End If
	End Sub
	
	Private Sub mnuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClose.Click
		' BuiltPanel is cleared before closing, so closing through this menu item leaves it False.
		BuiltPanel = False
		Me.Close()
		
		
	End Sub
	
	''' <summary>
	''' Flips Tag 4, then persists it and copies it to bool_Tag4 so that the menu, the INI file and
	''' the flag agree.
	''' </summary>
	Private Sub mnuSIFTag4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSIFTag4.Click
		mnuSIFTag4.Checked = Not mnuSIFTag4.Checked
		cmm.INI_Write("Options", "Tag 4", mnuSIFTag4.Checked, strPathINI)
		bool_Tag4 = mnuSIFTag4.Checked
	End Sub
	
	''' <summary>
	''' The menu items share Menu_Click, each passing its own command string.
	''' </summary>
	Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click
		Menu_Click("NEW")
	End Sub
	
	Private Sub mnuGraphic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGraphic.Click
		Menu_Click("Graph")
	End Sub
	
	Private Sub mnuPN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPN.Click
		Menu_Click("PN")
	End Sub
	
	''' <summary>
	''' Captures pnlType into bmpPanelType with the option markers hidden, then returns each placed
	''' tile's marker to its earlier state.
	''' </summary>
	Private Sub PicturePanelType()
		Dim i As Integer
		' optVisible has indices 0 to 14, so it covers the tiles only while Idx_Tile14 is at most
		' 14.
		Dim optVisible(14) As Boolean
		For i = 0 To Idx_Tile14
			optVisible(i) = cTile(i).picOption.Visible
		Next i
		' DoEvents lets the hidden markers repaint before the capture; without it the image could
		' still show them.
		OptionCheckMarkerOff((False))
		Call System.Windows.Forms.Application.DoEvents()
		bmpPanelType = cCopy.GetFormImage(pnlType)
		bmpPanelType = cmm.ResizedBitmap("0.85", bmpPanelType)
		' Restoring puts each placed tile's option marker back to its visibility before the
		' capture.
		OptionCheckMarkerOff((True))
		For i = 0 To Idx_Tile14
			If cTile(i).Placed Then
				cTile(i).picOption.Visible = optVisible(i)
			End If
		Next i
	End Sub
	
	''' <summary>
	''' Saves the panel snapshot as JPEG under filePath plus "." and the format name, so "panel"
	''' becomes "panel.Jpeg". Exit Sub keeps a successful save out of the error handler.
	''' </summary>
	Private Sub SavePanelBMP(ByVal filePath As String)
		' Any failure while capturing or saving is shown to the user.
		On Error GoTo SaveFailed
		Dim tmpFormat As System.Drawing.Imaging.ImageFormat
		Dim tmpFilePath As String
		tmpFormat = System.Drawing.Imaging.ImageFormat.Jpeg
		PicturePanelType()
		tmpFilePath = filePath & "." & tmpFormat.ToString()
		' Encoded in memory and written by the framework, which maps the "\" path under Mono.
		Dim jpegBytes As New System.IO.MemoryStream
		bmpPanelType.Save(jpegBytes, tmpFormat)
		System.IO.File.WriteAllBytes(tmpFilePath, jpegBytes.ToArray())
		Exit Sub
SaveFailed:
		MsgBox(Err.Description, MsgBoxStyle.Information, "Saving picture File - Error")
	End Sub
	
	''' <summary>
	''' With taking False, the markers of placed tiles and the option labels of visible openings are
	''' hidden for a capture; True shows them again. Inside tiles that are in a kit stay hidden
	''' either way, the same rule AssignAllPartNumbers applies.
	''' </summary>
	Private Sub OptionCheckMarkerOff(ByVal taking As Boolean)
		Dim i As Integer
		For i = 0 To Idx_Tile14
			If cTile(i).Placed Then
				If cTile(i).PanelInKit And cTile(i).PanelLocation = HWPAD.PanelLocations.Inside Then
					cTile(i).picOption.Visible = False
				Else
					cTile(i).picOption.Visible = taking
				End If
			End If
		Next i
		
		For i = 0 To 7
			If Outsidepanel(i).Visible Then
				lblFrameOPT(i).Visible = taking
			End If
		Next i
	End Sub
End Class
