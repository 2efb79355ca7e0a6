' Drives a panel options dialog from the first entry of cPanel, the panel being edited, plus the
' ShowOptionWindow flag. SetupFormLayout runs first: it shows, hides, enables and places the
' frames and resizes the form for the panel's type, then checks the option buttons that match the
' panel's stored codes. OptionOK runs on confirm: it reads the checked controls back into codes on
' cPanel(0), using BeltlinePowerOK and AcousticalLevelOK for some groups and RacewayCoverOK for
' covers. Option buttons are mapped to single-letter or digit codes, and the two methods use the
' same codes in both directions, so a new option must be added to both.
Partial Public Class frmOptions_Panel
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' With topCapOnly True, the top-cap frame is shown alone in the compact 330x135 layout
	''' whatever the panel type, but the code-to-option section after the layout block still runs in
	''' both cases. Some branches also change cPanel(0) before the user confirms anything.
	''' </summary>
	Public Sub SetupFormLayout(Optional ByVal topCapOnly As Boolean = False)
		If topCapOnly = True Then
			fraCoverOutside.Visible = False
			fraCoverinside.Visible = False
			fraPower.Visible = False
			pnlSlidingdoor.Visible = False
			fraTopCap.Visible = True
			fraTopCap.Location = New Point(5, 9)
			fraAcousticalLevel.Visible = False
			fraBeltlinePower.Visible = False
			Me.Size = New Size(330, 135)
			' OK and Cancel sit 5 pixels right of fraTopCap, computed from its Left plus Width;
			' with the frame at X 5 and width W the buttons land at X 10+W, so they follow the
			' frame's width.
			cmdOK.Location = New Point(fraTopCap.Left + fraTopCap.Width + 5, 13)
			cmdCancel.Location = New Point(fraTopCap.Left + fraTopCap.Width + 5, 42)
			chkDisplayWindow.Location = New Point(12, 70)
		Else
		' Each panel type gets its own layout; a type with no Case here keeps whatever layout the
		' form already has.
		Select Case cPanel(0).Type
			Case cHCPanel.PanelTypes.PT_Full
				pnlSlidingdoor.Visible = False
				fraTopCap.Visible = True
				fraTopCap.Location = New Point(302, 368)
				optSingleGangOutside.Enabled = True
				optSingleGangInside.Enabled = True
				fraAcousticalLevel.Enabled = True
				fraAcousticalLevel.Visible = True
				fraCoverOutside.Visible = True
				fraCoverinside.Visible = True
				fraCoverOutside.Enabled = True
				fraCoverinside.Enabled = True
				optNoCover_Outside.Enabled = True
				optNoCover_Inside.Enabled = True
				fraPower.Visible = True
				fraPower.Enabled = True

				' A PH_34 panel cannot have beltline power, so its stored beltline power is reset
				' to none and "N" here, which makes the beltline Select below check
				' optNoBeltlinePower.
				If cPanel(0).pHeight = cHCPanel.PanelHeights.PH_34 Then
					fraBeltlinePower.Enabled = False
					cPanel(0).pBeltlinePowerType = cHCPanel.BeltlinePowerType.none
					cPanel(0).pBeltlinePower = "N"
				Else
					fraBeltlinePower.Enabled = True
				End If
				fraBeltlinePower.Visible = True

				Me.Size = New Size(550, 510)

				cmdOK.Location = New Point(450, 435)
				cmdCancel.Location = New Point(310, 435)
				chkDisplayWindow.Location = New Point(10, 435)
			Case cHCPanel.PanelTypes.PT_Open
				pnlSlidingdoor.Visible = False
				fraTopCap.Visible = True
				fraTopCap.Location = New Point(302, 368)
				' Open panels are forced to no covers and non-powered raceway, and the cover and
				' power frames are disabled so these cannot be changed. OptionOK later stores "O"
				' covers for open panels, which the cover Selects below show as no cover through
				' Case Else.
				optNoCover_Inside.Checked = True
				optNoCover_Outside.Checked = True
				optNonPoweredBaseRaceway.Checked = True

				fraAcousticalLevel.Enabled = True
				fraAcousticalLevel.Visible = True
				fraCoverOutside.Visible = True
				fraCoverinside.Visible = True
				fraCoverOutside.Enabled = False
				fraCoverinside.Enabled = False
				fraPower.Visible = True
				fraPower.Enabled = False
				If cPanel(0).pHeight = cHCPanel.PanelHeights.PH_34 Then
					fraBeltlinePower.Enabled = False
					cPanel(0).pBeltlinePowerType = cHCPanel.BeltlinePowerType.none
					cPanel(0).pBeltlinePower = "N"
				Else
					fraBeltlinePower.Enabled = True
				End If
				fraBeltlinePower.Visible = True
				Me.Size = New Size(550, 510)
				cmdOK.Location = New Point(450, 435)
				cmdCancel.Location = New Point(310, 435)
				chkDisplayWindow.Location = New Point(10, 435)
			Case cHCPanel.PanelTypes.PT_Glass
				fraTopCap.Visible = True
				fraTopCap.Location = New Point(302, 368)
				fraAcousticalLevel.Visible = True
				fraAcousticalLevel.Enabled = False
				pnlSlidingdoor.Visible = False

				' Glass panels cannot keep no-cover, single-gang or "O" covers, so those codes
				' become "H". For example, an inside code "G" becomes "H", and the Select below
				' checks optCoverWithHoles_Inside, which stays enabled while the no-cover and
				' single-gang options are disabled.
				If cPanel(0).pRacewayCover_Inside = "N" Or cPanel(0).pRacewayCover_Inside = "G" Or cPanel(0).pRacewayCover_Inside = "O" Then cPanel(0).pRacewayCover_Inside = "H"
				If cPanel(0).pRacewayCover_Outside = "N" Or cPanel(0).pRacewayCover_Outside = "G" Or cPanel(0).pRacewayCover_Outside = "O" Then cPanel(0).pRacewayCover_Outside = "H"
				fraCoverOutside.Visible = True
				fraCoverinside.Visible = True

				fraCoverOutside.Enabled = True
				fraCoverinside.Enabled = True
				optNoCover_Outside.Enabled = False
				optNoCover_Inside.Enabled = False
				optSingleGangOutside.Enabled = False
				optSingleGangInside.Enabled = False

				fraPower.Visible = True
				fraPower.Enabled = True
				' Hardwire and the Arch and NYCA four-circuit raceway options are unavailable for
				' glass panels.
				optHardwire.Enabled = False
				optBaseRaceway_4C2plus2Arch.Enabled = False
				optBaseRaceway_4C2plus2NYCA.Enabled = False
				optBaseRaceway_4C3plus1Arch.Enabled = False
				optBaseRaceway_4C3plus1NYCA.Enabled = False

				fraBeltlinePower.Enabled = False
				fraBeltlinePower.Visible = True

				Me.Size = New Size(550, 510)
				cmdOK.Location = New Point(450, 435)
				cmdCancel.Location = New Point(310, 435)
				chkDisplayWindow.Location = New Point(10, 435)
			' Glass panels without raceway use the same compact top-cap-only layout as topCapOnly,
			' with power reset to non-powered and the top trim set to none.
			Case cHCPanel.PanelTypes.PT_Glass_NoRaceway
				fraCoverOutside.Visible = False
				fraCoverinside.Visible = False
				fraPower.Visible = False
				fraPower.Enabled = False
				fraBeltlinePower.Enabled = False
				optNonPoweredBaseRaceway.Checked = True
				pnlSlidingdoor.Visible = False
				fraTopCap.Visible = True
				fraTopCap.Location = New Point(5, 9)

				optTopTrim_No.Checked = True

				fraAcousticalLevel.Visible = False
				fraBeltlinePower.Visible = False

				Me.Size = New Size(330, 135)
				cmdOK.Location = New Point(fraTopCap.Left + fraTopCap.Width + 5, 13)
				cmdCancel.Location = New Point(fraTopCap.Left + fraTopCap.Width + 5, 42)
				chkDisplayWindow.Location = New Point(12, 70)
			' Sliding doors hide every other frame and show pnlSlidingdoor. Disabling the three
			' height check boxes makes the last three lines of this method skip them.
			Case cHCPanel.PanelTypes.PT_SlidingDoor
				Me.Size = New Size(335, 290)
				cmdOK.Location = New Point(240, 25)
				cmdCancel.Location = New Point(240, 60)
				chkDisplayWindow.Location = New Point(12, 210)
				fraCoverOutside.Visible = False
				fraCoverinside.Visible = False
				optNoCover_Outside.Checked = True
				optNoCover_Inside.Checked = True
				fraPower.Visible = False
				optNonPoweredBaseRaceway.Checked = True
				fraTopCap.Visible = False
				optTopTrim_No.Checked = True

				fraAcousticalLevel.Visible = False
				fraBeltlinePower.Visible = False
				chkStandingHeight.Enabled = False
				chkBelowWorksurface.Enabled = False
				chkBeltlineHeight.Enabled = False
				chkBeltlineHeight.Checked = False
				optSingleGangOutside.Enabled = False
				optSingleGangInside.Enabled = False
				pnlSlidingdoor.Visible = True

				' Only right hand, insert G and lock L map to their own options; any other stored
				' value shows left, frosted or non-locking.
				If cPanel(0).pSlidingDoorHandRight = True Then
					optRight.Checked = True
				Else
					OptLeft.Checked = True
				End If

				If cPanel(0).pSlidingDoorInsert = cHCPanel.SlidingDoorInsert.G Then
					optClearGlass.Checked = True
				Else
					optFrosted.Checked = True
				End If

				If cPanel(0).pSlidingDoorLocking = cHCPanel.SlidingDoorLock.L Then
					optLocking.Checked = True
				Else
					optNonLocking.Checked = True
				End If
		End Select
		End If

		' "HG" and "HS" both show as steel; OptionOK picks between them again on save. A code not
		' listed here checks nothing, so the buttons keep their current state.
		Select Case cPanel(0).TopCap
			Case "N"
				optTopTrim_No.Checked = True
			Case "HG", "HS"
				optTopTrimSteel.Checked = True
			Case "W"
				optTopTrimWood.Checked = True
			Case "A"
				optTopTrimAluminum.Checked = True
		End Select

		Select Case cPanel(0).pAcousticalLevel
			Case "R"
				optStandardAcoustical.Checked = True
			Case "A"
				optHighAcoustical.Checked = True
		End Select
		' Unknown cover codes, including the "O" stored for open panels, show as no cover.
		Select Case cPanel(0).pRacewayCover_Inside
			Case "N"
				optNoCover_Inside.Checked = True
			Case "H"
				optCoverWithHoles_Inside.Checked = True
			Case "B"
				optCoverWithoutHoles_Inside.Checked = True
			Case "G"
				optSingleGangInside.Checked = True
			Case Else
				optNoCover_Inside.Checked = True
		End Select

		Select Case cPanel(0).pRacewayCover_Outside
			Case "N"
				optNoCover_Outside.Checked = True
			Case "H"
				optCoverWithHoles_Outside.Checked = True
			Case "B"
				optCoverWithoutHoles_Outside.Checked = True
			Case "G"
				optSingleGangOutside.Checked = True
			Case Else
				optNoCover_Outside.Checked = True
		End Select
		' The Arch and NYCA four-circuit codes "9", "K", "7" and "J" only have matching options on
		' Full panels. On other types they fall back to the plain option, so a Glass panel stored
		' as "9" shows optBaseRaceway_4C2plus2 and is saved as "2" if left unchanged.
		Select Case cPanel(0).pRacewayPower
			Case "N"
				optNonPoweredBaseRaceway.Checked = True
			Case "3"
				optBaseRaceway_3C.Checked = True
			Case "C"
				optHardwire.Checked = True
			Case "Y"
				optBaseRaceway_3CNYC.Checked = True
			Case "8"
				optBaseRaceway_3CArch.Checked = True
			Case "Q"
				optBaseRaceway_3CNYCA.Checked = True
			Case "2"
				optBaseRaceway_4C2plus2.Checked = True
			Case "W"
				optBaseRaceway_4C2plus2NYC.Checked = True
			Case "9"
				If cPanel(0).Type <> cHCPanel.PanelTypes.PT_Full Then
					optBaseRaceway_4C2plus2.Checked = True
				Else
					optBaseRaceway_4C2plus2Arch.Checked = True
				End If
			Case "K"
				If cPanel(0).Type <> cHCPanel.PanelTypes.PT_Full Then
					optBaseRaceway_4C2plus2.Checked = True
				Else
					optBaseRaceway_4C2plus2NYCA.Checked = True
				End If
			Case "4"
				optBaseRaceway_4C3plus1.Checked = True
			Case "V"
				optBaseRaceway_4C3plus1NYC.Checked = True
			Case "7"
				If cPanel(0).Type <> cHCPanel.PanelTypes.PT_Full Then
					optBaseRaceway_4C3plus1.Checked = True
				Else
					optBaseRaceway_4C3plus1Arch.Checked = True
				End If
			Case "J"
				If cPanel(0).Type <> cHCPanel.PanelTypes.PT_Full Then
					optBaseRaceway_4C3plus1.Checked = True
				Else
					optBaseRaceway_4C3plus1NYCA.Checked = True
				End If
			Case Else
				optNonPoweredBaseRaceway.Checked = True
		End Select
		' The group option is checked from pRacewayPowerType after the specific option above. For
		' none or an unknown type it checks optNonPoweredBaseRaceway again even when pRacewayPower
		' held a powered code.
		Select Case (cPanel(0).pRacewayPowerType)
			Case cHCPanel.BaseRacewayPowerType.none
				optNonPoweredBaseRaceway.Checked = True
			Case cHCPanel.BaseRacewayPowerType.Circuit_3
				opt3CircuitPowerBaseRacewayOptions.Checked = True
			Case cHCPanel.BaseRacewayPowerType.Circuit_4_2_2
				opt4Circuit2plus2PowerBaseRacewayOptions.Checked = True
			Case cHCPanel.BaseRacewayPowerType.Circuit_4_3_1
				opt4Circuit3plus1PowerBaseRacewayOptions.Checked = True
			Case cHCPanel.BaseRacewayPowerType.Hardwire
				optHardwire.Checked = True
			Case Else
				optNonPoweredBaseRaceway.Checked = True
		End Select

		Select Case cPanel(0).pBeltlinePower
			Case "N"
				optNoBeltlinePower.Checked = True
			Case "3"
				optBeltlinePower_3C.Checked = True
			Case "Y"
				optBeltlinePower_3CNYC.Checked = True
			Case "2"
				optBeltlinePower_4C2plus2.Checked = True
			Case "W"
				optBeltlinePower_4C2plus2NYC.Checked = True
			Case "4"
				optBeltlinePower_4C3plus1.Checked = True
			Case "V"
				optBeltlinePower_4C3plus1NYC.Checked = True
			Case "C"
				optBeltlinePower_Hardwire.Checked = True
			Case Else
				optNoBeltlinePower.Checked = True
		End Select

		' These boxes are only ever set to checked, and only when enabled; a stored False leaves
		' the box as it already was.
		If cPanel(0).pBelowWorksurface = True AndAlso chkBelowWorksurface.Enabled = True Then chkBelowWorksurface.Checked = True
		If cPanel(0).pStandingHeight = True AndAlso chkStandingHeight.Enabled = True Then chkStandingHeight.Checked = True
		If cPanel(0).pBeltlineHeight = True AndAlso chkBeltlineHeight.Enabled = True Then chkBeltlineHeight.Checked = True
	End Sub

	''' <summary>
	''' True disables both no-cover options and False enables them again.
	''' </summary>
	Private Function WithoutCover(ByVal NoCover As Boolean) As Boolean

		If NoCover Then
			optNoCover_Outside.Enabled = False
			optNoCover_Inside.Enabled = False
		Else
			optNoCover_Outside.Enabled = True
			optNoCover_Inside.Enabled = True
		End If

	End Function

	''' <summary>
	''' Writes the dialog's state into cPanel(0). It returns False only when BeltlinePowerOK rejects
	''' the input. By then ShowOptionWindow, the top cap and the raceway power have already been
	''' stored, while the acoustical level and covers have not.
	''' </summary>
	Private Function OptionOK() As Boolean
		If chkDisplayWindow.CheckState = CheckState.Checked Then
			ShowOptionWindow = True
		Else
			ShowOptionWindow = False
		End If
		With cPanel(0)
			If .Type <> cHCPanel.PanelTypes.PT_SlidingDoor Then
				If optTopTrim_No.Checked = True Then
					.TopCap = "N"
				ElseIf optTopTrimSteel.Checked = True Then
					' Steel on Full or Open panels depends on the panel at index StackOnCount. For
					' example, StackOnCount 2 with cPanel(2) of type PT_GlassStack gives "HG";
					' nothing stacked or a non-glass stack gives "HS". Every other panel type gets
					' "HG".
					If .Type = cHCPanel.PanelTypes.PT_Full Or .Type = cHCPanel.PanelTypes.PT_Open Then
						If .StackOnCount > 0 Then
							If cPanel(.StackOnCount).Type = cHCPanel.PanelTypes.PT_GlassStack Then
								.TopCap = "HG"
							Else
								.TopCap = "HS"
							End If
						Else
							.TopCap = "HS"
						End If
					Else
						.TopCap = "HG"
					End If
				ElseIf optTopTrimWood.Checked = True Then
					.TopCap = "W"
				ElseIf optTopTrimAluminum.Checked = True Then
					.TopCap = "A"
				End If
				' A glass panel without raceway ignores the power, cover, acoustical and height
				' controls and clears all of those settings.
				If .Type = cHCPanel.PanelTypes.PT_Glass_NoRaceway Then
					.pRacewayPower = "N"
					.pRacewayPowerType = cHCPanel.BaseRacewayPowerType.none
					.pBeltlinePowerType = cHCPanel.BeltlinePowerType.none
					.pBeltlinePower = "N"
					.pRacewayCover_Inside = "N"
					.pRacewayCover_Outside = "N"
					.pAcousticalLevel = "N"
					.pBeltlineHeight = False
					.pBelowWorksurface = False
					.pStandingHeight = False
				Else
					' The code comes from the group option first, then the specific option inside
					' it. If a group is checked but none of its specific options is, the type
					' changes while pRacewayPower keeps its old code.
					If optNonPoweredBaseRaceway.Checked = True Then
						.pRacewayPowerType = cHCPanel.BaseRacewayPowerType.none
						.pRacewayPower = "N"
					ElseIf optHardwire.Checked = True Then
						.pRacewayPowerType = cHCPanel.BaseRacewayPowerType.Hardwire
						.pRacewayPower = "C"
					ElseIf opt3CircuitPowerBaseRacewayOptions.Checked = True Then
						.pRacewayPowerType = cHCPanel.BaseRacewayPowerType.Circuit_3
						If optBaseRaceway_3C.Checked = True Then
							.pRacewayPower = "3"
						ElseIf optBaseRaceway_3CNYC.Checked = True Then
							.pRacewayPower = "Y"
						ElseIf optBaseRaceway_3CArch.Checked = True Then
							.pRacewayPower = "8"
						ElseIf optBaseRaceway_3CNYCA.Checked = True Then
							.pRacewayPower = "Q"
						End If
					ElseIf opt4Circuit2plus2PowerBaseRacewayOptions.Checked = True Then
						.pRacewayPowerType = cHCPanel.BaseRacewayPowerType.Circuit_4_2_2
						If optBaseRaceway_4C2plus2.Checked = True Then
							.pRacewayPower = "2"
						ElseIf optBaseRaceway_4C2plus2NYC.Checked = True Then
							.pRacewayPower = "W"
						ElseIf optBaseRaceway_4C2plus2Arch.Checked = True Then
							.pRacewayPower = "9"
						ElseIf optBaseRaceway_4C2plus2NYCA.Checked = True Then
							.pRacewayPower = "K"
						End If
					ElseIf opt4Circuit3plus1PowerBaseRacewayOptions.Checked = True Then
						.pRacewayPowerType = cHCPanel.BaseRacewayPowerType.Circuit_4_3_1
						If optBaseRaceway_4C3plus1.Checked = True Then
							.pRacewayPower = "4"
						ElseIf optBaseRaceway_4C3plus1NYC.Checked = True Then
							.pRacewayPower = "V"
						ElseIf optBaseRaceway_4C3plus1Arch.Checked = True Then
							.pRacewayPower = "7"
						ElseIf optBaseRaceway_4C3plus1NYCA.Checked = True Then
							.pRacewayPower = "J"
						End If
					Else
						.pRacewayPowerType = cHCPanel.BaseRacewayPowerType.none
						.pRacewayPower = "N"
					End If
					' Beltline validation runs before the acoustical level and covers are saved,
					' so a rejection leaves those two unchanged.
					If .Type = cHCPanel.PanelTypes.PT_Full Then
						If BeltlinePowerOK() = False Then
							Return False
						End If
						AcousticalLevelOK()
						RacewayCoverOK()
					ElseIf .Type = cHCPanel.PanelTypes.PT_Open Then
						' Open panels discard the raceway power chosen above and store "O" covers,
						' which SetupFormLayout later shows as no cover.
						.pRacewayPower = "N"
						.pRacewayPowerType = cHCPanel.BaseRacewayPowerType.none
						.pRacewayCover_Inside = "O"
						.pRacewayCover_Outside = "O"
						If BeltlinePowerOK() = False Then
							Return False
						End If
						AcousticalLevelOK()
					' Glass panels have beltline power cleared and covers saved, but their
					' acoustical level is not written here.
					ElseIf .Type = cHCPanel.PanelTypes.PT_Glass Then
						.pBeltlinePowerType = cHCPanel.BeltlinePowerType.none
						.pBeltlinePower = "N"
						RacewayCoverOK()
					End If
				End If
			Else
				'for sliding door
				.TopCap = "N"
				.pBeltlinePowerType = cHCPanel.BeltlinePowerType.none
				.pBeltlinePower = "N"
				.pRacewayCover_Inside = "N"
				.pRacewayCover_Outside = "N"
				.pAcousticalLevel = "N"
				.pStandingHeight = False
				.pBeltlineHeight = False
				.pBelowWorksurface = False
				.pBeltlinePowerType = cHCPanel.BeltlinePowerType.none
				.pBeltlinePower = "N"
				' If neither insert option is checked, the insert is stored as N.
				If optClearGlass.Checked = True Then
					.pSlidingDoorInsert = cHCPanel.SlidingDoorInsert.G
				ElseIf optFrosted.Checked = True Then
					.pSlidingDoorInsert = cHCPanel.SlidingDoorInsert.X
				Else
					.pSlidingDoorInsert = cHCPanel.SlidingDoorInsert.N
				End If
				If optNonLocking.Checked = True Then
					.pSlidingDoorLocking = cHCPanel.SlidingDoorLock.N
				Else
					.pSlidingDoorLocking = cHCPanel.SlidingDoorLock.L
				End If
				' Hand is stored straight from optRight, so anything but right is saved as left.
				.pSlidingDoorHandRight = optRight.Checked
			End If
		End With

		Return True
	End Function

	''' <summary>
	''' Rejects the input only when a beltline power option other than none is checked and none of
	''' the three height boxes is. nopower starts False, so any checked height passes. On success it
	''' stores the heights and maps the checked option to a beltline type and code.
	''' </summary>
	Private Function BeltlinePowerOK() As Boolean

		Dim nopower As Boolean
		Dim itemp As New frmBuilder

		' Worked case: all three heights unchecked with optBeltlinePower_3C checked sets nopower
		' True, shows the message and returns False. All unchecked with no beltline power passes.
		If chkStandingHeight.Checked = False And chkBelowWorksurface.Checked = False And chkBeltlineHeight.Checked = False Then
			If optNoBeltlinePower.Checked = True Then
				nopower = False
			ElseIf optNoBeltlinePower.Checked = False Then
				nopower = True
			End If
		End If
		If nopower = True Then
			MsgBox("Please select a height for beltline power.", MsgBoxStyle.Exclamation, "Panel Power Option")
			Return False
		End If

		With cPanel(0)
			.pStandingHeight = chkStandingHeight.Checked
			.pBeltlineHeight = chkBeltlineHeight.Checked
			.pBelowWorksurface = chkBelowWorksurface.Checked
			If optBeltlinePower_3C.Checked = True Then
				.pBeltlinePowerType = cHCPanel.BeltlinePowerType.Circuit_3
				.pBeltlinePower = "3"
			ElseIf optBeltlinePower_3CNYC.Checked = True Then
				.pBeltlinePowerType = cHCPanel.BeltlinePowerType.Circuit_3
				.pBeltlinePower = "Y"
			ElseIf optBeltlinePower_4C2plus2.Checked = True Then
				.pBeltlinePowerType = cHCPanel.BeltlinePowerType.Circuit_4_2_2
				.pBeltlinePower = "2"
			ElseIf optBeltlinePower_4C2plus2NYC.Checked = True Then
				.pBeltlinePowerType = cHCPanel.BeltlinePowerType.Circuit_4_2_2
				.pBeltlinePower = "W"
			ElseIf optBeltlinePower_4C3plus1.Checked = True Then
				.pBeltlinePowerType = cHCPanel.BeltlinePowerType.Circuit_4_3_1
				.pBeltlinePower = "4"
			ElseIf optBeltlinePower_4C3plus1NYC.Checked = True Then
				.pBeltlinePowerType = cHCPanel.BeltlinePowerType.Circuit_4_3_1
				.pBeltlinePower = "V"
			ElseIf optBeltlinePower_Hardwire.Checked = True Then
				.pBeltlinePowerType = cHCPanel.BeltlinePowerType.Hardwire
				.pBeltlinePower = "C"
			Else
				.pBeltlinePowerType = cHCPanel.BeltlinePowerType.none
				.pBeltlinePower = "N"
			End If

			' The stored code is copied into lblBeltlinePower on itemp, the frmBuilder instance
			' created at the start of this call.
			itemp.lblBeltlinePower.Text = .pBeltlinePower
		End With
		Return True
	End Function

	''' <summary>
	''' With neither acoustical option checked, pAcousticalLevel keeps its previous value.
	''' </summary>
	Private Sub AcousticalLevelOK()
		If optStandardAcoustical.Checked = True Then
			cPanel(0).pAcousticalLevel = "R"
		ElseIf optHighAcoustical.Checked = True Then
			cPanel(0).pAcousticalLevel = "A"
		End If
	End Sub

End Class
