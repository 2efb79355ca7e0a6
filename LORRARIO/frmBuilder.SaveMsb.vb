' Exports the current panel layout as a sectioned text file. A [Global] header is followed by
' alternating [Sym_n] sections, where odd symbols are 2D and even symbols are 3D, one 2D/3D pair
' per allowed panel width. Each 2D symbol is followed by eleven [Attr_n_m] text-attribute
' sections. Save_MSB writes everything through file number 1 and relies on form state: the
' FoundInside/FoundOutside and PadInside/PadOutside pad tables, the topper and canopy flags, the
' stack-on indicator labels and mDeclare.cPanel(0). Helper routines print the per-component lines
' between the CT/LC/SN lines written here.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmBuilder
	Inherits System.Windows.Forms.Form

	Private Sub Save_MSB(ByVal FilePath As String)
		Dim panelWidth As Integer
		' Runs before anything else so the pad tables read by the 2D and 3D pad loops are set up
		' for this save.
		FindInsideOutsidePads()
		If FilePath = "" Then
			MsgBox("No file path specified to save to.", MsgBoxStyle.Exclamation, "  No Save Path Specified")
			Exit Sub
		End If
		SavedFileName = FindFileName(FilePath)
		' Drops the last four characters of the file name, so "Layout.msb" becomes "Layout"; names
		' shorter than four characters make Substring throw.
		SavedFileName = SavedFileName.Substring(0, Len(SavedFileName) - 4)
		' An existing file at the path is deleted before writing starts.
		If Dir(FilePath, FileAttribute.Normal) <> "" Then
			Kill(FilePath)
		End If
		Dim attrJust, attrPrompt, attrTag, attrValue As String
		Dim compIndex2D, width, panelDepth, padIndex, attrIndex, padIndex3D, numAttr, numComp, numSymbols, symIndex As Integer
		Dim textPos As String
		Dim compIndex As Integer
		Dim symType As String
		Dim textX, textY, textZ As Integer

		' Closes channel 1 first because FileOpen fails if that number is still in use, for
		' example after an earlier save stopped partway.
		FileClose(1)
		FileOpen(1, FilePath, OpenMode.Output)

		' Counts the candidate widths 18, 24, 30, 36, 42, 48 and 60 (54 is excluded) that pass
		' WidthOK. Each passing width yields a 2D and a 3D symbol, so seven passing widths give
		' NumSym=14. If none pass, the count is 0 and only [Global] is written.
		numSymbols = 0
		For width = 18 To 60 Step 6
			If width <> 54 AndAlso WidthOK(width) Then
				mComm.Increase1(numSymbols)
			End If
		Next
		numSymbols = numSymbols * 2

		' Starts at the smallest passing width; the 3D branch advances it after each pair, so the
		' 2D and 3D symbols of one pair share a width.
		For width = 18 To 60 Step 6
			If width <> 54 AndAlso WidthOK(width) Then
				panelWidth = width
				Exit For
			End If
		Next

		' Depth is fixed at 3 and feeds the W1/W2 offsets and every Component3D_Codes2 and
		' TextPlacementLocation call.
		panelDepth = 3
		FindPortedSide()

		PrintLine(1, "[Global]")
		PrintLine(1, "NumSym=" & numSymbols)
		PrintLine(1, "IF=PE")
		PrintLine(1, "TY=" & Trim(cboTypes.Text))
		PrintLine(1, "MF=HAN")
		PrintLine(1, "SS = ")
		PrintLine(1, "SL=-HWSMT")

		For symIndex = 1 To numSymbols
			' Odd indexes (at most 13, since NumSym cannot exceed 14) are 2D symbols with 11
			' attributes; even indexes are 3D symbols with none.
			If symIndex = 1 Or symIndex = 3 Or symIndex = 5 Or symIndex = 7 Or symIndex = 9 Or symIndex = 11 Or symIndex = 13 Then
				symType = "2D"
				numComp = Component2D()
				numAttr = 11
			Else
				symType = "3D"
				numComp = Component3D()
				numAttr = 0
			End If

			' A Sym section is written only for a width other than 54 that passes WidthOK. The
			' attribute block further down needs only the first of these tests.
			If panelWidth <> 54 Then
				If WidthOK(panelWidth) Then
					PrintLine(1, "")
					PrintLine(1, "[Sym_" & symIndex & "]")
					PrintLine(1, "NumComp=" & numComp)
					PrintLine(1, "NumAttr=" & numAttr)
					PrintLine(1, "ST=" & symType.Substring(0))
					PrintLine(1, "PW=" & panelWidth)
					PrintLine(1, "PD=" & panelDepth)

					' With stack-on indicator 5 set, the depth offset gives W1=-6,-24 at depth 3;
					' every other case writes -6,-6.
					If lblStackOn_Indicator(5).Text = "1" Then
						PrintLine(1, "W1=-6,-" & (panelDepth + 21))
					ElseIf lblStackOn_Indicator(6).Text = "1" Then
						PrintLine(1, "W1=-6,-6")
					Else
						PrintLine(1, "W1=-6,-6")
					End If

					' For width 36 and depth 3: a door writes W2=42,54, indicator 6 writes
					' W2=42,24, and the remaining cases write W2=42,18.
					If mDeclare.cPanel(0).Type = cHWPanel.PanelTypes.PT_Door Then
						PrintLine(1, "W2=" & (panelWidth + 6) & "," & (panelDepth + 15 + panelWidth))
					ElseIf lblStackOn_Indicator(5).Text = "1" Then
						PrintLine(1, "W2=" & (panelWidth + 6) & "," & (panelDepth + 15))
					ElseIf lblStackOn_Indicator(6).Text = "1" Then
						PrintLine(1, "W2=" & (panelWidth + 6) & "," & (panelDepth + 21))
					Else
						PrintLine(1, "W2=" & (panelWidth + 6) & "," & (panelDepth + 15))
					End If

					' The block name joins the width and the type text, for example 36 followed by
					' the type; 3D symbols add the suffix -3.
					If symType = "2D" Then
						PrintLine(1, "BL=" & panelWidth & Trim(cboTypes.Text))
					Else
						PrintLine(1, "BL=" & panelWidth & Trim(cboTypes.Text) & "-3")
					End If

					PrintLine(1, "IP=0,0,0")
					compIndex = 1

					If symType = "2D" Then
						' Every 2D component is bracketed by Component2D_Codes and
						' Component2D_Codes2 with its LC and SN lines in between. compIndex2D is
						' increased before each added component, so components are numbered 1, 2,
						' 3 in the order they are written.
						If numComp = 1 Then
							Component2D_Codes(symIndex, numComp, symType)
							PrintLine(1, "LC=" & LayerColor2D_BasePanel())
							PrintLine(1, "SN=" & Symbol2DName_Base(panelWidth))
							Component2D_Codes2()
						Else
							compIndex2D = 1
							Component2D_Codes(symIndex, compIndex2D, symType)
							PrintLine(1, "LC=" & LayerColor2D_BasePanel())
							PrintLine(1, "SN=" & Symbol2DName_Base(panelWidth))
							Component2D_Codes2()

							If boolTopperAdded Then
								mComm.Increase1(compIndex2D)
								Component2D_Codes(symIndex, compIndex2D, symType)
								PrintLine(1, "LC=" & LayerColor2D_BasePanel())
								PrintLine(1, "SN=" & Symbol2DName_ScreenTopper(panelWidth))
								Component2D_Codes2()
							End If

							If boolCanopyAdded Then
								mComm.Increase1(compIndex2D)
								Component2D_Codes(symIndex, compIndex2D, symType)
								PrintLine(1, "LC=" & LayerColor2D_BasePanel())
								' If neither canopy indicator is "1", no SN line is written for
								' the canopy; if both are "1", two SN lines are written.
								If lblStackOn_Indicator(5).Text = "1" Then
									PrintLine(1, "SN=" & Symbol2DName_Canopy(True, False, panelWidth))
								End If
								If lblStackOn_Indicator(6).Text = "1" Then
									PrintLine(1, "SN=" & Symbol2DName_Canopy(False, True, panelWidth))
								End If
								Component2D_Codes2()
							End If

							' Checks pad positions 1 to 7, inside and then outside. The pad's tile
							' type picks the ported-pad, utility-bay or off-modular symbol; any
							' other tile type adds no 2D component. The Boolean pair is (True,
							' False) for inside and (False, True) for outside.
							For padIndex = 1 To 7
								If FoundInside(padIndex) Then
									Select Case mDeclare.cTile(PadInside(padIndex)).Type
										Case HWPAD.TileTypes.Technolegy_Fab
											mComm.Increase1(compIndex2D)
											Component2D_Codes(symIndex, compIndex2D, symType)
											PrintLine(1, "LC=" & LayerColor2D_PortedPad())
											PrintLine(1, "SN=" & Symbol2DName_PortedPad(True, False, panelWidth))
											Component2D_Codes2()
										Case HWPAD.TileTypes.Technolegy_Slat
											mComm.Increase1(compIndex2D)
											Component2D_Codes(symIndex, compIndex2D, symType)
											PrintLine(1, "LC=" & LayerColor2D_PortedPad())
											PrintLine(1, "SN=" & Symbol2DName_UtilityBay(True, False, panelWidth))
											Component2D_Codes2()
										Case HWPAD.TileTypes.Off_Mdl_Fabric, HWPAD.TileTypes.Off_Mdl_Acoustic, HWPAD.TileTypes.Off_Mdl_Painted, HWPAD.TileTypes.Off_Mdl_Wood, HWPAD.TileTypes.Off_Mdl_Translucent, HWPAD.TileTypes.Off_Mdl_Perforated
											mComm.Increase1(compIndex2D)
											Component2D_Codes(symIndex, compIndex2D, symType)
											PrintLine(1, "LC=" & LayerColor2D_BasePanel())
											PrintLine(1, "SN=" & Symbol2DName_OffModular(True, False, panelWidth))
											Component2D_Codes2()
									End Select
								End If

								If FoundOutside(padIndex) Then
									Select Case mDeclare.cTile(PadOutside(padIndex)).Type
										Case HWPAD.TileTypes.Technolegy_Fab
											mComm.Increase1(compIndex2D)
											Component2D_Codes(symIndex, compIndex2D, symType)
											PrintLine(1, "LC=" & LayerColor2D_PortedPad())
											PrintLine(1, "SN=" & Symbol2DName_PortedPad(False, True, panelWidth))
											Component2D_Codes2()
										Case HWPAD.TileTypes.Technolegy_Slat
											mComm.Increase1(compIndex2D)
											Component2D_Codes(symIndex, compIndex2D, symType)
											PrintLine(1, "LC=" & LayerColor2D_PortedPad())
											PrintLine(1, "SN=" & Symbol2DName_UtilityBay(False, True, panelWidth))
											Component2D_Codes2()
										Case HWPAD.TileTypes.Off_Mdl_Fabric, HWPAD.TileTypes.Off_Mdl_Acoustic, HWPAD.TileTypes.Off_Mdl_Painted, HWPAD.TileTypes.Off_Mdl_Wood, HWPAD.TileTypes.Off_Mdl_Translucent, HWPAD.TileTypes.Off_Mdl_Perforated
											mComm.Increase1(compIndex2D)
											Component2D_Codes(symIndex, compIndex2D, symType)
											PrintLine(1, "LC=" & LayerColor2D_BasePanel())
											PrintLine(1, "SN=" & Symbol2DName_OffModular(False, True, panelWidth))
											Component2D_Codes2()
									End Select
								End If
							Next
						End If
					Else
						' Opens component 1. A door fills it directly. For the other panel types
						' RaceWay3D_Codes follows this header, and each base face then opens its
						' own next component.
						Component3D_Codes1(symIndex, compIndex)
						If mDeclare.cPanel(0).Type = cHWPanel.PanelTypes.PT_Door Then
							PrintLine(1, "CT=" & symType & " Door Base")
							PrintLine(1, "LC=" & LayerColor3D_Door())
							PrintLine(1, "SN=" & SymbolName3D_Door(panelWidth))
							Component3D_Codes2(panelWidth, panelDepth, 0, 0)
						ElseIf mDeclare.cPanel(0).Type = cHWPanel.PanelTypes.PT_GlassPanel Then
							RaceWay3D_Codes(symType, panelWidth, panelDepth)
							mComm.Increase1(compIndex)
							Component3D_Codes1(symIndex, compIndex)
							PrintLine(1, "CT=" & symType & " Glazed Base")
							PrintLine(1, "LC=" & LayerColor3D_Glazed())
							PrintLine(1, "SN=" & SymbolName3D_Glazed(panelWidth))
							' Glazed and monolithic bases pass 6 where the door passes 0. Faces on
							' the outside pass 180 as the last argument, and faces on the inside
							' pass 0.
							Component3D_Codes2(panelWidth, panelDepth, 6, 0)
						ElseIf mDeclare.cPanel(0).Type = cHWPanel.PanelTypes.PT_Monolithic Then
							RaceWay3D_Codes(symType, panelWidth, panelDepth)
							mComm.Increase1(compIndex)
							Component3D_Codes1(symIndex, compIndex)
							PrintLine(1, "CT=" & symType & " Inside Monolithic Base")
							PrintLine(1, "LC=HW3" & FindPadColor(Insidepanel(0).BackColor, 0))
							PrintLine(1, "SN=" & SymbolName3D_Base(panelWidth))
							Component3D_Codes2(panelWidth, panelDepth, 6, 0)
							mComm.Increase1(compIndex)
							Component3D_Codes1(symIndex, compIndex)
							PrintLine(1, "CT=" & symType & " Outside Monolithic Base")
							PrintLine(1, "LC=HW3" & FindPadColor(Outsidepanel(0).BackColor, 0))
							PrintLine(1, "SN=" & SymbolName3D_Base(panelWidth))
							Component3D_Codes2(panelWidth, panelDepth, 6, 180)
						Else
							RaceWay3D_Codes(symType, panelWidth, panelDepth)
						End If

						If boolTopperAdded Then
							mComm.Increase1(compIndex)
							Component3D_Codes1(symIndex, compIndex)
							PrintLine(1, "CT=" & symType & " Screen Topper")
							' If neither indicator 3 nor indicator 4 is "1", the topper component
							' gets no SN or LC line.
							If lblStackOn_Indicator(3).Text = "1" Then
								PrintLine(1, "SN=" & SymbolName3D_ScreenTopper(True, False, panelWidth))
								PrintLine(1, "LC=HW3SCREENTOPPER-131")
							ElseIf lblStackOn_Indicator(4).Text = "1" Then
								PrintLine(1, "SN=" & SymbolName3D_ScreenTopper(False, True, panelWidth))
								PrintLine(1, "LC=HW3SCREENTOPPER-254")
							End If
							Component3D_Codes2(panelWidth, panelDepth, NextZPosition(False, True, False, False, 0), 0)
						End If

						If boolCanopyAdded Then
							mComm.Increase1(compIndex)
							Component3D_Codes1(symIndex, compIndex)
							PrintLine(1, "CT=" & symType & " Canopy")
							PrintLine(1, "LC=HW3CANOPY-254")
							If lblStackOn_Indicator(5).Text = "1" Then
								PrintLine(1, "SN=" & SymbolName3D_Canopy(True, False, panelWidth))
							ElseIf lblStackOn_Indicator(6).Text = "1" Then
								PrintLine(1, "SN=" & SymbolName3D_Canopy(False, True, panelWidth))
							End If
							Component3D_Codes2(panelWidth, panelDepth, NextZPosition(False, False, True, False, 0), 0)
						End If

						For padIndex3D = 1 To 7
							' Inside pads of types None_PT, Open_PT_Back and the two Glazed_Back
							' types are left out of the 3D symbol. Outside pads have no type test,
							' and both sides take their Z position from NextZPosition for their
							' own tile.
							If FoundInside(padIndex3D) And Not (mDeclare.cTile(PadInside(padIndex3D)).Type = HWPAD.TileTypes.None_PT) And Not (mDeclare.cTile(PadInside(padIndex3D)).Type = HWPAD.TileTypes.Glazed_Back_DblClr) And Not (mDeclare.cTile(PadInside(padIndex3D)).Type = HWPAD.TileTypes.Glazed_Back_SnglClr) And Not (mDeclare.cTile(PadInside(padIndex3D)).Type = HWPAD.TileTypes.Open_PT_Back) Then
								mComm.Increase1(compIndex)
								Component3D_Codes1(symIndex, compIndex)
								PrintLine(1, "CT=" & symType & " In_Pad_" & padIndex3D)
								PrintLine(1, "LC=HW3" & FindPadColor(mDeclare.cTile(PadInside(padIndex3D)).ButtonColor, PadInside(padIndex3D)))
								PrintLine(1, "SN=" & SymbolName3D_Pads(panelWidth, PadInside(padIndex3D)))
								Component3D_Codes2(panelWidth, panelDepth, NextZPosition(True, False, False, False, PadInside(padIndex3D)), 0)
							End If
							If FoundOutside(padIndex3D) Then
								mComm.Increase1(compIndex)
								Component3D_Codes1(symIndex, compIndex)
								PrintLine(1, "CT=" & symType & " Out_Pad_" & padIndex3D)
								PrintLine(1, "LC=HW3" & FindPadColor(mDeclare.cTile(PadOutside(padIndex3D)).ButtonColor, PadOutside(padIndex3D)))
								PrintLine(1, "SN=" & SymbolName3D_Pads(panelWidth, PadOutside(padIndex3D)))
								Component3D_Codes2(panelWidth, panelDepth, NextZPosition(True, False, False, False, PadOutside(padIndex3D)), 180)
							End If
						Next

						' A TopCap value of "N" means no cap component is written.
						If mDeclare.cPanel(0).TopCap <> "N" Then
							mComm.Increase1(compIndex)
							Component3D_Codes1(symIndex, compIndex)
							PrintLine(1, "CT=" & symType & " Top Cap")
							PrintLine(1, "LC=" & LayerColor3D_TopCap())
							PrintLine(1, "SN=" & SymbolName3D_TopCap(panelWidth))
							Component3D_Codes2(panelWidth, panelDepth, NextZPosition(False, False, False, True, 0), 0)
						End If

						' The width advances once per 2D/3D pair, after the 3D symbol, and skips
						' 54: 48 becomes 60 instead of 54, and 60 stays at 60.
						If panelWidth < 60 Then
							panelWidth = panelWidth + 6
							If panelWidth = 54 Then
								panelWidth = 60
							End If
						End If
					End If
				End If

				' Attributes 1 and 2 and attributes 4 to 11 are written hidden (VI=0) with small
				' text. Attribute 3 is the only visible one (VI=1), with height 6.
				If symType = "2D" Then
					For attrIndex = 1 To 11
						PrintLine(1, "")
						PrintLine(1, "[Attr_" & symIndex & "_" & attrIndex & "]")
						If attrIndex = 1 Or attrIndex = 2 Then
							PrintLine(1, "LC=Specattr-003")
							PrintLine(1, "TH=0.5")
							PrintLine(1, "TW=0.625")
							PrintLine(1, "VI=0")
						ElseIf attrIndex = 3 Then
							PrintLine(1, "LC=Pnltext_221-007")
							PrintLine(1, "TH=6")
							PrintLine(1, "TW=0.5")
							PrintLine(1, "VI=1")
						Else
							PrintLine(1, "LC=Conattr-007")
							PrintLine(1, "TH=0.25")
							PrintLine(1, "TW=0.625")
							PrintLine(1, "VI=0")
						End If

						' The position and attribute values are reset before each call, so a
						' helper that leaves a value unset yields 0 or an empty field instead of
						' the previous attribute's value.
						textX = 0
						textY = 0
						textZ = 0
						TextPlacementLocation(attrIndex, panelWidth, panelDepth, textX, textY, textZ)
						' Builds the TP triple without spaces, for example 18,-6,0.
						textPos = Trim(CStr(textX)) & "," & Trim(CStr(textY)) & "," & Trim(CStr(textZ))
						PrintLine(1, "TP=" & textPos)

						attrTag = ""
						attrPrompt = ""
						attrValue = ""
						attrJust = ""
						FindAttribute(attrIndex, attrTag, attrPrompt, attrValue, attrJust, panelWidth)
						PrintLine(1, "AT=" & attrTag)
						PrintLine(1, "AP=" & attrPrompt)
						PrintLine(1, "AV=" & attrValue)
						PrintLine(1, "AJ=" & attrJust)
					Next
				End If
			End If
		Next

		' Closes channel 1 so the output is flushed to disk and the number is free for the next
		' save.
		FileClose(1)
	End Sub

End Class
