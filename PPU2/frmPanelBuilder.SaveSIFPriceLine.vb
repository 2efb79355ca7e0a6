' Writes one SIF price file per allowed panel width, named from the width and PanelTypeName, each
' listing the visible panels and the placed tiles with their prices. Each width runs the same
' per-item sequence: find a part number, pass the item's options in through
' OptionsPassIntoPriceLineInfo, call PriceLineInfo, and read the result back from getPL. The
' description, list price and option lines are then printed. ListPriceTotal sums the item and
' option list prices and is written as the TL line ending each file. All files share file number
' 1, which is closed before every reopen and once more at the end or on error.
Option Strict Off
Option Explicit On

Imports PBComm.cPriceLine

Partial Public Class frmPanelBuilder
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Returns True once the loop over widths finishes, even if WidthOK rejects every width and no
	''' file is written. Returns False if no save path is given or any exception is raised.
	''' </summary>
	Private Function SaveSIFFile_PriceLine(ByVal SavePath As String, ByVal PanelTypeName As String) As Boolean
		
		'Saves a SIF file for each panel width
		
		Dim i As Integer
		Dim N As Short
		Dim j As Integer
		
		Dim ONsIntoPLInfo As String
		Dim ON_CountIntoPLInfo As Integer
		Dim strFileToOpen As String
		
		Dim newPW As cU2Panel.PanelWidths
		Dim strST As String
		
		Try
			
			strST = ""
			ONsIntoPLInfo = ""
			' Cleared here and after each TL line, so each file's total covers only that width's
			' items.
			ListPriceTotal = 0
			
			' Candidate widths are 24, 30, 36, 42, 48, 54 and 60; 54 is skipped below, leaving six
			' possible files.
			For i = 24 To 60 Step 6
				
				
				If i <> 54 Then
					
					newPW = ConvertWidth_Num_PWType(i)
					
					If WidthOK(newPW) Then
						
						' When bool_TAG4 is off, strST stays empty and every T4 line is written
						' blank.
						If bool_TAG4 Then
							strST = CStr(i) & PanelTypeName
						End If
						
						' For example, width 36 with PanelTypeName "X" gives "36X.sif" inside
						' SavePath.
						strFileToOpen = SavePath & "\" & i & PanelTypeName & ".sif"
						
						' This check runs only after a width passes WidthOK, so with an empty path
						' no file has been opened yet when the function exits.
						If SavePath = "" Then
							MsgBox("No file path specified to save to.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "  No Save Path Specified")
							SaveSIFFile_PriceLine = False
							Exit Function
						End If
						
						' Any existing file of the same name is deleted before writing.
						If Dir(strFileToOpen) <> "" Then
							'Kill existing file
							Kill(strFileToOpen)
						End If
						
						' Closes the previous width's file, which was left open on number 1,
						' before reusing that number.
						FileClose(1)
						FileOpen(1, strFileToOpen, OpenMode.Output)
						' The header line carries STITLE, the width and panel type, and the
						' current date and time.
						PrintLine(1, "ST=" & STITLE & " " & i & PanelTypeName & " - " & Now)
						
						
						' Panel 0 is written only when its outside panel is visible. It is the
						' only panel that can add a raceway cover line.
						If Outsidepanel(0).Visible Then
							
							With cPanel(0)
								
								PrintLine(1, "PN=" & FindPartNumber_Frame(0, newPW))
								
								'Get price line for frames
								ONsIntoPLInfo = .FrameOptions
								ON_CountIntoPLInfo = .FrameON_Counter
								OptionsPassIntoPriceLineInfo(ONsIntoPLInfo, ON_CountIntoPLInfo)
								' The frame part number is looked up a second time here for
								' pricing. The price line is copied from getPL right after this
								' call, so the two steps must stay in this order.
								PriceLineInfo(FindPartNumber_Frame(0, newPW), CatalogCode, ONsIntoPLInfo, runInsideProjectSpec)
								.panelPriceLine = getPL
								' A blank list price is left out of the total rather than
								' converted.
								If .panelPriceLine.PL <> "" Then
									ListPriceTotal = ListPriceTotal + cmm.ConvertStrToDbl(.panelPriceLine.PL)
								End If
								
								PrintLine(1, "PD=" & .panelPriceLine.PD)
								PrintLine(1, "PL=" & .panelPriceLine.PL)
								PrintLine(1, "MC=HAW")
								PrintLine(1, "QT=" & "1")
								PrintLine(1, "T3=" & strSIFtag3)
								PrintLine(1, "T4=" & strST)
								
								' Colour labels are joined outside first, then inside. Other frame
								' types always print their type name.
								Select Case .pType
									Case cU2Panel.FrameTypes.Monolithic, cU2Panel.FrameTypes.Segmented, cU2Panel.FrameTypes.FullHeight 
										If bool_Tag5_IsColor Then
											PrintLine(1, "T5=" & FindColorLabel(Me.Outsidepanel(0).BackColor) & FindColorLabel(Me.Insidepanel(0).BackColor))
										Else
											PrintLine(1, "T5=" & .pType.ToString)
										End If
										
									Case Else '.Door, .AddOn_Glazed, .AddOn_Fabric
										PrintLine(1, "T5=" & .pType.ToString)
								End Select
								
								'Print ONs to SIF
								If .panelPriceLine.ON_Count > 0 Then
									' Option slots whose number is blank print nothing and add
									' nothing to the total.
									For j = 0 To .panelPriceLine.ON_Count - 1
										If .panelPriceLine.ONs(j).Trim <> "" Then
											PrintLine(1, "ON=" & .panelPriceLine.ONs(j))
											PrintLine(1, "OD=" & .panelPriceLine.ODs(j))
											PrintLine(1, "OG=" & .panelPriceLine.OGs(j))
											PrintLine(1, "OL=" & .panelPriceLine.OLs(j))
											'add option prices to List Price total
											If .panelPriceLine.OLs(j) <> "" Then
												ListPriceTotal = ListPriceTotal + cmm.ConvertStrToDbl(.panelPriceLine.OLs(j))
											End If
										End If
									Next j
								End If
								
								'If panels other than doors and add-ons have raceway covers, add these to the SIF file
								If Not .pType = cU2Panel.FrameTypes.Door And Not .pType = cU2Panel.FrameTypes.AddOn_Glazed And Not .pType = cU2Panel.FrameTypes.AddOn_Fabric Then
									' With Circuit_6_NRC, a cover line is written only when the
									' cover is none of the three one-outlet kinds. With the four
									' listed non-circuit-6 options, it is always written. Cover
									' lines carry no PD, PL or price, so they never change
									' ListPriceTotal.
									If .pPowerOption = cU2Panel.PowerOption.Circuit_6_NRC Then
										If Not .pPortedRaceWayCover = cU2Panel.PortedRaceWayCover.OneOutletInSide And Not .pPortedRaceWayCover = cU2Panel.PortedRaceWayCover.OneOutletOutSide And Not .pPortedRaceWayCover = cU2Panel.PortedRaceWayCover.OneOutletTwoSide Then
											PrintLine(1, "PN=" & FindPartNumber_PRC(i))
											PrintLine(1, "MC=HAW")
											PrintLine(1, "QT=" & "1")
											PrintLine(1, "T3=" & strSIFtag3)
											PrintLine(1, "T4=" & strST)
											PrintLine(1, "T5=" & .pPortedRaceWayCover.ToString)
										End If
									ElseIf .pPowerOption = cU2Panel.PowerOption.Non_power_no_raceway Or .pPowerOption = cU2Panel.PowerOption.Circuit_3_NRC Or .pPowerOption = cU2Panel.PowerOption.Circuit_4_22_NRC Or .pPowerOption = cU2Panel.PowerOption.Circuit_4_31_NRC Then
										PrintLine(1, "PN=" & FindPartNumber_PRC(i))
										PrintLine(1, "MC=HAW")
										PrintLine(1, "QT=" & "1")
										PrintLine(1, "T3=" & strSIFtag3)
										PrintLine(1, "T4=" & strST)
										PrintLine(1, "T5=" & .pPortedRaceWayCover.ToString)
									End If
								End If
								
							End With
						End If
						
						'Print price info for each additional panel
						For N = 1 To 4
							' Panels 1 to 4 follow the same pricing steps as panel 0. Only fabric
							' and glazed add-ons get a T5 line; other types print none.
							If Outsidepanel(N).Visible Then
								
								With cPanel(N)
									
									PrintLine(1, "PN=" & FindPartNumber_Frame(N, newPW))
									
									'Get price info for this panel
									ONsIntoPLInfo = .FrameOptions
									ON_CountIntoPLInfo = .FrameON_Counter
									OptionsPassIntoPriceLineInfo(ONsIntoPLInfo, ON_CountIntoPLInfo)
									PriceLineInfo(FindPartNumber_Frame(N, newPW), CatalogCode, ONsIntoPLInfo, runInsideProjectSpec)
									.panelPriceLine = getPL
									If .panelPriceLine.PL <> "" Then
										ListPriceTotal = ListPriceTotal + cmm.ConvertStrToDbl(.panelPriceLine.PL)
									End If
									
									PrintLine(1, "PD=" & .panelPriceLine.PD)
									PrintLine(1, "PL=" & .panelPriceLine.PL)
									PrintLine(1, "MC=HAW")
									PrintLine(1, "QT=" & "1")
									PrintLine(1, "T3=" & strSIFtag3)
									PrintLine(1, "T4=" & strST)
									
									Select Case cPanel(N).pType
										Case cU2Panel.FrameTypes.AddOn_Fabric
											If bool_Tag5_IsColor Then
												PrintLine(1, "T5=" & FindColorLabel(Me.Outsidepanel(N).BackColor) & FindColorLabel(Me.Insidepanel(N).BackColor))
											Else
												PrintLine(1, "T5=" & "F_AddON")
											End If
										Case cU2Panel.FrameTypes.AddOn_Glazed
											PrintLine(1, "T5=" & "G_AddON")
											'if the glazing is attached to fabric should put (F), if attached to glazed should put (G)
											If cPanel(0).pType <> cU2Panel.FrameTypes.Glazed Then
												PrintLine(1, "ON=" & "(F)")
												PrintLine(1, "OD=" & "ATTACH TO FABRIC PANEL")
											Else
												PrintLine(1, "ON=" & "(G)")
												PrintLine(1, "OD=" & "ATTACH TO GLAZED PANEL")
											End If
									End Select
									
									' Uses the same option loop as panel 0, so blank option
									' numbers are skipped and non-blank OL values are added to the
									' total.
									If .panelPriceLine.ON_Count > 0 Then
										For j = 0 To .panelPriceLine.ON_Count - 1
											If .panelPriceLine.ONs(j).Trim <> "" Then
												PrintLine(1, "ON=" & .panelPriceLine.ONs(j))
												PrintLine(1, "OD=" & .panelPriceLine.ODs(j))
												PrintLine(1, "OG=" & .panelPriceLine.OGs(j))
												PrintLine(1, "OL=" & .panelPriceLine.OLs(j))
												'add option prices to List Price total
												If .panelPriceLine.OLs(j) <> "" Then
													ListPriceTotal = ListPriceTotal + cmm.ConvertStrToDbl(.panelPriceLine.OLs(j))
												End If
											End If
										Next j
									End If
								End With
								
							End If
						Next N
						
						'Add tiles to SIF
						For N = 0 To 17
							' Only placed tiles among the 18 slots are written. With tag 5 off, T5
							' is PanelTypeName, the first letter of the tile's location name and
							' its level: type "X", location "Top", level 2 gives "XT2".
							With cTile(N)
								If .Placed Then
									
									PrintLine(1, "PN=" & FindPartNumber_Tile(N, newPW))
									
									'Get price line for tiles
									ONsIntoPLInfo = .TileOptions
									ON_CountIntoPLInfo = .TileON_Counter
									OptionsPassIntoPriceLineInfo(ONsIntoPLInfo, ON_CountIntoPLInfo)
									PriceLineInfo(FindPartNumber_Tile(N, newPW), CatalogCode, ONsIntoPLInfo, runInsideProjectSpec)
									
									' The tile's price line is stored on the tile object, just as
									' panels store theirs in panelPriceLine.
									.PriceLine = getPL
									If .PriceLine.PL <> "" Then
										ListPriceTotal = ListPriceTotal + cmm.ConvertStrToDbl(.PriceLine.PL)
									End If
									
									PrintLine(1, "PD=" & .PriceLine.PD)
									PrintLine(1, "PL=" & .PriceLine.PL)
									PrintLine(1, "MC=HAW")
									PrintLine(1, "QT=" & "1")
									PrintLine(1, "T3=" & strSIFtag3)
									PrintLine(1, "T4=" & strST)
									
									If bool_Tag5_IsColor Then
										'The tiles are the same color for each set, so no need to make this set specific here
										PrintLine(1, "T5=" & FindColorLabel(.ButtonColor))
									Else
										'Find Test Device Name by taking the first character of the tile location name and adding level
										PrintLine(1, "T5=" & PanelTypeName & ConvertTileLocation_Str(.PanelLocation).Substring(0, 1) & CStr(.Level))
									End If
									
									
									If .PriceLine.ON_Count > 0 Then
										For j = 0 To .PriceLine.ON_Count - 1
											If .PriceLine.ONs(j).Trim <> "" Then
												PrintLine(1, "ON=" & .PriceLine.ONs(j))
												PrintLine(1, "OD=" & .PriceLine.ODs(j))
												PrintLine(1, "OG=" & .PriceLine.OGs(j))
												PrintLine(1, "OL=" & .PriceLine.OLs(j))
												'add option prices to List Price total
												If .PriceLine.OLs(j) <> "" Then
													ListPriceTotal = ListPriceTotal + cmm.ConvertStrToDbl(.PriceLine.OLs(j))
												End If
											End If
										Next j
									End If
									
								End If
							End With
						Next N
						
						'print out ListPriceTotal
						PrintLine(1, "TL=" & ListPriceTotal.ToString)
						' Reset after printing so the next width's file starts its total from
						' zero.
						ListPriceTotal = 0
						
						
					End If
				End If
				
				
			Next i
			
			' Closes the file of the last width written. Earlier widths' files were closed by the
			' FileClose before each reopen.
			FileClose(1)
			
			SaveSIFFile_PriceLine = True
			
		Catch eX As Exception
			' Reports the failure through the Err object that the exception has set.
			MsgBox(Err.Source & " caused an error while trying to save a SIF file." & ControlChars.Cr & ControlChars.Cr & _
				   "  Error Number = " & Err.Number & ControlChars.Cr & _
				   "  Error Description = " & Err.Description & ControlChars.Cr & ControlChars.Cr & _
				   "Click OK to continue.", MsgBoxStyle.Critical, "  SIF Creation Error")
			Err.Clear()
			' Files already finished for earlier widths stay on disk. The file being written is
			' closed as it stands, whole or partial.
			FileClose(1)
			SaveSIFFile_PriceLine = False
		End Try
		
	End Function
End Class
