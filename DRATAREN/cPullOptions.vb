' Checks and applies a base unit's pull style for a property grid. The Pull setter picks flags
' from the unit's configuration type and whether its front is steel, and passes them to checkPull.
' checkPull either accepts the style and marks the unit incomplete, or beeps and shows a message.
' Only an accepted style is written to cBase(x), and then the part number is rebuilt. All unit
' state lives in the shared cBase entries; this class keeps only the index x.
Imports DRATAREN.cStorage

Public Class cPullOptions
    Inherits cLockAndFrontMaterial
    Private valueChanged As Boolean
    Public Sub New(ByVal Index As Integer)
        MyBase.New(Index)
        ' x selects the cBase entry that every member here reads and writes.
        x = Index
    End Sub
    ''' <summary>
    ''' hingedDoor is tested before steelDrawer, so when both are True the door rules apply. When
    ''' both are False, the plain rule applies and only None is rejected.
    ''' </summary>
    Private Function checkPull(ByVal hingedDoor As Boolean, ByVal steelDrawer As Boolean, ByVal value As cStorage.PullOtions) As Boolean

        Dim validate As Boolean = True

        ' A 24 or 48 wide unit with Elips skips the flag rules entirely. Example: BW_48 with
        ' Single_HingedDoor rejects Elips, while BW_24 with Single_DrawerCombinations_Lateral
        ' accepts it whatever the flags are.
        If (cBase(x).BUWidth = StorageWidth.BW_24 Or cBase(x).BUWidth = StorageWidth.BW_48) And value = PullOtions.Elips Then
            Select Case cBase(x).BaseUnitConfigurationType
                Case cStorage.BaseUnitConfiguration.Single_HingedDoor, cStorage.BaseUnitConfiguration.Double_HingedDoor_Open, cStorage.BaseUnitConfiguration.Triple_HingedDoor_Open_HingedDoor_Open, cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_Open_HingedDoor, cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor, cStorage.BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor, cStorage.BaseUnitConfiguration.Double_HingedDoorOpenStorage_OpenHingedDoor_Open, cStorage.BaseUnitConfiguration.Single_HingedDoorDrawerCombination_DrawerHingedDoor, cStorage.BaseUnitConfiguration.Double_HingedDoorDrawerCombination_BoxHingedDoor_Open, cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_LateralFile_HingedDoor, cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_Open_BoxHingedDoor_Open, cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxHingedDoor_HingedDoor, cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxLateral_HingedDoor
                    validate = False
                Case Else
                    validate = True
            End Select
        Else
            ' Door rules: J_Pull and Blade are rejected and every other style passes.
            If hingedDoor = True Then
                If value = PullOtions.J_Pull Or value = PullOtions.Blade Then
                    validate = False
                End If
            ElseIf steelDrawer = True Then
                If value = PullOtions.Blade Or value = PullOtions.None Then
                    validate = False
                End If
            Else
                ' Any other front rejects only None, so here Blade is allowed but pull-less is
                ' not.
                If value = PullOtions.None Then
                    validate = False
                End If
            End If
        End If

        ' Accepting a style clears Complete even when the value equals the current pull, and it
        ' does so before the caller stores the value. Because of this, calling checkPull only to
        ' test a value still changes the unit.
        If validate = True Then
            cBase(x).Complete = False
        Else
            ' A rejected style leaves the unit untouched; the caller then skips the assignment, so
            ' the grid keeps the old pull.
            Beep()
            MsgBox("'" & value.ToString & "' is an invalid Pull Style.", vbExclamation, "Invalid Pull Style.")
        End If

        Return validate
    End Function
    <System.ComponentModel.Category("Base Unit"), _
 System.ComponentModel.Description("Select Pull Style"), System.ComponentModel.DisplayName("Pull Style"), System.ComponentModel.Browsable(True), System.ComponentModel.DefaultValue("")> _
    Public Overloads Property Pull() As cStorage.PullOtions
        Get
            Return cBase(x).PullOption()
        End Get
        Set(ByVal value As cStorage.PullOtions)
            ' The steel front changes only the flags used for drawer-type layouts. Hinged-door
            ' layouts pass the same flags on either front.
            If Me.Front = cStorage.MaterialOption.Steel Then
                ' The layout is read from cBase(x), the same unit the value is written to. A
                ' layout missing from these cases leaves the pull unchanged and shows no message.
                Select Case cBase(x).BaseUnitConfigurationType
                    ' On a steel front, drawer layouts use the steel drawer rules; for example,
                    ' None is rejected here.
                    Case BaseUnitConfiguration.Single_OpenStoragewithdrawer_BoxOpen, BaseUnitConfiguration.Single_OpenStorageWithdrawer_OpenLateral, BaseUnitConfiguration.Single_OpenStoragewithdrawer_OpenBoxLateral
                        If checkPull(False, True, value) = True Then
                            cBase(x).PullOption = value
                            ' The part number is rebuilt only after the new pull is stored, so
                            ' BaseUnitPartNumber(x) runs with the updated pull already in
                            ' cBase(x).
                            cBase(x).Partnumber = BaseUnitPartNumber(x)
                        End If
                    Case BaseUnitConfiguration.Double_OpenStoragewithdrawer_BoxOpen_Open, BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenLateral_Open, BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenBoxLateral_Open
                        If checkPull(False, True, value) = True Then
                            cBase(x).PullOption = value
                            cBase(x).Partnumber = BaseUnitPartNumber(x)
                        End If
                    Case BaseUnitConfiguration.Single_DrawerCombinations_Lateral, BaseUnitConfiguration.Single_DrawerCombinations_BoxLateral, BaseUnitConfiguration.Single_DrawerCombinations_LateralLateral
                        If checkPull(False, True, value) = True Then
                            cBase(x).PullOption = value
                            cBase(x).Partnumber = BaseUnitPartNumber(x)
                        End If
                    Case BaseUnitConfiguration.Double_DrawerCombinations_Open_Lateral, BaseUnitConfiguration.Double_DrawerCombinations_BoxLateral_Open, BaseUnitConfiguration.Double_DrawerCombinations_LateralLateral_Open
                        If checkPull(False, True, value) = True Then
                            cBase(x).PullOption = value
                            cBase(x).Partnumber = BaseUnitPartNumber(x)
                        End If
                    Case BaseUnitConfiguration.Triple_DrawerCombinations_Open_Lateral_Open, BaseUnitConfiguration.Triple_DrawerCombinations_Open_BoxLateral_Open
                        If checkPull(False, True, value) = True Then
                            cBase(x).PullOption = value
                            cBase(x).Partnumber = BaseUnitPartNumber(x)
                        End If
                    ' Hinged-door layouts use the door rules, so J_Pull and Blade are refused on
                    ' any front material.
                    Case cStorage.BaseUnitConfiguration.Single_HingedDoor, cStorage.BaseUnitConfiguration.Double_HingedDoor_Open, cStorage.BaseUnitConfiguration.Triple_HingedDoor_Open_HingedDoor_Open, cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_Open_HingedDoor, cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor
                        If checkPull(True, False, value) = True Then
                            cBase(x).PullOption = value
                            cBase(x).Partnumber = BaseUnitPartNumber(x)
                        End If
                    Case cStorage.BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor, cStorage.BaseUnitConfiguration.Double_HingedDoorOpenStorage_OpenHingedDoor_Open
                        If checkPull(True, False, value) = True Then
                            cBase(x).PullOption = value
                            cBase(x).Partnumber = BaseUnitPartNumber(x)
                        End If
                    ' Combined door and drawer layouts are checked as steel drawers, not as doors,
                    ' so J_Pull passes here. At width 24 or 48, Elips is still rejected for these
                    ' layouts by the width rule.
                    Case cStorage.BaseUnitConfiguration.Single_HingedDoorDrawerCombination_DrawerHingedDoor, cStorage.BaseUnitConfiguration.Double_HingedDoorDrawerCombination_BoxHingedDoor_Open, cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_LateralFile_HingedDoor, cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_Open_BoxHingedDoor_Open, cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxHingedDoor_HingedDoor, cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxLateral_HingedDoor
                        If checkPull(False, True, value) = True Then
                            cBase(x).PullOption = value
                            cBase(x).Partnumber = BaseUnitPartNumber(x)
                        End If
                End Select
            Else
                ' This mirrors the steel branch but passes no steel flag for drawer layouts;
                ' layouts not listed again leave the pull unchanged and show no message.
                Select Case cBase(x).BaseUnitConfigurationType
                    Case BaseUnitConfiguration.Single_OpenStoragewithdrawer_BoxOpen, BaseUnitConfiguration.Single_OpenStorageWithdrawer_OpenLateral, BaseUnitConfiguration.Single_OpenStoragewithdrawer_OpenBoxLateral
                        ' A non-steel drawer layout rejects only None, so Blade is accepted here
                        ' even though a steel front refuses it.
                        If checkPull(False, False, value) = True Then
                            cBase(x).PullOption = value
                            cBase(x).Partnumber = BaseUnitPartNumber(x)
                        End If
                    Case BaseUnitConfiguration.Double_OpenStoragewithdrawer_BoxOpen_Open, BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenLateral_Open, BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenBoxLateral_Open
                        If checkPull(False, False, value) = True Then
                            cBase(x).PullOption = value
                            cBase(x).Partnumber = BaseUnitPartNumber(x)
                        End If
                    Case BaseUnitConfiguration.Single_DrawerCombinations_Lateral, BaseUnitConfiguration.Single_DrawerCombinations_BoxLateral, BaseUnitConfiguration.Single_DrawerCombinations_LateralLateral
                        If checkPull(False, False, value) = True Then
                            cBase(x).PullOption = value
                            cBase(x).Partnumber = BaseUnitPartNumber(x)
                        End If
                    Case BaseUnitConfiguration.Double_DrawerCombinations_Open_Lateral, BaseUnitConfiguration.Double_DrawerCombinations_BoxLateral_Open, BaseUnitConfiguration.Double_DrawerCombinations_LateralLateral_Open
                        If checkPull(False, False, value) = True Then
                            cBase(x).PullOption = value
                            cBase(x).Partnumber = BaseUnitPartNumber(x)
                        End If
                    Case BaseUnitConfiguration.Triple_DrawerCombinations_Open_Lateral_Open, BaseUnitConfiguration.Triple_DrawerCombinations_Open_BoxLateral_Open
                        If checkPull(False, False, value) = True Then
                            cBase(x).PullOption = value
                            cBase(x).Partnumber = BaseUnitPartNumber(x)
                        End If
                    Case cStorage.BaseUnitConfiguration.Single_HingedDoor, cStorage.BaseUnitConfiguration.Double_HingedDoor_Open, cStorage.BaseUnitConfiguration.Triple_HingedDoor_Open_HingedDoor_Open, cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_Open_HingedDoor, cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor
                        ' Same door rule as on a steel front: J_Pull and Blade are refused.
                        If checkPull(True, False, value) = True Then
                            cBase(x).PullOption = value
                            cBase(x).Partnumber = BaseUnitPartNumber(x)
                        End If
                    Case cStorage.BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor, cStorage.BaseUnitConfiguration.Double_HingedDoorOpenStorage_OpenHingedDoor_Open
                        If checkPull(True, False, value) = True Then
                            cBase(x).PullOption = value
                            cBase(x).Partnumber = BaseUnitPartNumber(x)
                        End If
                    Case cStorage.BaseUnitConfiguration.Single_HingedDoorDrawerCombination_DrawerHingedDoor, cStorage.BaseUnitConfiguration.Double_HingedDoorDrawerCombination_BoxHingedDoor_Open, cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_LateralFile_HingedDoor, cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_Open_BoxHingedDoor_Open, cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxHingedDoor_HingedDoor, cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxLateral_HingedDoor
                        ' Combined door and drawer layouts on a non-steel front reject only None.
                        If checkPull(False, False, value) = True Then
                            cBase(x).PullOption = value
                            cBase(x).Partnumber = BaseUnitPartNumber(x)
                        End If
                End Select
            End If
        End Set
    End Property
End Class
