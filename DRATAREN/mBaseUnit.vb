''' <summary>
''' Converts between a base storage unit's configuration and its readable label, and parses labels
''' and width and height text back into enum values. It also builds catalog part numbers for units,
''' backs, tops and accessory shelves. The label fields below are the single source for both
''' BaseUnitText and ConvertBaseUnitType_str_TP, so display and parsing stay in step. The
''' part-number builders read the unit or top at a given index from the shared cBase and cStorageTop
''' arrays. They join short codes from the small converter functions here, so those arrays must hold
''' a valid entry at the index passed in. The sliding-door case of BaseUnitText also reads
''' mDeclare.currentBaseIndex, which must point at the unit being labelled.
''' </summary>
Module mBaseUnit
    Public StorageTopText As String
    ''' <summary>
    ''' Depth segment written right after "QBRA-" in StorageTopPartnumber. With a BW_48 top the
    ''' number begins "QBRA-1848-".
    ''' </summary>
    Public Const StorageTopDepth As Integer = 18


    Public Const ActuallyTopHeight As Double = 1.09

    Public StorageTopHeight As Integer = 5

    ''' <summary>
    ''' Each label is both returned by BaseUnitText and matched exactly by
    ''' ConvertBaseUnitType_str_TP. Editing one changes display and parsing together, and any text
    ''' still using the old wording will parse as None.
    ''' </summary>
    Public Open_Single As String = "Open - Single"
    Public Open_Double As String = "Open - Double"


    ''' <summary>
    ''' The generic "- Single" and "- Double" family labels are returned by BaseUnitText only when
    ''' showSubType is False. ConvertBaseUnitType_str_TP has no case for them, so parsing one gives
    ''' None; only the detailed labels round-trip.
    ''' </summary>
    Public Open_Storage_with_a_Drawer_Single As String = "Open Storage with a Drawer - Single"
    Public OpenStoragewithdrawer_BoxOpen_Single As String = "Open Storage with a Drawer, Box/Open, Single"
    Public OpenStorageWithdrawer_OpenLateral_Single As String = "Open Storage with a Drawer, Open/Lateral, Single"
    Public OpenStoragewithdrawer_OpenBoxLateral_Single As String = "Open Storage with a Drawer, Open/Box/Lateral, Single"


    Public Open_Storage_with_a_Drawer_Double As String = "Open Storage with a Drawer - Double"
    Public Open_Storage_with_a_drawer_BoxOpen_Double As String = "Open Storage with a Drawer, Box/Open, Double"
    Public Open_Storage_with_a_drawer_OpenLateral_Double As String = "Open Storage with a Drawer, Open/Lateral, Double"
    Public Open_Storage_with_a_drawer_OpenBoxLateral_Double As String = "Open Storage with a Drawer, Open/Box/Lateral, Double"


    ''' <summary>
    ''' Drawer_Combinations_Single, _Double and _Triple are likewise display-only family labels with
    ''' no matching parse case.
    ''' </summary>
    Public Drawer_Combinations_Single As String = "Drawer Combinations - Single"
    Public Drawer_Combinations_Lateral_Single As String = "Drawer Combinations, Lateral,Single"
    Public Drawer_Combinations_BoxLateral_Single As String = "Drawer Combinations, Box/Lateral,Single"
    Public Drawer_Combinations_LateralLateral_Single As String = "Drawer Combinations, Lateral/Lateral,Single"

    Public Drawer_Combinations_Double As String = "Drawer Combinations - Double"
    ''' <summary>
    ''' The text says "Open/Lateral" although the field name does not. It pairs with
    ''' Double_DrawerCombinations_Open_Lateral in both directions.
    ''' </summary>
    Public Drawer_Combinations_Lateral_Double As String = "Drawer Combinations Open/Lateral - Double"
    Public Drawer_Combinations_BoxLateral_Double As String = "Drawer Combinations Box/Lateral - Double"
    Public Drawer_Combinations_LateralLateral_Double As String = "Drawer Combinations Lateral/Lateral - Double"

    Public Drawer_Combinations_Triple As String = "Drawer Combinations - Triple"
    Public Drawer_Combinations_Open_Lateral_Open_Triple As String = "Drawer Combinations,Open/Lateral/Open, Triple"
    Public Drawer_Combinations_Open_BoxLateral_Open_Triple As String = "Drawer Combinations,Open, Box/Lateral, Open, Triple"


    ''' <summary>
    ''' Hinged_Door_Single and Hinged_Door_Double are the only labels for their configurations, so
    ''' they parse back. Hinged_Door_Triple is a family label and does not.
    ''' </summary>
    Public Hinged_Door_Single As String = "Hinged Door - Single"
    Public Hinged_Door_Double As String = "Hinged Door - Double"
    Public Hinged_Door_Triple As String = "Hinged Door - Triple"
    Public Hinged_Door_Open_HingedDoor_Open_Triple As String = "Hinged Door, Open, Hinged Door, Open, Triple"
    Public Hinged_Door_HingedDoor_Open_HingedDoor_Triple As String = "Hinged Door, Hinged Door, Open, Hinged Door Triple"
    Public Hinged_Door_HingedDoor_HingedDoor_HingedDoor_Triple As String = "Hinged Door, Hinged Door, Hinged Door, Hinged Door Triple"
    Public Hinged_Door_Open_Storage_Unit_Single As String = "Hinged Door - Open Storage Unit - Single"
    Public Hinged_Door_Open_Storage_Unit_Double As String = "Hinged Door - Open Storage Unit - Double"
    ''' <summary>
    ''' The 12 and 18 door labels are the detailed forms for the double hinged-door open-storage
    ''' unit. BaseUnitText picks one from its dh argument, and parsing either one also writes the
    ''' matching DoorHeight onto cBase(I).
    ''' </summary>
    Public Hinged_Door_Open_Storage_Unit_12_Double As String = "Hinged Door - Open Storage Unit, 12'' Door, Double"
    Public Hinged_Door_Open_Storage_Unit_18_Double As String = "Hinged Door - Open Storage Unit, 18'' Door, Double"
    Public Hinged_Door_Drawer_Combination_Single As String = "Hinged Door - Drawer Combination - Single"
    Public Hinged_Door_Drawer_Combination_Double As String = "Hinged Door - Drawer Combination - Double"
    Public Hinged_Door_Drawer_Combination_Triple As String = "Hinged Door - Drawer Combination - Triple"
    Public Hinged_Door_Drawer_Combination_HingedDoor_LateralFile_HingedDoor_Triple As String = "Hinged Door - Drawer Combination, Hinged Door, LateralFile, Hinged Door, Triple"
    Public Hinged_Door_Drawer_Combination_Open_BoxHingedDoor_Open_Triple As String = "Hinged Door - Drawer Combination, Open, Box/Hinged Door, Open, Triple"
    Public Hinged_Door_Drawer_Combination_HingedDoor_BoxHingedDoor_HingedDoor_Triple As String = "Hinged Door - Drawer Combination, Hinged Door, Box/Hinged Door, Hinged Door, Triple"
    Public Hinged_Door_Drawer_Combination_HingedDoor_BoxLateral_HingedDoor_Triple As String = "Hinged Door - Drawer Combination, Hinged Door, Box/Lateral, Hinged Door, Triple"

    Public Sliding_Door_Single As String = "Sliding Door - Single"
    ''' <summary>
    ''' Sliding_Door_Triple has no configuration of its own. BaseUnitText returns it for a
    ''' Double_SlidingDoor whose Sliding is Center, and parsing it gives Double_SlidingDoor again,
    ''' so the Center setting is not recovered from the text.
    ''' </summary>
    Public Sliding_Door_Triple As String = "Sliding Door - Triple"

    Public Sliding_Door_Double As String = "Sliding Door - Double"

    ''' <summary>
    ''' Returns the label for a configuration. Multi-variant configurations return their family
    ''' label, switching to the detailed one only when showSubType is True; single-variant ones
    ''' ignore showSubType. dh matters only in the double hinged-door open-storage case, and None or
    ''' any unlisted value gives "". Example: Single_DrawerCombinations_BoxLateral gives "Drawer
    ''' Combinations - Single", or "Drawer Combinations, Box/Lateral,Single" with showSubType True.
    ''' </summary>
    Public Function BaseUnitText(ByVal type As cStorage.BaseUnitConfiguration, Optional showSubType As Boolean = False, Optional dh As cStorage.HingedDoorHeight = cStorage.HingedDoorHeight.H_12) As String


        Select Case type
            Case cStorage.BaseUnitConfiguration.Single_Open
                Return Open_Single
            Case cStorage.BaseUnitConfiguration.Double_Open
                Return Open_Double
            ' Every family case below follows the same pattern: start from the family label and
            ' replace it with the detailed label only when showSubType is True.
            Case cStorage.BaseUnitConfiguration.Single_OpenStoragewithdrawer_BoxOpen
                Dim text As String = Open_Storage_with_a_Drawer_Single
                If showSubType = True Then text = OpenStoragewithdrawer_BoxOpen_Single
                Return text
            Case cStorage.BaseUnitConfiguration.Single_OpenStorageWithdrawer_OpenLateral

                Dim text As String = Open_Storage_with_a_Drawer_Single
                If showSubType = True Then text = OpenStorageWithdrawer_OpenLateral_Single
                Return text
            Case cStorage.BaseUnitConfiguration.Single_OpenStoragewithdrawer_OpenBoxLateral
                Dim text As String = Open_Storage_with_a_Drawer_Single
                If showSubType = True Then text = OpenStoragewithdrawer_OpenBoxLateral_Single
                Return text
            Case cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_BoxOpen_Open
                Dim text As String = Open_Storage_with_a_Drawer_Double
                If showSubType = True Then text = Open_Storage_with_a_drawer_BoxOpen_Double
                Return text

            Case cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenLateral_Open

                Dim text As String = Open_Storage_with_a_Drawer_Double
                If showSubType = True Then text = Open_Storage_with_a_drawer_OpenLateral_Double
                Return text
            Case cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenBoxLateral_Open
                Dim text As String = Open_Storage_with_a_Drawer_Double
                If showSubType = True Then text = Open_Storage_with_a_drawer_OpenBoxLateral_Double
                Return text
            Case cStorage.BaseUnitConfiguration.Single_DrawerCombinations_Lateral
                Dim text As String = Drawer_Combinations_Single
                If showSubType = True Then text = Drawer_Combinations_Lateral_Single
                Return text
            Case cStorage.BaseUnitConfiguration.Single_DrawerCombinations_BoxLateral
                Dim text As String = Drawer_Combinations_Single
                If showSubType = True Then text = Drawer_Combinations_BoxLateral_Single
                Return text
            Case cStorage.BaseUnitConfiguration.Single_DrawerCombinations_LateralLateral
                Dim text As String = Drawer_Combinations_Single
                If showSubType = True Then text = Drawer_Combinations_LateralLateral_Single
                Return text
            Case cStorage.BaseUnitConfiguration.Double_DrawerCombinations_Open_Lateral
                Dim text As String = Drawer_Combinations_Double
                If showSubType = True Then text = Drawer_Combinations_Lateral_Double
                Return text
            Case cStorage.BaseUnitConfiguration.Double_DrawerCombinations_BoxLateral_Open
                Dim text As String = Drawer_Combinations_Double
                If showSubType = True Then text = Drawer_Combinations_BoxLateral_Double
                Return text
            Case cStorage.BaseUnitConfiguration.Double_DrawerCombinations_LateralLateral_Open
                Dim text As String = Drawer_Combinations_Double
                If showSubType = True Then text = Drawer_Combinations_LateralLateral_Double
                Return text
            Case cStorage.BaseUnitConfiguration.Triple_DrawerCombinations_Open_Lateral_Open
                Dim text As String = Drawer_Combinations_Triple
                If showSubType = True Then text = Drawer_Combinations_Open_Lateral_Open_Triple
                Return text
            Case cStorage.BaseUnitConfiguration.Triple_DrawerCombinations_Open_BoxLateral_Open
                Dim text As String = Drawer_Combinations_Triple
                If showSubType = True Then text = Drawer_Combinations_Open_BoxLateral_Open_Triple
                Return text
            ' Single and double hinged door have one label each, so showSubType has no effect on
            ' them.
            Case cStorage.BaseUnitConfiguration.Single_HingedDoor
                Return Hinged_Door_Single
            Case cStorage.BaseUnitConfiguration.Double_HingedDoor_Open
                Return Hinged_Door_Double
            Case cStorage.BaseUnitConfiguration.Triple_HingedDoor_Open_HingedDoor_Open
                Dim text As String = Hinged_Door_Triple
                If showSubType = True Then text = Hinged_Door_Open_HingedDoor_Open_Triple
                Return text
            Case cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_Open_HingedDoor
                Dim text As String = Hinged_Door_Triple
                If showSubType = True Then text = Hinged_Door_HingedDoor_Open_HingedDoor_Triple
                Return text
            Case cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor
                Dim text As String = Hinged_Door_Triple
                If showSubType = True Then text = Hinged_Door_HingedDoor_HingedDoor_HingedDoor_Triple
                Return text
            Case cStorage.BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor
                Return Hinged_Door_Open_Storage_Unit_Single
            Case cStorage.BaseUnitConfiguration.Double_HingedDoorOpenStorage_OpenHingedDoor_Open
                ' With showSubType False, every door height gives the same family label. With
                ' True, H_12 and H_18 pick their own detailed label, and any other height still
                ' falls back to the family label.
                If dh = cStorage.HingedDoorHeight.H_12 Then
                    If showSubType = True Then
                        Return Hinged_Door_Open_Storage_Unit_12_Double
                    Else
                        Return Hinged_Door_Open_Storage_Unit_Double
                    End If
                ElseIf dh = cStorage.HingedDoorHeight.H_18 Then
                    If showSubType = True Then
                        Return Hinged_Door_Open_Storage_Unit_18_Double
                    Else
                        Return Hinged_Door_Open_Storage_Unit_Double
                    End If

                Else
                    Return Hinged_Door_Open_Storage_Unit_Double
                End If

            ' The single and double hinged-door drawer combinations ignore both showSubType and
            ' dh.
            Case cStorage.BaseUnitConfiguration.Single_HingedDoorDrawerCombination_DrawerHingedDoor
                Return Hinged_Door_Drawer_Combination_Single
            Case cStorage.BaseUnitConfiguration.Double_HingedDoorDrawerCombination_BoxHingedDoor_Open
                Return Hinged_Door_Drawer_Combination_Double
            Case cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_LateralFile_HingedDoor
                Dim text As String = Hinged_Door_Drawer_Combination_Triple
                If showSubType = True Then text = Hinged_Door_Drawer_Combination_HingedDoor_LateralFile_HingedDoor_Triple
                Return text
            Case cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_Open_BoxHingedDoor_Open
                Dim text As String = Hinged_Door_Drawer_Combination_Triple
                If showSubType = True Then text = Hinged_Door_Drawer_Combination_Open_BoxHingedDoor_Open_Triple
                Return text
            Case cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxHingedDoor_HingedDoor
                Dim text As String = Hinged_Door_Drawer_Combination_Triple
                If showSubType = True Then text = Hinged_Door_Drawer_Combination_HingedDoor_BoxHingedDoor_HingedDoor_Triple
                Return text
            Case cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxLateral_HingedDoor
                Dim text As String = Hinged_Door_Drawer_Combination_Triple
                If showSubType = True Then text = Hinged_Door_Drawer_Combination_HingedDoor_BoxLateral_HingedDoor_Triple
                Return text
            Case cStorage.BaseUnitConfiguration.Single_SlidingDoor
                Return Sliding_Door_Single
            Case cStorage.BaseUnitConfiguration.Double_SlidingDoor
                ' Reads the unit at mDeclare.currentBaseIndex rather than anything passed in, so
                ' the result is only right when that index points at the unit being labelled.
                ' Center gives the triple label; any other Sliding value gives the double one.
                If mDeclare.cBase(mDeclare.currentBaseIndex).Sliding = cStorage.SlidingDoorProud.Center Then
                    Return Sliding_Door_Triple
                Else
                    Return Sliding_Door_Double
                End If

            Case Else
                Return ""
        End Select


    End Function


    Public Function ConvertBaseUnitType_str_TP(ByVal str As String, ByVal I As Integer) As cStorage.BaseUnitConfiguration

        Select Case str
            Case Open_Single
                Return cStorage.BaseUnitConfiguration.Single_Open
            Case Open_Double
                Return cStorage.BaseUnitConfiguration.Double_Open
            Case OpenStoragewithdrawer_BoxOpen_Single
                Return cStorage.BaseUnitConfiguration.Single_OpenStoragewithdrawer_BoxOpen
            Case OpenStorageWithdrawer_OpenLateral_Single
                Return cStorage.BaseUnitConfiguration.Single_OpenStorageWithdrawer_OpenLateral
            Case OpenStoragewithdrawer_OpenBoxLateral_Single
                Return cStorage.BaseUnitConfiguration.Single_OpenStoragewithdrawer_OpenBoxLateral
            Case Open_Storage_with_a_drawer_BoxOpen_Double
                Return cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_BoxOpen_Open

            Case Open_Storage_with_a_drawer_OpenLateral_Double
                Return cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenLateral_Open
            Case Open_Storage_with_a_drawer_OpenBoxLateral_Double
                Return cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenBoxLateral_Open
            Case Drawer_Combinations_Lateral_Single
                Return cStorage.BaseUnitConfiguration.Single_DrawerCombinations_Lateral
            Case Drawer_Combinations_BoxLateral_Single
                Return cStorage.BaseUnitConfiguration.Single_DrawerCombinations_BoxLateral
            Case Drawer_Combinations_LateralLateral_Single
                Return cStorage.BaseUnitConfiguration.Single_DrawerCombinations_LateralLateral
            Case Drawer_Combinations_Lateral_Double
                Return cStorage.BaseUnitConfiguration.Double_DrawerCombinations_Open_Lateral
            Case Drawer_Combinations_BoxLateral_Double
                Return cStorage.BaseUnitConfiguration.Double_DrawerCombinations_BoxLateral_Open
            Case Drawer_Combinations_LateralLateral_Double
                Return cStorage.BaseUnitConfiguration.Double_DrawerCombinations_LateralLateral_Open
            Case Drawer_Combinations_Open_Lateral_Open_Triple
                Return cStorage.BaseUnitConfiguration.Triple_DrawerCombinations_Open_Lateral_Open
            Case Drawer_Combinations_Open_BoxLateral_Open_Triple
                Return cStorage.BaseUnitConfiguration.Triple_DrawerCombinations_Open_BoxLateral_Open
            ' Hinged_Door_Single and Hinged_Door_Double work as both display and parse keys,
            ' because BaseUnitText has no detailed variant for them.
            Case Hinged_Door_Single
                Return cStorage.BaseUnitConfiguration.Single_HingedDoor
            Case Hinged_Door_Double
                Return cStorage.BaseUnitConfiguration.Double_HingedDoor_Open
            Case Hinged_Door_Open_HingedDoor_Open_Triple
                Return cStorage.BaseUnitConfiguration.Triple_HingedDoor_Open_HingedDoor_Open
            Case Hinged_Door_HingedDoor_Open_HingedDoor_Triple
                Return cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_Open_HingedDoor
            Case Hinged_Door_HingedDoor_HingedDoor_HingedDoor_Triple
                Return cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor
            Case Hinged_Door_Open_Storage_Unit_Single
                Return cStorage.BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor
            ' The plain double label carries no height, so cBase(I).DoorHeight keeps whatever it
            ' held before the call.
            Case Hinged_Door_Open_Storage_Unit_Double
                Return cStorage.BaseUnitConfiguration.Double_HingedDoorOpenStorage_OpenHingedDoor_Open
            Case Hinged_Door_Open_Storage_Unit_12_Double
                cBase(I).DoorHeight = cStorage.HingedDoorHeight.H_12
                Return cStorage.BaseUnitConfiguration.Double_HingedDoorOpenStorage_OpenHingedDoor_Open
            Case Hinged_Door_Open_Storage_Unit_18_Double
                cBase(I).DoorHeight = cStorage.HingedDoorHeight.H_18
                Return cStorage.BaseUnitConfiguration.Double_HingedDoorOpenStorage_OpenHingedDoor_Open
            Case Hinged_Door_Drawer_Combination_Single
                Return cStorage.BaseUnitConfiguration.Single_HingedDoorDrawerCombination_DrawerHingedDoor
            Case Hinged_Door_Drawer_Combination_Double
                Return cStorage.BaseUnitConfiguration.Double_HingedDoorDrawerCombination_BoxHingedDoor_Open
            Case Hinged_Door_Drawer_Combination_HingedDoor_LateralFile_HingedDoor_Triple
                Return cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_LateralFile_HingedDoor
            Case Hinged_Door_Drawer_Combination_Open_BoxHingedDoor_Open_Triple
                Return cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_Open_BoxHingedDoor_Open
            Case Hinged_Door_Drawer_Combination_HingedDoor_BoxHingedDoor_HingedDoor_Triple
                Return cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxHingedDoor_HingedDoor
            Case Hinged_Door_Drawer_Combination_HingedDoor_BoxLateral_HingedDoor_Triple
                Return cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxLateral_HingedDoor
            Case Sliding_Door_Single
                Return cStorage.BaseUnitConfiguration.Single_SlidingDoor
            Case Sliding_Door_Double
                Return cStorage.BaseUnitConfiguration.Double_SlidingDoor
            ' Both sliding-door labels for two-bay units collapse to the same configuration; the
            ' centred form is not kept in the result.
            Case Sliding_Door_Triple
                Return cStorage.BaseUnitConfiguration.Double_SlidingDoor
            Case Else

                Return cStorage.BaseUnitConfiguration.None
        End Select


    End Function

    ''' <summary>
    ''' Maps width text to a StorageWidth by exact string match. Only the 13 values from "24" to
    ''' "96" in steps of 6 are recognised. Anything else, such as "" or "36 ", silently becomes
    ''' BW_24, so bad input looks the same as a real 24.
    ''' </summary>
    Public Function ConvertStorageWidth_Str_BW(ByVal w As String) As cStorage.StorageWidth

        Select Case w
            Case "24"
                Return cStorage.StorageWidth.BW_24
            Case "30"
                Return cStorage.StorageWidth.BW_30
            Case "36"
                Return cStorage.StorageWidth.BW_36
            Case "42"
                Return cStorage.StorageWidth.BW_42
            Case "48"
                Return cStorage.StorageWidth.BW_48
            Case "54"
                Return cStorage.StorageWidth.BW_54
            Case "60"
                Return cStorage.StorageWidth.BW_60
            Case "66"
                Return cStorage.StorageWidth.BW_66
            Case "72"
                Return cStorage.StorageWidth.BW_72
            Case "78"
                Return cStorage.StorageWidth.BW_78
            Case "84"
                Return cStorage.StorageWidth.BW_84
            Case "90"
                Return cStorage.StorageWidth.BW_90
            Case "96"
                Return cStorage.StorageWidth.BW_96
            Case Else
                Return cStorage.StorageWidth.BW_24
        End Select


    End Function

    ''' <summary>
    ''' Inverse of ConvertStorageWidth_Str_BW. The case order differs (60 before 54), but each enum
    ''' still maps to its own text, and an unlisted value returns "24". The digits are joined
    ''' straight into part numbers, so BW_36 contributes "36".
    ''' </summary>
    Public Function ConvertStorageWidth_BW_str(ByVal bw As cStorage.StorageWidth) As String


        Select Case bw
            Case cStorage.StorageWidth.BW_24
                Return "24"
            Case cStorage.StorageWidth.BW_30
                Return "30"
            Case cStorage.StorageWidth.BW_36
                Return "36"
            Case cStorage.StorageWidth.BW_42
                Return "42"
            Case cStorage.StorageWidth.BW_48
                Return "48"
            Case cStorage.StorageWidth.BW_60
                Return "60"
            Case cStorage.StorageWidth.BW_54
                Return "54"
            Case cStorage.StorageWidth.BW_66
                Return "66"
            Case cStorage.StorageWidth.BW_72
                Return "72"
            Case cStorage.StorageWidth.BW_78
                Return "78"
            Case cStorage.StorageWidth.BW_84
                Return "84"
            Case cStorage.StorageWidth.BW_90
                Return "90"
            Case cStorage.StorageWidth.BW_96
                Return "96"
            Case Else
                Return "24"
        End Select

    End Function

    ''' <summary>
    ''' Gives the height text used in part numbers: One_High is "17", One_One_Half_High "23" and
    ''' Two_High "29". Any other value falls back to "17".
    ''' </summary>
    Public Function ConvertBaseunitHeight_BH_str(ByVal BH As cStorage.BaseUnitHeight) As String

        Select Case BH

            Case cStorage.BaseUnitHeight.One_High
                Return "17"
            Case cStorage.BaseUnitHeight.Two_High
                Return "29"
            Case cStorage.BaseUnitHeight.One_One_Half_High
                Return "23"
            Case Else
                Return "17"
        End Select


    End Function

    ''' <summary>
    ''' Reverse lookup. Text other than the three known values becomes One_High, which matches the
    ''' forward function's fallback, so an unknown value settles on One_High and "17" after a round
    ''' trip.
    ''' </summary>
    Public Function ConvertBaseunitHeight_Str_BH(ByVal BH As String) As cStorage.BaseUnitHeight
        Select Case BH
            Case "17"
                Return cStorage.BaseUnitHeight.One_High
            Case "29"
                Return cStorage.BaseUnitHeight.Two_High
            Case "23"
                Return cStorage.BaseUnitHeight.One_One_Half_High
            Case Else
                Return cStorage.BaseUnitHeight.One_High
        End Select
    End Function

    ''' <summary>
    ''' One-letter material code placed in unit and back part numbers. A value that is none of the
    ''' three options gives "?", which then appears as-is inside the part number.
    ''' </summary>
    Public Function MaterialOption_Str(ByVal m As cStorage.MaterialOption) As String

        Select Case m
            Case cStorage.MaterialOption.Laminate
                Return "L"
            Case cStorage.MaterialOption.Wood
                Return "W"
            Case cStorage.MaterialOption.Steel
                Return "S"
            Case Else
                Return "?"

        End Select


    End Function

    ''' <summary>
    ''' Builds a top's part number from the cStorageTop entry at i: prefix, fixed depth, width text,
    ''' a hyphen, then the material, edgeband and core letters in that order. Each letter is a
    ''' two-way choice, and anything other than the tested value takes the second letter. A top that
    ''' is not Placed gives "". Example: a placed laminate BW_48 top with steel edgeband and green
    ''' core gives "QBRA-1848-LJG".
    ''' </summary>
    Public Function StorageTopPartnumber(ByVal i As Integer) As String
        Dim core As String
        Dim edgeband As String
        Dim material As String
        If cStorageTop(i).Material = BaseUnitTop.StorageTopMaterial.Laminate Then
            material = "L"
        Else
            material = "W"
        End If


        ' Any core option other than Green is written as "S"; likewise any edgeband other than
        ' Steel is written as "K".
        If cStorageTop(i).Core = BaseUnitTop.CoreOptions.Green Then
            core = "G"
        Else
            core = "S"
        End If
        If cStorageTop(i).Edgeband = BaseUnitTop.EdgebandOptions.Steel Then
            edgeband = "J"
        Else
            edgeband = "K"
        End If
        If cStorageTop(i).Placed = True Then
            Return "QBRA-" & (mBaseUnit.StorageTopDepth).ToString & mBaseUnit.ConvertStorageWidth_BW_str(cStorageTop(i).TopWidth) & "-" & material & edgeband & core
        Else
            Return ""
        End If
    End Function


    ''' <summary>
    ''' Returns the back panel number for cBase(i) when its FinishedBack value tests true, otherwise
    ''' "". Height text comes before width text, so a One_High BW_30 unit gives "QBBK-1730-"
    ''' followed by the letter that MaterialOption_Str makes from that same FinishedBack value.
    ''' </summary>
    Public Function BaseUnitBackPartnumber(ByVal i As Integer) As String
        If mDeclare.cBase(i).FinishedBack Then
            Return ("QBBK-" & mBaseUnit.ConvertBaseunitHeight_BH_str(mDeclare.cBase(i).BUHeight) & mBaseUnit.ConvertStorageWidth_BW_str(mDeclare.cBase(i).BUWidth) & "-" & MaterialOption_Str(mDeclare.cBase(i).FinishedBack))
        Else
            Return ""
        End If

    End Function


    ''' <summary>
    ''' Any lock option other than Locking, including an unset value, is written as "N".
    ''' </summary>
    Public Function LockOption_Str(ByVal k As cStorage.LockOptions) As String
        If k = cStorage.LockOptions.Locking Then
            Return "L"
        Else
            Return "N"
        End If
    End Function

    ''' <summary>
    ''' Second accessory shelf number for cBase(i); configurations with no second shelf return "".
    ''' The units segment starts as the width text, is halved when BUWidth is at least 240, and many
    ''' branches halve it again. Halving uses floating-point division before CStr, so "48" becomes
    ''' "24", but "30" then "15" becomes "7.5". Non-numeric StrBUWidth makes CInt throw.
    ''' </summary>
    Public Function BaseAccessoryShelfPartnumber2(ByVal i As Integer) As String
        Dim bu As BaseUnit = mDeclare.cBase(i)
        Dim units As String
        units = bu.StrBUWidth
        ' BUWidth is compared numerically while the text comes from StrBUWidth. The two are read
        ' separately and must describe the same width for the halving decision to match the digits
        ' written.
        If bu.BUWidth >= 240 Then
            units = CStr(CInt(bu.StrBUWidth) / 2)
        End If


        ' Double hinged-door variants use the first-step units without further halving, unlike the
        ' triple branches below.
        If bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Double_HingedDoor_Open Or bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Double_HingedDoorDrawerCombination_BoxHingedDoor_Open Or bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Double_HingedDoorOpenStorage_OpenHingedDoor_Open Then
            Return "QASS-" & units & "-BNS"
        ElseIf bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_Open_HingedDoor Then
            units = CStr(CInt(units) / 2)
            Return "QAST-" & units & "-FOS"
        ElseIf bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Triple_HingedDoor_Open_HingedDoor_Open Or bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor Or bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_Open_BoxHingedDoor_Open Or bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxHingedDoor_HingedDoor Then
            units = CStr(CInt(units) / 2)
            Return "QAST-" & units & "-FFS"
        ElseIf bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Triple_DrawerCombinations_Open_BoxLateral_Open Or bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Triple_DrawerCombinations_Open_Lateral_Open Or bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxLateral_HingedDoor Or bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_LateralFile_HingedDoor Then
            units = CStr(CInt(units) / 2)
            Return "QAST-" & units & "-FFS"
        ElseIf bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Single_SlidingDoor Then
            ' For a single sliding door, BUWidth at or below 210 halves units; above it the width
            ' is used unchanged. The prefix and suffix are the same either way.
            If bu.BUWidth <= 210 Then
                units = CStr(CInt(units) / 2)
                Return "QASD-" & units & "-XNS"
            Else
                Return "QASD-" & units & "-XNS"
            End If

        ElseIf bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Double_SlidingDoor Then
            ' A centred sliding door takes the triple-style QAST number with units always halved.
            ' Any other position takes QASR and halves only at or below 210.
            If bu.Sliding = cStorage.SlidingDoorProud.Center Then
                units = CStr(CInt(units) / 2)
                Return "QAST-" & units & "-FFS"
            Else
                If bu.BUWidth <= 210 Then units = CStr(CInt(units) / 2)
                Return "QASR-" & units & "-FNS"
            End If



        Else
            ' Open units, drawer-only singles, single hinged units and None all fall here and get
            ' no second shelf.
            Return ""
        End If
    End Function
    ''' <summary>
    ''' First accessory shelf number for cBase(i), built the same way as
    ''' BaseAccessoryShelfPartnumber2: width text, halved when BUWidth is at least 240, then a
    ''' prefix and suffix chosen by configuration. Unlike the second function, none of the triple
    ''' branches halve again here. Unlisted configurations, such as the single drawer combinations
    ''' or the triple drawer combinations, return "".
    ''' </summary>
    Public Function BaseAccessoryShelfPartnumber1(ByVal i As Integer) As String
        Dim bu As BaseUnit = mDeclare.cBase(i)
        Dim units As String
        units = bu.StrBUWidth
        If bu.BUWidth >= 240 Then
            units = CStr(CInt(bu.StrBUWidth) / 2)
        End If

        ' Single-bay units, double drawer combinations and every open-storage-with-drawer variant
        ' share the plain QASS ... BNS number, using the width from the first step.
        If bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Single_Open Or bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Single_HingedDoor Or bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Single_HingedDoorDrawerCombination_DrawerHingedDoor Or bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor Or bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Double_DrawerCombinations_Open_Lateral Or bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Double_DrawerCombinations_LateralLateral_Open Or bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Double_DrawerCombinations_BoxLateral_Open Or bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Single_OpenStoragewithdrawer_BoxOpen Or bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Single_OpenStorageWithdrawer_OpenLateral Or bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Single_OpenStoragewithdrawer_OpenBoxLateral Or bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_BoxOpen_Open Or bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenLateral_Open Or bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenBoxLateral_Open Then
            Return "QASS-" & units & "-BNS"
        ElseIf bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Double_Open Then
            ' Double_Open alone gets the -ONS suffix.
            Return "QASD-" & units & "-ONS"
        ElseIf bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Double_HingedDoor_Open Or bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Double_HingedDoorDrawerCombination_BoxHingedDoor_Open Or bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Double_HingedDoorOpenStorage_OpenHingedDoor_Open Then
            Return "QASD-" & units & "-XNS"
        ElseIf bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_Open_HingedDoor Then
            Return "QAST-" & units & "-XNS"
        ElseIf bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Triple_HingedDoor_Open_HingedDoor_Open Or bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_Open_BoxHingedDoor_Open Or bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxHingedDoor_HingedDoor Or bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor Then
            Return "QASS-" & units & "-BNS"
        ElseIf bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Single_SlidingDoor Then

            ' At or below 210, the single sliding door takes a halved QASD number; above it, the
            ' unhalved QASS number.
            If bu.BUWidth <= 210 Then
                units = CStr(CInt(units) / 2)
                Return "QASD-" & units & "-FNS"
            Else
                Return "QASS-" & units & "-BNS"
            End If
        ElseIf bu.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Double_SlidingDoor Then
            ' Centred sliding doors use the plain QASS number at first-step units. Other positions
            ' use QASP, halved only at or below 210.
            If bu.Sliding = cStorage.SlidingDoorProud.Center Then
                Return "QASS-" & units & "-BNS"
            Else
                If bu.BUWidth <= 210 Then units = CStr(CInt(units) / 2)
                Return "QASP-" & units & "-FNS"

            End If


        Else
            Return ""
        End If
    End Function


    ''' <summary>
    ''' Assembles the unit's part number: prefix, height and width text, a hyphen, a three-character
    ''' configuration code, then the front material, pull, leg and lock letters. Example:
    ''' Single_DrawerCombinations_Lateral, One_High, BW_30, laminate front, Blade pull, Chamfer legs
    ''' and Locking give "QBSF-1730-ANNLQPL". Unknown configurations, and branches where no inner
    ''' condition matches, return "".
    ''' </summary>
    Public Function BaseUnitPartNumber(ByVal i As Integer) As String


        ' These four codes are computed for every configuration before the Select, so an index
        ' with no cBase entry fails here rather than inside a branch.
        Dim BH As String = ConvertBaseunitHeight_BH_str(mDeclare.cBase(i).BUHeight)
        Dim BW As String = ConvertStorageWidth_BW_str(mDeclare.cBase(i).BUWidth)
        Dim B_F As String = MaterialOption_Str(mDeclare.cBase(i).FrontOption)
        Dim B_LEG As String
        ' Only Chamfer gives "P"; every other leg option, including an unset value, gives "F".
        If mDeclare.cBase(i).LegOption = cStorage.LegOptons.Chamfer Then
            B_LEG = "P"
        Else
            B_LEG = "F"
        End If

        ' Starts as "N", so a PullOption outside the cases below leaves the pull letter the same
        ' as None.
        Dim B_Pull As String = "N"

        Select Case mDeclare.cBase(i).PullOption
            Case cStorage.PullOtions.J_Pull
                ' J_Pull depends on the front material: laminate or wood fronts give "K", and any
                ' other front gives "J".
                If mDeclare.cBase(i).FrontOption = cStorage.MaterialOption.Laminate Or mDeclare.cBase(i).FrontOption = cStorage.MaterialOption.Wood Then
                    B_Pull = "K"
                Else
                    B_Pull = "J"

                End If

            Case cStorage.PullOtions.Blade
                B_Pull = "Q"

            Case cStorage.PullOtions.Elips
                ' For each shaped pull, DoorOption picks a digit when it is MatchDrawerPull and a
                ' letter otherwise. For example, Elips gives "1" or "A", and Classic gives "9" or
                ' "F".
                If mDeclare.cBase(i).DoorOption = BaseUnit.DoorOptions.MatchDrawerPull Then
                    B_Pull = "1"
                Else
                    B_Pull = "A"

                End If
            Case cStorage.PullOtions.Radius
                If mDeclare.cBase(i).DoorOption = BaseUnit.DoorOptions.MatchDrawerPull Then
                    B_Pull = "2"
                Else
                    B_Pull = "B"

                End If

            Case cStorage.PullOtions.Taper
                If mDeclare.cBase(i).DoorOption = BaseUnit.DoorOptions.MatchDrawerPull Then
                    B_Pull = "3"
                Else
                    B_Pull = "C"

                End If

            Case cStorage.PullOtions.Crescent
                If mDeclare.cBase(i).DoorOption = BaseUnit.DoorOptions.MatchDrawerPull Then
                    B_Pull = "7"
                Else
                    B_Pull = "D"

                End If
            Case cStorage.PullOtions.Linear
                If mDeclare.cBase(i).DoorOption = BaseUnit.DoorOptions.MatchDrawerPull Then
                    B_Pull = "8"
                Else
                    B_Pull = "E"

                End If

            Case cStorage.PullOtions.Classic
                If mDeclare.cBase(i).DoorOption = BaseUnit.DoorOptions.MatchDrawerPull Then
                    B_Pull = "9"
                Else
                    B_Pull = "F"

                End If
            Case cStorage.PullOtions.None
                B_Pull = "N"


        End Select

        ' Computed once up front even though the open-only configurations below never use it.
        Dim B_LOCK As String = mBaseUnit.LockOption_Str(mDeclare.cBase(i).LockOption)

        Select Case mDeclare.cBase(i).BaseUnitConfigurationType

            Case cStorage.BaseUnitConfiguration.Single_Open
                ' For the open-only configurations, the front, pull and lock positions are fixed
                ' text and only the leg letter varies. One_High BW_24 with a non-chamfer leg gives
                ' "QBSO-1724-ZNNNNFN".
                Return ("QBSO-" & BH & BW & "-" & "ZNNNN" & B_LEG & "N")

            Case cStorage.BaseUnitConfiguration.Double_Open
                Return ("QBDO-" & BH & BW & "-" & "ZZNNN" & B_LEG & "N")

            Case cStorage.BaseUnitConfiguration.Single_OpenStorageWithdrawer_OpenLateral
                Return ("QBSF-" & BH & BW & "-" & "DNN" & B_F & B_Pull & B_LEG & B_LOCK)
            Case cStorage.BaseUnitConfiguration.Single_OpenStoragewithdrawer_BoxOpen
                Return ("QBSF-" & BH & BW & "-" & "CNN" & B_F & B_Pull & B_LEG & B_LOCK)

            Case cStorage.BaseUnitConfiguration.Single_OpenStoragewithdrawer_OpenBoxLateral
                Return ("QBSF-" & BH & BW & "-" & "FNN" & B_F & B_Pull & B_LEG & B_LOCK)

            Case cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_BoxOpen_Open
                ' Double units order the two bay characters by OpenLocation. Left puts "Z" first
                ' ("ZCN"); any other value puts it second ("CZN").
                If mDeclare.cBase(i).OpenLocation = cStorage.OpenBoxLocation.Left Then
                    Return ("QBDF-" & BH & BW & "-" & "ZCN" & B_F & B_Pull & B_LEG & B_LOCK)
                Else
                    Return ("QBDF-" & BH & BW & "-" & "CZN" & B_F & B_Pull & B_LEG & B_LOCK)
                End If

            Case cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenLateral_Open
                If mDeclare.cBase(i).OpenLocation = cStorage.OpenBoxLocation.Left Then
                    Return ("QBDF-" & BH & BW & "-" & "ZDN" & B_F & B_Pull & B_LEG & B_LOCK)
                Else
                    Return ("QBDF-" & BH & BW & "-" & "DZN" & B_F & B_Pull & B_LEG & B_LOCK)
                End If

            Case cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenBoxLateral_Open
                If mDeclare.cBase(i).OpenLocation = cStorage.OpenBoxLocation.Left Then
                    Return ("QBDF-" & BH & BW & "-" & "ZFN" & B_F & B_Pull & B_LEG & B_LOCK)
                Else
                    Return ("QBDF-" & BH & BW & "-" & "FZN" & B_F & B_Pull & B_LEG & B_LOCK)
                End If
            Case cStorage.BaseUnitConfiguration.Single_DrawerCombinations_Lateral
                Return ("QBSF-" & BH & BW & "-" & "ANN" & B_F & B_Pull & B_LEG & B_LOCK)
            Case cStorage.BaseUnitConfiguration.Single_DrawerCombinations_BoxLateral
                Return ("QBSF-" & BH & BW & "-" & "BNN" & B_F & B_Pull & B_LEG & B_LOCK)
            Case cStorage.BaseUnitConfiguration.Single_DrawerCombinations_LateralLateral
                Return ("QBSF-" & BH & BW & "-" & "ENN" & B_F & B_Pull & B_LEG & B_LOCK)

            Case cStorage.BaseUnitConfiguration.Double_DrawerCombinations_Open_Lateral
                If mDeclare.cBase(i).OpenLocation = cStorage.OpenBoxLocation.Left Then
                    Return ("QBDF-" & BH & BW & "-" & "ZAN" & B_F & B_Pull & B_LEG & B_LOCK)
                Else
                    Return ("QBDF-" & BH & BW & "-" & "AZN" & B_F & B_Pull & B_LEG & B_LOCK)
                End If

            Case cStorage.BaseUnitConfiguration.Double_DrawerCombinations_BoxLateral_Open
                If mDeclare.cBase(i).OpenLocation = cStorage.OpenBoxLocation.Left Then
                    Return ("QBDF-" & BH & BW & "-" & "ZBN" & B_F & B_Pull & B_LEG & B_LOCK)
                Else
                    Return ("QBDF-" & BH & BW & "-" & "BZN" & B_F & B_Pull & B_LEG & B_LOCK)
                End If

            Case cStorage.BaseUnitConfiguration.Double_DrawerCombinations_LateralLateral_Open
                If mDeclare.cBase(i).OpenLocation = cStorage.OpenBoxLocation.Left Then
                    Return ("QBDF-" & BH & BW & "-" & "ZEN" & B_F & B_Pull & B_LEG & B_LOCK)
                Else
                    Return ("QBDF-" & BH & BW & "-" & "EZN" & B_F & B_Pull & B_LEG & B_LOCK)
                End If

            Case cStorage.BaseUnitConfiguration.Triple_DrawerCombinations_Open_Lateral_Open
                ' Triple drawer combinations keep "Z" in the first and third positions and vary
                ' only the middle character.
                Return ("QBTF-" & BH & BW & "-" & "ZAZ" & B_F & B_Pull & B_LEG & B_LOCK)

            Case cStorage.BaseUnitConfiguration.Triple_DrawerCombinations_Open_BoxLateral_Open
                Return ("QBTF-" & BH & BW & "-" & "ZBZ" & B_F & B_Pull & B_LEG & B_LOCK)


            Case cStorage.BaseUnitConfiguration.Single_HingedDoor
                ' The single hinged-door code depends on height: One_High gives "G",
                ' One_One_Half_High gives "H", and any other height gives "J".
                If mDeclare.cBase(i).BUHeight = cStorage.BaseUnitHeight.One_High Then
                    Return ("QBSF-" & BH & BW & "-" & "GNN" & B_F & B_Pull & B_LEG & B_LOCK)
                ElseIf mDeclare.cBase(i).BUHeight = cStorage.BaseUnitHeight.One_One_Half_High Then
                    Return ("QBSF-" & BH & BW & "-" & "HNN" & B_F & B_Pull & B_LEG & B_LOCK)
                Else
                    Return ("QBSF-" & BH & BW & "-" & "JNN" & B_F & B_Pull & B_LEG & B_LOCK)
                End If
            Case cStorage.BaseUnitConfiguration.Double_HingedDoor_Open
                If mDeclare.cBase(i).BUHeight = cStorage.BaseUnitHeight.One_High Then
                    ' This case tests OpenLocation against Right instead of Left, but the result
                    ' follows the other doubles. Right puts the door letter first ("GZN"), and any
                    ' other value puts "Z" first ("ZGN").
                    If mDeclare.cBase(i).OpenLocation = cStorage.OpenBoxLocation.Right Then
                        Return ("QBDF-" & BH & BW & "-" & "GZN" & B_F & B_Pull & B_LEG & B_LOCK)
                    Else
                        Return ("QBDF-" & BH & BW & "-" & "ZGN" & B_F & B_Pull & B_LEG & B_LOCK)
                    End If

                ElseIf mDeclare.cBase(i).BUHeight = cStorage.BaseUnitHeight.One_One_Half_High Then
                    If mDeclare.cBase(i).OpenLocation = cStorage.OpenBoxLocation.Right Then
                        Return ("QBDF-" & BH & BW & "-" & "HZN" & B_F & B_Pull & B_LEG & B_LOCK)
                    Else
                        Return ("QBDF-" & BH & BW & "-" & "ZHN" & B_F & B_Pull & B_LEG & B_LOCK)
                    End If
                Else
                    If mDeclare.cBase(i).OpenLocation = cStorage.OpenBoxLocation.Right Then
                        Return ("QBDF-" & BH & BW & "-" & "JZN" & B_F & B_Pull & B_LEG & B_LOCK)
                    Else
                        Return ("QBDF-" & BH & BW & "-" & "ZJN" & B_F & B_Pull & B_LEG & B_LOCK)
                    End If
                End If
            Case cStorage.BaseUnitConfiguration.Triple_HingedDoor_Open_HingedDoor_Open


                ' The triple hinged-door variants only tell One_High ("G") apart from every other
                ' height ("H").
                If mDeclare.cBase(i).BUHeight = cStorage.BaseUnitHeight.One_High Then
                    Return ("QBTF-" & BH & BW & "-" & "ZGZ" & B_F & B_Pull & B_LEG & B_LOCK)
                Else
                    Return ("QBTF-" & BH & BW & "-" & "ZHZ" & B_F & B_Pull & B_LEG & B_LOCK)
                End If
            Case cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_Open_HingedDoor
                If mDeclare.cBase(i).BUHeight = cStorage.BaseUnitHeight.One_High Then
                    Return ("QBTF-" & BH & BW & "-" & "GZG" & B_F & B_Pull & B_LEG & B_LOCK)
                Else
                    Return ("QBTF-" & BH & BW & "-" & "HZH" & B_F & B_Pull & B_LEG & B_LOCK)
                End If
            Case cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor

                If mDeclare.cBase(i).BUHeight = cStorage.BaseUnitHeight.One_High Then
                    Return ("QBTF-" & BH & BW & "-" & "GGG" & B_F & B_Pull & B_LEG & B_LOCK)
                Else
                    Return ("QBTF-" & BH & BW & "-" & "HHH" & B_F & B_Pull & B_LEG & B_LOCK)
                End If
            Case cStorage.BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor
                ' When DoorHeight is neither H_12 nor H_18, no Return runs in this case. Control
                ' leaves the Select and reaches the empty-string return at the end; the same holds
                ' for the next three door-height cases.
                If mDeclare.cBase(i).DoorHeight = cStorage.HingedDoorHeight.H_12 Then
                    Return ("QBSF-" & BH & BW & "-" & "KNN" & B_F & B_Pull & B_LEG & B_LOCK)
                ElseIf mDeclare.cBase(i).DoorHeight = cStorage.HingedDoorHeight.H_18 Then
                    Return ("QBSF-" & BH & BW & "-" & "LNN" & B_F & B_Pull & B_LEG & B_LOCK)
                End If
            Case cStorage.BaseUnitConfiguration.Double_HingedDoorOpenStorage_OpenHingedDoor_Open
                If mDeclare.cBase(i).DoorHeight = cStorage.HingedDoorHeight.H_12 Then
                    If mDeclare.cBase(i).OpenLocation = cStorage.OpenBoxLocation.Left Then
                        Return ("QBDF-" & BH & BW & "-" & "ZKN" & B_F & B_Pull & B_LEG & B_LOCK)
                    Else
                        Return ("QBDF-" & BH & BW & "-" & "KZN" & B_F & B_Pull & B_LEG & B_LOCK)
                    End If
                ElseIf mDeclare.cBase(i).DoorHeight = cStorage.HingedDoorHeight.H_18 Then
                    If mDeclare.cBase(i).OpenLocation = cStorage.OpenBoxLocation.Left Then
                        Return ("QBDF-" & BH & BW & "-" & "ZLN" & B_F & B_Pull & B_LEG & B_LOCK)
                    Else
                        Return ("QBDF-" & BH & BW & "-" & "LZN" & B_F & B_Pull & B_LEG & B_LOCK)
                    End If
                End If

            Case cStorage.BaseUnitConfiguration.Single_HingedDoorDrawerCombination_DrawerHingedDoor
                If mDeclare.cBase(i).DoorHeight = cStorage.HingedDoorHeight.H_12 Then
                    Return ("QBSF-" & BH & BW & "-" & "MNN" & B_F & B_Pull & B_LEG & B_LOCK)

                ElseIf mDeclare.cBase(i).DoorHeight = cStorage.HingedDoorHeight.H_18 Then
                    Return ("QBSF-" & BH & BW & "-" & "ONN" & B_F & B_Pull & B_LEG & B_LOCK)

                End If

            Case cStorage.BaseUnitConfiguration.Double_HingedDoorDrawerCombination_BoxHingedDoor_Open
                If mDeclare.cBase(i).DoorHeight = cStorage.HingedDoorHeight.H_12 Then
                    If mDeclare.cBase(i).OpenLocation = cStorage.OpenBoxLocation.Left Then
                        Return ("QBDF-" & BH & BW & "-" & "ZMN" & B_F & B_Pull & B_LEG & B_LOCK)

                    Else
                        Return ("QBDF-" & BH & BW & "-" & "MZN" & B_F & B_Pull & B_LEG & B_LOCK)

                    End If
                ElseIf mDeclare.cBase(i).DoorHeight = cStorage.HingedDoorHeight.H_18 Then
                    If mDeclare.cBase(i).OpenLocation = cStorage.OpenBoxLocation.Left Then
                        Return ("QBDF-" & BH & BW & "-" & "ZON" & B_F & B_Pull & B_LEG & B_LOCK)

                    Else
                        Return ("QBDF-" & BH & BW & "-" & "OZN" & B_F & B_Pull & B_LEG & B_LOCK)


                    End If
                End If
            ' The triple hinged-door drawer combinations use a fixed code whatever the height or
            ' door height.
            Case cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_LateralFile_HingedDoor
                Return ("QBTF-" & BH & BW & "-" & "GAG" & B_F & B_Pull & B_LEG & B_LOCK)
            Case cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_Open_BoxHingedDoor_Open
                Return ("QBTF-" & BH & BW & "-" & "ZMZ" & B_F & B_Pull & B_LEG & B_LOCK)
            Case cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxHingedDoor_HingedDoor
                Return ("QBTF-" & BH & BW & "-" & "HMH" & B_F & B_Pull & B_LEG & B_LOCK)
            Case cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxLateral_HingedDoor
                Return ("QBTF-" & BH & BW & "-" & "HBH" & B_F & B_Pull & B_LEG & B_LOCK)
            Case cStorage.BaseUnitConfiguration.Single_SlidingDoor
                ' A Sliding value of Center matches neither branch and falls through to the final
                ' empty return.
                If mDeclare.cBase(i).Sliding = cStorage.SlidingDoorProud.Left Then
                    Return ("QBDF-" & BH & BW & "-" & "SZN" & B_F & B_Pull & B_LEG & B_LOCK)
                ElseIf mDeclare.cBase(i).Sliding = cStorage.SlidingDoorProud.Right Then
                    Return ("QBDF-" & BH & BW & "-" & "ZTN" & B_F & B_Pull & B_LEG & B_LOCK)

                End If
            Case cStorage.BaseUnitConfiguration.Double_SlidingDoor
                ' Left and Right give QBDF codes. Any other value, such as Center, switches to the
                ' triple QBTF prefix with "ZRZ", which matches BaseUnitText returning the triple
                ' label for centred doors.
                If mDeclare.cBase(i).Sliding = cStorage.SlidingDoorProud.Left Then
                    Return ("QBDF-" & BH & BW & "-" & "PNN" & B_F & B_Pull & B_LEG & B_LOCK)
                ElseIf mDeclare.cBase(i).Sliding = cStorage.SlidingDoorProud.Right Then
                    Return ("QBDF-" & BH & BW & "-" & "QNN" & B_F & B_Pull & B_LEG & B_LOCK)

                Else
                    Return ("QBTF-" & BH & BW & "-" & "ZRZ" & B_F & B_Pull & B_LEG & B_LOCK)
                End If
            Case Else
                Return ("")
        End Select

        ' Reached only when a case above matched but none of its inner If branches returned.
        ' Examples are a door height other than H_12 or H_18, or a single sliding door set to
        ' neither Left nor Right.
        Return ("")
    End Function

    ''' <summary>
    ''' Returns the index of the first storage-top slot from 0 to 9 whose Visible is False, or -1
    ''' when all ten are visible. cStorageTop must have at least ten entries, or indexing throws
    ''' before -1 is reached.
    ''' </summary>
    Public Function AvailableBaseTop() As Integer
        For i As Integer = 0 To 9
            If mDeclare.cStorageTop(i).Visible = False Then

                Return i
            End If
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Shelf count from the unit's height: 2 for One_High, 3 for One_One_Half_High and 4 for
    ''' Two_High. Any other value gives 0, so callers get no shelves rather than an error.
    ''' </summary>
    Public Function ShelvesPerBase(ByVal i As Integer) As Integer
        Select Case mDeclare.cBase(i).BUHeight
            Case cStorage.BaseUnitHeight.One_High
                Return 2
            Case cStorage.BaseUnitHeight.One_One_Half_High
                Return 3
            Case cStorage.BaseUnitHeight.Two_High
                Return 4
            Case Else
                Return 0
        End Select
    End Function


End Module
