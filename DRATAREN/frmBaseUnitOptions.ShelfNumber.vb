' Fills this form's accessory shelf count combo boxes for the base unit at currentBaseIndex in
' cBase, picking the choices by the unit's configuration type and then its height. Each
' configuration branch brings one group box to the front so its combos are the set shown, then
' adds the string counts "0" up to a maximum that grows with height; a few branches also narrow
' the list by door height or unit width. A new unit (NewBaseUnit True) gets a starting value,
' mostly "1", while an existing unit gets its stored AccessoryShelf1 and, in two-combo layouts,
' AccessoryShelf2. Items are only appended in this method, never cleared, so each list afterwards
' holds whatever it held before plus the new counts. A configuration that no branch matches hides
' pnlAccessoryShelf instead.
Option Strict Off
Option Explicit On

Partial Public Class frmBaseUnitOptions
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Reads the unit's configuration, height, width, door height and sliding settings, and writes
	''' only to the form's controls; no field of the unit is assigned here.
	''' </summary>
	Private Sub SetShelfNumber()
		Dim BaseUnit As BaseUnit
		' currentBaseIndex must be a valid index into cBase before this runs, or the lookup fails
		' before any control is touched.
		BaseUnit = cBase(currentBaseIndex)
		
		' Each branch tests BaseUnitConfigurationType first and BUHeight second; the first
		' matching If or ElseIf wins and the rest are skipped.
		With BaseUnit
			
			'SINGLE OPEN STORAGE AND SINGLE LOCKABLE FUNCTIONAL STORAGE
			If .BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Single_Open Or .BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Single_HingedDoor Then
				
				' Several configurations share grpSingleOpenAndFunctional and its one combo;
				' bringing it to the front makes it the group shown over the other overlapping
				' groups.
				grpSingleOpenAndFunctional.BringToFront()
				' The maximum count grows with height: One_High gives "0" to "2" (three items),
				' One_One_Half_High "0" to "3", Two_High "0" to "4". Any other height adds no
				' items, but the Text below is still set.
				Select Case .BUHeight
					Case cStorage.BaseUnitHeight.One_High
						Me.cboSingleOpenAndFunctional_1.Items.AddRange(New Object(){"0", "1", "2"})
					Case cStorage.BaseUnitHeight.Two_High
						Me.cboSingleOpenAndFunctional_1.Items.AddRange(New Object(){"0", "1", "2", "3", "4"})
					Case cStorage.BaseUnitHeight.One_One_Half_High
						Me.cboSingleOpenAndFunctional_1.Items.AddRange(New Object(){"0", "1", "2", "3"})
				End Select
				
				' New units start at "1"; existing units show their stored AccessoryShelf1, so the
				' saved count appears again.
				If NewBaseUnit = True Then
					cboSingleOpenAndFunctional_1.Text = "1"
					
				Else
					cboSingleOpenAndFunctional_1.Text = .AccessoryShelf1
				End If
				
				'DOUBLE OPEN STORAGE AND DOUBLE OPEN STORAGE 1
			ElseIf .BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Double_Open Then
				
				' Double open storage has its own group, with counts twice the single ones:
				' One_High "0" to "4", One_One_Half_High "0" to "6", Two_High "0" to "8".
				grpDoubleOpenAndOpen.BringToFront()
				Select Case .BUHeight
					Case cStorage.BaseUnitHeight.One_High
						Me.cboDoubleOpenAndOpen_1.Items.AddRange(New Object(){"0", "1", "2", "3", "4"})
					Case cStorage.BaseUnitHeight.Two_High
						Me.cboDoubleOpenAndOpen_1.Items.AddRange(New Object(){"0", "1", "2", "3", "4", "5", "6", "7", "8"})
					Case cStorage.BaseUnitHeight.One_One_Half_High
						Me.cboDoubleOpenAndOpen_1.Items.AddRange(New Object(){"0", "1", "2", "3", "4", "5", "6"})
				End Select
				
				If NewBaseUnit = True Then
					cboDoubleOpenAndOpen_1.Text = "1"
				Else
					cboDoubleOpenAndOpen_1.Text = .AccessoryShelf1
				End If
				
			ElseIf .BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Single_OpenStoragewithdrawer_BoxOpen Then
				
				grpSingleOpenAndFunctional.BringToFront()
				' There is no One_High case here, so a one-high unit of this type gets no new
				' items, though its Text is still set below.
				Select Case .BUHeight
					Case cStorage.BaseUnitHeight.Two_High
						Me.cboSingleOpenAndFunctional_1.Items.AddRange(New Object(){"0", "1", "2", "3"})
						
					Case cStorage.BaseUnitHeight.One_One_Half_High
						Me.cboSingleOpenAndFunctional_1.Items.AddRange(New Object(){"0", "1", "2"})
				End Select
				
				If NewBaseUnit = True Then
					cboSingleOpenAndFunctional_1.Text = "1"
				Else
					cboSingleOpenAndFunctional_1.Text = .AccessoryShelf1
				End If
				
				
			ElseIf .BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Single_OpenStorageWithdrawer_OpenLateral Then
				grpSingleOpenAndFunctional.BringToFront()
				' Only Two_High is offered, with just "0" and "1"; any other height disables the
				' combo and leaves its Text as it was.
				Select Case .BUHeight
					Case cStorage.BaseUnitHeight.Two_High
						Me.cboSingleOpenAndFunctional_1.Items.AddRange(New Object(){"0", "1"})
						
						' Text is set inside the Two_High case, so the disabled combo at other
						' heights keeps whatever Text it already had.
						If NewBaseUnit = True Then
							cboSingleOpenAndFunctional_1.Text = "1"
						Else
							cboSingleOpenAndFunctional_1.Text = .AccessoryShelf1
						End If
						
					Case Else
						cboSingleOpenAndFunctional_1.Enabled = False
				End Select
				
				'-----------------------------------------------
				'-----------------------------------------------
				
				'DOUBLE OPEN 15 FILE, 15 BOX FILE AND 2 SHELVES
			ElseIf .BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_BoxOpen_Open Then
				grpSingleOpenAndFunctional.BringToFront()
				' This double layout still uses the single group and combo; Two_High runs to "7"
				' and One_One_Half_High to "5", and other heights add nothing.
				Select Case .BUHeight
					Case cStorage.BaseUnitHeight.Two_High
						Me.cboSingleOpenAndFunctional_1.Items.AddRange(New Object(){"0", "1", "2", "3", "4", "5", "6", "7"})
					Case cStorage.BaseUnitHeight.One_One_Half_High
						Me.cboSingleOpenAndFunctional_1.Items.AddRange(New Object(){"0", "1", "2", "3", "4", "5"})
				End Select
				
				If NewBaseUnit = True Then
					cboSingleOpenAndFunctional_1.Text = "1"
				Else
					cboSingleOpenAndFunctional_1.Text = .AccessoryShelf1
				End If
				
				'-----------------------------------------------
				'-----------------------------------------------
			ElseIf .BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenLateral_Open Then
				grpSingleOpenAndFunctional.BringToFront()
				' Only Two_High is supported; at any other height the Case Else disables the combo
				' and no Text is set.
				Select Case .BUHeight
					Case cStorage.BaseUnitHeight.Two_High
						Me.cboSingleOpenAndFunctional_1.Items.AddRange(New Object(){"0", "1", "2", "3", "4", "5"})
						
						If NewBaseUnit = True Then
							' A new unit of this type starts at "5", the top of the "0" to "5"
							' list just added, not the usual "1".
							cboSingleOpenAndFunctional_1.Text = "5"
						Else
							cboSingleOpenAndFunctional_1.Text = .AccessoryShelf1
						End If
						
					Case Else
						cboSingleOpenAndFunctional_1.Enabled = False
				End Select
				
				'-----------------------------------------------
				'-----------------------------------------------
			ElseIf .BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenBoxLateral_Open Then
				grpSingleOpenAndFunctional.BringToFront()
				
				' There is no Case Else here, so heights other than Two_High leave the combo
				' enabled and untouched: no items are added and no Text is set.
				Select Case .BUHeight
					Case cStorage.BaseUnitHeight.Two_High
						Me.cboSingleOpenAndFunctional_1.Items.AddRange(New Object(){"0", "1", "2", "3", "4"})
						
						If NewBaseUnit = True Then
							' A new unit starts at "4", the last item of the list just added.
							cboSingleOpenAndFunctional_1.Text = "4"
						Else
							cboSingleOpenAndFunctional_1.Text = .AccessoryShelf1
						End If
				End Select
				'-----------------------------------------------
				'-----------------------------------------------
				
			ElseIf .BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Double_DrawerCombinations_Open_Lateral Or .BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Double_DrawerCombinations_BoxLateral_Open Or .BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Double_DrawerCombinations_LateralLateral_Open Then
				
				' The three double drawer-combination types share one branch and the same counts
				' as single open storage: "0" to "2", "0" to "3" and "0" to "4" by height.
				grpSingleOpenAndFunctional.BringToFront()
				Select Case .BUHeight
					Case cStorage.BaseUnitHeight.One_High
						Me.cboSingleOpenAndFunctional_1.Items.AddRange(New Object(){"0", "1", "2"})
					Case cStorage.BaseUnitHeight.Two_High
						Me.cboSingleOpenAndFunctional_1.Items.AddRange(New Object(){"0", "1", "2", "3", "4"})
					Case cStorage.BaseUnitHeight.One_One_Half_High
						Me.cboSingleOpenAndFunctional_1.Items.AddRange(New Object(){"0", "1", "2", "3"})
				End Select
				
				If NewBaseUnit = True Then
					cboSingleOpenAndFunctional_1.Text = "1"
				Else
					cboSingleOpenAndFunctional_1.Text = .AccessoryShelf1
				End If
				
			ElseIf .BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Triple_DrawerCombinations_Open_BoxLateral_Open Or .BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Triple_DrawerCombinations_Open_Lateral_Open Or .BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxLateral_HingedDoor Or .BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_LateralFile_HingedDoor Then
				' These four triple types fill only the wings combo; the center combo is disabled
				' and gets no items here.
				grpTriple_Functional_ProudCenter.BringToFront()
				cboTriple_Funct_Center_1.Enabled = False
				' Wing counts: One_High "0" to "4", One_One_Half_High "0" to "6", Two_High "0" to
				' "8".
				Select Case .BUHeight
					Case cStorage.BaseUnitHeight.One_High
						Me.cboTriple_OpenHindgedDoorWings_2.Items.AddRange(New Object(){"0", "1", "2", "3", "4"})
					Case cStorage.BaseUnitHeight.One_One_Half_High
						Me.cboTriple_OpenHindgedDoorWings_2.Items.AddRange(New Object(){"0", "1", "2", "3", "4", "5", "6"})
					Case cStorage.BaseUnitHeight.Two_High
						Me.cboTriple_OpenHindgedDoorWings_2.Items.AddRange(New Object(){"0", "1", "2", "3", "4", "5", "6", "7", "8"})
				End Select
				
				If NewBaseUnit = True Then
					cboTriple_OpenHindgedDoorWings_2.Text = "1"
				Else
					' The wings combo reads AccessoryShelf2, not AccessoryShelf1, and it does so
					' in every triple branch below as well.
					cboTriple_OpenHindgedDoorWings_2.Text = .AccessoryShelf2
				End If
				
			ElseIf .BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Double_HingedDoor_Open Then
				' Two-sided layout: the open side maps to AccessoryShelf1 and the functional side
				' to AccessoryShelf2, each with its own list of counts.
				grpDounleOpenAndFunctional.BringToFront()
				' Both sides get the same range for this type; for example Two_High gives "0" to
				' "4" on each side.
				Select Case .BUHeight
					Case cStorage.BaseUnitHeight.One_High
						Me.cboDoubleOpenAndFunctional_OpenSide_1.Items.AddRange(New Object(){"0", "1", "2"})
						Me.cboDoubleOpenAndFunctional_FunctionalSide_2.Items.AddRange(New Object(){"0", "1", "2"})
					Case cStorage.BaseUnitHeight.One_One_Half_High
						Me.cboDoubleOpenAndFunctional_OpenSide_1.Items.AddRange(New Object(){"0", "1", "2", "3"})
						Me.cboDoubleOpenAndFunctional_FunctionalSide_2.Items.AddRange(New Object(){"0", "1", "2", "3"})
					Case cStorage.BaseUnitHeight.Two_High
						Me.cboDoubleOpenAndFunctional_OpenSide_1.Items.AddRange(New Object(){"0", "1", "2", "3", "4"})
						Me.cboDoubleOpenAndFunctional_FunctionalSide_2.Items.AddRange(New Object(){"0", "1", "2", "3", "4"})
				End Select
				
				If NewBaseUnit = True Then
					cboDoubleOpenAndFunctional_FunctionalSide_2.Text = "1"
					cboDoubleOpenAndFunctional_OpenSide_1.Text = "1"
				Else
					cboDoubleOpenAndFunctional_FunctionalSide_2.Text = .AccessoryShelf2
					cboDoubleOpenAndFunctional_OpenSide_1.Text = .AccessoryShelf1
				End If
				
			ElseIf .BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Triple_HingedDoor_Open_HingedDoor_Open Then
				grpTriple_Functional_ProudCenter.BringToFront()
				' The branch above disables this same center combo, so enabling it here keeps that
				' earlier state from carrying over when the form is filled for this type.
				cboTriple_Funct_Center_1.Enabled = True
				
				' There is no Two_High case, so a two-high unit of this type gets no items in
				' either combo, though both Texts are still set below.
				Select Case .BUHeight
					Case cStorage.BaseUnitHeight.One_High
						Me.cboTriple_Funct_Center_1.Items.AddRange(New Object(){"0", "1", "2"})
						Me.cboTriple_OpenHindgedDoorWings_2.Items.AddRange(New Object(){"0", "1", "2", "3", "4"})
					Case cStorage.BaseUnitHeight.One_One_Half_High
						Me.cboTriple_Funct_Center_1.Items.AddRange(New Object(){"0", "1", "2", "3"})
						Me.cboTriple_OpenHindgedDoorWings_2.Items.AddRange(New Object(){"0", "1", "2", "3", "4", "5", "6"})
				End Select
				
				If NewBaseUnit = True Then
					cboTriple_Funct_Center_1.Text = "1"
					cboTriple_OpenHindgedDoorWings_2.Text = "1"
				Else
					cboTriple_Funct_Center_1.Text = .AccessoryShelf1
					cboTriple_OpenHindgedDoorWings_2.Text = .AccessoryShelf2
				End If
				
			ElseIf .BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_Open_HingedDoor Then
				' Uses a separate group with its own center and wings combos; the counts mirror
				' the proud-center group, center "0" to "2" or "0" to "3" and wings "0" to "4" or
				' "0" to "6".
				grpTriple_OpenCenter_HingedDoor.BringToFront()
				cboTripleOpenCenter_1.Enabled = True
				
				Select Case .BUHeight
					Case cStorage.BaseUnitHeight.One_High
						Me.cboTripleOpenCenter_1.Items.AddRange(New Object(){"0", "1", "2"})
						Me.cboTripleHingedDoorWings.Items.AddRange(New Object(){"0", "1", "2", "3", "4"})
					Case cStorage.BaseUnitHeight.One_One_Half_High
						Me.cboTripleOpenCenter_1.Items.AddRange(New Object(){"0", "1", "2", "3"})
						Me.cboTripleHingedDoorWings.Items.AddRange(New Object(){"0", "1", "2", "3", "4", "5", "6"})
				End Select
				
				If NewBaseUnit = True Then
					cboTripleOpenCenter_1.Text = "1"
					cboTripleHingedDoorWings.Text = "1"
				Else
					cboTripleOpenCenter_1.Text = .AccessoryShelf1
					cboTripleHingedDoorWings.Text = .AccessoryShelf2
				End If
			ElseIf .BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor Then
				
				' This branch does not set cboTriple_Funct_Center_1.Enabled, so the center combo
				' keeps whatever enabled state it already had while it gets items and a value.
				grpTriple_Functional_ProudCenter.BringToFront()
				
				' Only One_High and One_One_Half_High are listed; a Two_High unit adds nothing to
				' either combo.
				Select Case .BUHeight
					Case cStorage.BaseUnitHeight.One_High
						Me.cboTriple_OpenHindgedDoorWings_2.Items.AddRange(New Object(){"0", "1", "2", "3", "4"})
						Me.cboTriple_Funct_Center_1.Items.AddRange(New Object(){"0", "1", "2"})
					Case cStorage.BaseUnitHeight.One_One_Half_High
						Me.cboTriple_OpenHindgedDoorWings_2.Items.AddRange(New Object(){"0", "1", "2", "3", "4", "5", "6"})
						Me.cboTriple_Funct_Center_1.Items.AddRange(New Object(){"0", "1", "2", "3"})
				End Select
				If NewBaseUnit = True Then
					cboTriple_OpenHindgedDoorWings_2.Text = "1"
					cboTriple_Funct_Center_1.Text = "1"
				Else
					cboTriple_OpenHindgedDoorWings_2.Text = .AccessoryShelf2
					' The center combo reads AccessoryShelf1 for existing units.
					cboTriple_Funct_Center_1.Text = .AccessoryShelf1
				End If
			ElseIf .BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor Then
				grpSingleOpenAndFunctional.BringToFront()
				' For Two_High the list also depends on DoorHeight: H_18 gives "0" to "3", H_12
				' gives "0" to "2", and any other door height adds nothing.
				Select Case .BUHeight
					Case cStorage.BaseUnitHeight.Two_High
						If .DoorHeight = cStorage.HingedDoorHeight.H_18 Then
							cboSingleOpenAndFunctional_1.Items.AddRange(New Object(){"0", "1", "2", "3"})
						ElseIf .DoorHeight = cStorage.HingedDoorHeight.H_12 Then
							Me.cboSingleOpenAndFunctional_1.Items.AddRange(New Object(){"0", "1", "2"})
						End If
					Case cStorage.BaseUnitHeight.One_One_Half_High
						Me.cboSingleOpenAndFunctional_1.Items.AddRange(New Object(){"0", "1", "2"})
				End Select
				If NewBaseUnit = True Then
					cboSingleOpenAndFunctional_1.Text = "1"
				Else
					cboSingleOpenAndFunctional_1.Text = .AccessoryShelf1
				End If
			ElseIf .BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Double_HingedDoorOpenStorage_OpenHingedDoor_Open Then
				
				grpDounleOpenAndFunctional.BringToFront()
				' The open side follows height alone, while the functional side runs shorter and,
				' at Two_High, depends on DoorHeight: H_12 gives "0" to "2", H_18 "0" to "3".
				' There is no One_High case.
				Select Case .BUHeight
					Case cStorage.BaseUnitHeight.One_One_Half_High
						Me.cboDoubleOpenAndFunctional_OpenSide_1.Items.AddRange(New Object(){"0", "1", "2", "3"})
						Me.cboDoubleOpenAndFunctional_FunctionalSide_2.Items.AddRange(New Object(){"0", "1", "2"})
					Case cStorage.BaseUnitHeight.Two_High
						Me.cboDoubleOpenAndFunctional_OpenSide_1.Items.AddRange(New Object(){"0", "1", "2", "3", "4"})
						If .DoorHeight = cStorage.HingedDoorHeight.H_12 Then
							Me.cboDoubleOpenAndFunctional_FunctionalSide_2.Items.AddRange(New Object(){"0", "1", "2"})
						ElseIf .DoorHeight = cStorage.HingedDoorHeight.H_18 Then
							Me.cboDoubleOpenAndFunctional_FunctionalSide_2.Items.AddRange(New Object(){"0", "1", "2", "3"})
						End If
				End Select
				If NewBaseUnit = True Then
					cboDoubleOpenAndFunctional_FunctionalSide_2.Text = "1"
					cboDoubleOpenAndFunctional_OpenSide_1.Text = "1"
				Else
					cboDoubleOpenAndFunctional_FunctionalSide_2.Text = .AccessoryShelf2
					cboDoubleOpenAndFunctional_OpenSide_1.Text = .AccessoryShelf1
				End If
				
			ElseIf .BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Single_HingedDoorDrawerCombination_DrawerHingedDoor Then
				
				grpSingleOpenAndFunctional.BringToFront()
				' Only Two_High ("0" to "3") and One_One_Half_High ("0" to "2") add items; the
				' Text is set at any height.
				Select Case .BUHeight
					Case cStorage.BaseUnitHeight.Two_High
						Me.cboSingleOpenAndFunctional_1.Items.AddRange(New Object(){"0", "1", "2", "3"})
					Case cStorage.BaseUnitHeight.One_One_Half_High
						Me.cboSingleOpenAndFunctional_1.Items.AddRange(New Object(){"0", "1", "2"})
				End Select
				If NewBaseUnit = True Then
					cboSingleOpenAndFunctional_1.Text = "1"
				Else
					cboSingleOpenAndFunctional_1.Text = .AccessoryShelf1
				End If
				
			ElseIf .BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Double_HingedDoorDrawerCombination_BoxHingedDoor_Open Then
				
				grpDounleOpenAndFunctional.BringToFront()
				' Above One_High the functional side runs one short of the open side: at Two_High
				' the open side gets "0" to "4" and the functional side "0" to "3".
				Select Case .BUHeight
					Case cStorage.BaseUnitHeight.One_High
						Me.cboDoubleOpenAndFunctional_OpenSide_1.Items.AddRange(New Object(){"0", "1", "2"})
						Me.cboDoubleOpenAndFunctional_FunctionalSide_2.Items.AddRange(New Object(){"0", "1", "2"})
					Case cStorage.BaseUnitHeight.One_One_Half_High
						Me.cboDoubleOpenAndFunctional_OpenSide_1.Items.AddRange(New Object(){"0", "1", "2", "3"})
						Me.cboDoubleOpenAndFunctional_FunctionalSide_2.Items.AddRange(New Object(){"0", "1", "2"})
					Case cStorage.BaseUnitHeight.Two_High
						Me.cboDoubleOpenAndFunctional_OpenSide_1.Items.AddRange(New Object(){"0", "1", "2", "3", "4"})
						Me.cboDoubleOpenAndFunctional_FunctionalSide_2.Items.AddRange(New Object(){"0", "1", "2", "3"})
				End Select
				If NewBaseUnit = True Then
					cboDoubleOpenAndFunctional_FunctionalSide_2.Text = "1"
					cboDoubleOpenAndFunctional_OpenSide_1.Text = "1"
				Else
					cboDoubleOpenAndFunctional_FunctionalSide_2.Text = .AccessoryShelf2
					cboDoubleOpenAndFunctional_OpenSide_1.Text = .AccessoryShelf1
				End If
				
			ElseIf .BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_Open_BoxHingedDoor_Open Then
				
				grpTriple_Functional_ProudCenter.BringToFront()
				cboTriple_Funct_Center_1.Enabled = True
				' Only One_One_Half_High is handled, and both the items and the Texts are set
				' inside that case, so at other heights both combos stay as they were, with the
				' center combo enabled.
				Select Case .BUHeight
					Case cStorage.BaseUnitHeight.One_One_Half_High
						Me.cboTriple_Funct_Center_1.Items.AddRange(New Object(){"0", "1", "2"})
						Me.cboTriple_OpenHindgedDoorWings_2.Items.AddRange(New Object(){"0", "1", "2", "3", "4", "5", "6"})
						
						If NewBaseUnit = True Then
							cboTriple_Funct_Center_1.Text = "1"
							cboTriple_OpenHindgedDoorWings_2.Text = "1"
						Else
							cboTriple_Funct_Center_1.Text = .AccessoryShelf1
							cboTriple_OpenHindgedDoorWings_2.Text = .AccessoryShelf2
						End If
						
				End Select
				
			ElseIf .BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxHingedDoor_HingedDoor Then
				
				grpTriple_Functional_ProudCenter.BringToFront()
				' Items are added only at One_One_Half_High, yet the Texts below are set at every
				' height; the center combo's Enabled state is not set in this branch.
				Select Case .BUHeight
					Case cStorage.BaseUnitHeight.One_One_Half_High
						Me.cboTriple_OpenHindgedDoorWings_2.Items.AddRange(New Object(){"0", "1", "2", "3", "4", "5", "6"})
						Me.cboTriple_Funct_Center_1.Items.AddRange(New Object(){"0", "1", "2"})
				End Select
				If NewBaseUnit = True Then
					cboTriple_OpenHindgedDoorWings_2.Text = "1"
					cboTriple_Funct_Center_1.Text = "1"
				Else
					cboTriple_OpenHindgedDoorWings_2.Text = .AccessoryShelf2
					' The center combo reads AccessoryShelf1 for existing units.
					cboTriple_Funct_Center_1.Text = .AccessoryShelf1
				End If
				
			ElseIf .BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Single_SlidingDoor Then
				
				' Single sliding door uses its own group: two door-side combos, of which the width
				' picks one, and one open-side combo.
				grpSingleSlidingDoor.BringToFront()
				
				' Both door-side combos start enabled; each height case below then disables one by
				' width, so a height outside the three cases leaves both enabled with no items.
				cboSingleSlidingDoor_DoorSide48_72_1.Enabled = True
				cboSingleSlidingDoor_DoorSide24_42_1.Enabled = True
				
				Select Case .BUHeight
					Case cStorage.BaseUnitHeight.One_High
						' Width 210 or less picks the 24_42 combo: width 210 enables 24_42 and
						' disables 48_72, while 211 does the reverse. The same test repeats under
						' each height.
						If .BUWidth <= 210 Then
							Me.cboSingleSlidingDoor_DoorSide24_42_1.Enabled = True
							Me.cboSingleSlidingDoor_DoorSide48_72_1.Enabled = False
							' This inner Select tests the same BUHeight as the outer case, so only
							' its matching arm runs; under One_High that is the "0" to "2" arm.
							Select Case .BUHeight
								Case cStorage.BaseUnitHeight.One_High
									Me.cboSingleSlidingDoor_DoorSide24_42_1.Items.AddRange(New Object(){"0", "1", "2"})
									Me.cboSingleSlidingDoor_OpenSide_2.Items.AddRange(New Object(){"0", "1", "2"})
								Case cStorage.BaseUnitHeight.One_One_Half_High
									Me.cboSingleSlidingDoor_DoorSide24_42_1.Items.AddRange(New Object(){"0", "1", "2", "3"})
									Me.cboSingleSlidingDoor_OpenSide_2.Items.AddRange(New Object(){"0", "1", "2", "3"})
								Case cStorage.BaseUnitHeight.Two_High
									Me.cboSingleSlidingDoor_DoorSide24_42_1.Items.AddRange(New Object(){"0", "1", "2", "3", "4"})
									Me.cboSingleSlidingDoor_OpenSide_2.Items.AddRange(New Object(){"0", "1", "2", "3", "4"})
							End Select
						Else
							Me.cboSingleSlidingDoor_DoorSide24_42_1.Enabled = False
							Me.cboSingleSlidingDoor_DoorSide48_72_1.Enabled = True
							Select Case .BUHeight
								Case cStorage.BaseUnitHeight.One_High
									Me.cboSingleSlidingDoor_DoorSide48_72_1.Items.AddRange(New Object(){"0", "1", "2"})
									Me.cboSingleSlidingDoor_OpenSide_2.Items.AddRange(New Object(){"0", "1", "2"})
								Case cStorage.BaseUnitHeight.One_One_Half_High
									Me.cboSingleSlidingDoor_DoorSide48_72_1.Items.AddRange(New Object(){"0", "1", "2", "3"})
									Me.cboSingleSlidingDoor_OpenSide_2.Items.AddRange(New Object(){"0", "1", "2", "3"})
								Case cStorage.BaseUnitHeight.Two_High
									Me.cboSingleSlidingDoor_DoorSide48_72_1.Items.AddRange(New Object(){"0", "1", "2", "3", "4"})
									Me.cboSingleSlidingDoor_OpenSide_2.Items.AddRange(New Object(){"0", "1", "2", "3", "4"})
							End Select
						End If
					Case cStorage.BaseUnitHeight.One_One_Half_High
						' Same width split as above; the inner One_One_Half_High arm adds "0" to
						' "3" to the chosen door-side combo and to the open side.
						If .BUWidth <= 210 Then
							Me.cboSingleSlidingDoor_DoorSide24_42_1.Enabled = True
							Me.cboSingleSlidingDoor_DoorSide48_72_1.Enabled = False
							Select Case .BUHeight
								Case cStorage.BaseUnitHeight.One_High
									Me.cboSingleSlidingDoor_DoorSide24_42_1.Items.AddRange(New Object(){"0", "1", "2"})
									Me.cboSingleSlidingDoor_OpenSide_2.Items.AddRange(New Object(){"0", "1", "2"})
								Case cStorage.BaseUnitHeight.One_One_Half_High
									Me.cboSingleSlidingDoor_DoorSide24_42_1.Items.AddRange(New Object(){"0", "1", "2", "3"})
									Me.cboSingleSlidingDoor_OpenSide_2.Items.AddRange(New Object(){"0", "1", "2", "3"})
								Case cStorage.BaseUnitHeight.Two_High
									Me.cboSingleSlidingDoor_DoorSide24_42_1.Items.AddRange(New Object(){"0", "1", "2", "3", "4"})
									Me.cboSingleSlidingDoor_OpenSide_2.Items.AddRange(New Object(){"0", "1", "2", "3", "4"})
							End Select
						Else
							Me.cboSingleSlidingDoor_DoorSide24_42_1.Enabled = False
							Me.cboSingleSlidingDoor_DoorSide48_72_1.Enabled = True
							Select Case .BUHeight
								Case cStorage.BaseUnitHeight.One_High
									Me.cboSingleSlidingDoor_DoorSide48_72_1.Items.AddRange(New Object(){"0", "1", "2"})
									Me.cboSingleSlidingDoor_OpenSide_2.Items.AddRange(New Object(){"0", "1", "2"})
								Case cStorage.BaseUnitHeight.One_One_Half_High
									Me.cboSingleSlidingDoor_DoorSide48_72_1.Items.AddRange(New Object(){"0", "1", "2", "3"})
									Me.cboSingleSlidingDoor_OpenSide_2.Items.AddRange(New Object(){"0", "1", "2", "3"})
								Case cStorage.BaseUnitHeight.Two_High
									Me.cboSingleSlidingDoor_DoorSide48_72_1.Items.AddRange(New Object(){"0", "1", "2", "3", "4"})
									Me.cboSingleSlidingDoor_OpenSide_2.Items.AddRange(New Object(){"0", "1", "2", "3", "4"})
							End Select
						End If
					Case cStorage.BaseUnitHeight.Two_High
						' Same width split again; here the inner Two_High arm adds "0" to "4" to
						' the chosen door-side combo and to the open side.
						If .BUWidth <= 210 Then
							Me.cboSingleSlidingDoor_DoorSide24_42_1.Enabled = True
							Me.cboSingleSlidingDoor_DoorSide48_72_1.Enabled = False
							Select Case .BUHeight
								Case cStorage.BaseUnitHeight.One_High
									Me.cboSingleSlidingDoor_DoorSide24_42_1.Items.AddRange(New Object(){"0", "1", "2"})
									Me.cboSingleSlidingDoor_OpenSide_2.Items.AddRange(New Object(){"0", "1", "2"})
								Case cStorage.BaseUnitHeight.One_One_Half_High
									Me.cboSingleSlidingDoor_DoorSide24_42_1.Items.AddRange(New Object(){"0", "1", "2", "3"})
									Me.cboSingleSlidingDoor_OpenSide_2.Items.AddRange(New Object(){"0", "1", "2", "3"})
								Case cStorage.BaseUnitHeight.Two_High
									Me.cboSingleSlidingDoor_DoorSide24_42_1.Items.AddRange(New Object(){"0", "1", "2", "3", "4"})
									Me.cboSingleSlidingDoor_OpenSide_2.Items.AddRange(New Object(){"0", "1", "2", "3", "4"})
							End Select
						Else
							Me.cboSingleSlidingDoor_DoorSide24_42_1.Enabled = False
							Me.cboSingleSlidingDoor_DoorSide48_72_1.Enabled = True
							Select Case .BUHeight
								Case cStorage.BaseUnitHeight.One_High
									Me.cboSingleSlidingDoor_DoorSide48_72_1.Items.AddRange(New Object(){"0", "1", "2"})
									Me.cboSingleSlidingDoor_OpenSide_2.Items.AddRange(New Object(){"0", "1", "2"})
								Case cStorage.BaseUnitHeight.One_One_Half_High
									Me.cboSingleSlidingDoor_DoorSide48_72_1.Items.AddRange(New Object(){"0", "1", "2", "3"})
									Me.cboSingleSlidingDoor_OpenSide_2.Items.AddRange(New Object(){"0", "1", "2", "3"})
								Case cStorage.BaseUnitHeight.Two_High
									Me.cboSingleSlidingDoor_DoorSide48_72_1.Items.AddRange(New Object(){"0", "1", "2", "3", "4"})
									Me.cboSingleSlidingDoor_OpenSide_2.Items.AddRange(New Object(){"0", "1", "2", "3", "4"})
							End Select
						End If
				End Select
				
				
				If NewBaseUnit = True Then
					cboSingleSlidingDoor_OpenSide_2.Text = "1"
					' The starting value goes to the 48_72 combo only when the width is more than
					' 210, and otherwise to the 24_42 combo. For example, width 300 gives 48_72
					' and width 180 gives 24_42.
					If .BUWidth > 210 Then
						cboSingleSlidingDoor_DoorSide48_72_1.Text = "1"
					Else
						cboSingleSlidingDoor_DoorSide24_42_1.Text = "1"
					End If
					
				Else
					
					' The open side reads AccessoryShelf2 at any width; the test below sends
					' AccessoryShelf1 to the door-side combo enabled above, since it uses the same
					' 210 cutoff.
					cboSingleSlidingDoor_OpenSide_2.Text = .AccessoryShelf2
					
					If .BUWidth > 210 Then
						cboSingleSlidingDoor_DoorSide48_72_1.Text = .AccessoryShelf1
					Else
						cboSingleSlidingDoor_DoorSide24_42_1.Text = .AccessoryShelf1
					End If
					
				End If
				
			ElseIf .BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Double_SlidingDoor Then
				
				
				' A center-proud sliding door reuses the triple proud-center group, with
				' AccessoryShelf1 in the center and AccessoryShelf2 on the wings; any other
				' Sliding value uses the double sliding door group.
				If .Sliding = cStorage.SlidingDoorProud.Center Then
					
					grpTriple_Functional_ProudCenter.BringToFront()
					cboTriple_Funct_Center_1.Enabled = True
					
					' The counts match the triple hinged-door layouts, and Two_High is included
					' here: center "0" to "4", wings "0" to "8".
					Select Case .BUHeight
						Case cStorage.BaseUnitHeight.One_High
							Me.cboTriple_Funct_Center_1.Items.AddRange(New Object(){"0", "1", "2"})
							Me.cboTriple_OpenHindgedDoorWings_2.Items.AddRange(New Object(){"0", "1", "2", "3", "4"})
						Case cStorage.BaseUnitHeight.One_One_Half_High
							Me.cboTriple_Funct_Center_1.Items.AddRange(New Object(){"0", "1", "2", "3"})
							Me.cboTriple_OpenHindgedDoorWings_2.Items.AddRange(New Object(){"0", "1", "2", "3", "4", "5", "6"})
						Case cStorage.BaseUnitHeight.Two_High
							Me.cboTriple_Funct_Center_1.Items.AddRange(New Object(){"0", "1", "2", "3", "4"})
							Me.cboTriple_OpenHindgedDoorWings_2.Items.AddRange(New Object(){"0", "1", "2", "3", "4", "5", "6", "7", "8"})
					End Select
					
					If NewBaseUnit = True Then
						cboTriple_Funct_Center_1.Text = "1"
						cboTriple_OpenHindgedDoorWings_2.Text = "1"
						
					Else
						cboTriple_Funct_Center_1.Text = .AccessoryShelf1
						cboTriple_OpenHindgedDoorWings_2.Text = .AccessoryShelf2
					End If
					
				Else
					
					' The proud and inset sides get equal ranges by height, "0" to "2", "0" to "3"
					' or "0" to "4"; the Enabled state of these combos is not set here.
					grpDouble_SlidingDoor.BringToFront()
					
					Select Case .BUHeight
						Case cStorage.BaseUnitHeight.One_High
							Me.cboDoubleSlidingDoorProundSide_1.Items.AddRange(New Object(){"0", "1", "2"})
							Me.cboDouble_SlidingDoor_InsetSide_2.Items.AddRange(New Object(){"0", "1", "2"})
						Case cStorage.BaseUnitHeight.One_One_Half_High
							Me.cboDoubleSlidingDoorProundSide_1.Items.AddRange(New Object(){"0", "1", "2", "3"})
							Me.cboDouble_SlidingDoor_InsetSide_2.Items.AddRange(New Object(){"0", "1", "2", "3"})
						Case cStorage.BaseUnitHeight.Two_High
							Me.cboDoubleSlidingDoorProundSide_1.Items.AddRange(New Object(){"0", "1", "2", "3", "4"})
							Me.cboDouble_SlidingDoor_InsetSide_2.Items.AddRange(New Object(){"0", "1", "2", "3", "4"})
					End Select
					
					If NewBaseUnit = True Then
						cboDoubleSlidingDoorProundSide_1.Text = "1"
						cboDouble_SlidingDoor_InsetSide_2.Text = "1"
					Else
						cboDoubleSlidingDoorProundSide_1.Text = .AccessoryShelf1
						cboDouble_SlidingDoor_InsetSide_2.Text = .AccessoryShelf2
					End If
				End If
			Else
				' An unmatched configuration hides the whole accessory shelf panel and changes no
				' combo; this method never sets Visible back to True.
				pnlAccessoryShelf.Visible = False
			End If
		End With 'With BaseUnit
		' Releases the local reference once the controls are filled; the entry in cBase is not
		' changed by this assignment.
		BaseUnit = Nothing
		
	End Sub
End Class
