' Decides whether one base unit's configuration is allowed next to another base unit, based on the
' other unit's height. The single function reads two entries of cBase by index: the width string
' and configuration type of testBs, and the BUHeight of opBs. It branches first on width group
' (24/30/36, 42, then 48/60/72), then on the height of opBs, and then checks the configuration of
' testBs against an allow-list for that pair. A match returns True at once, and every other path
' ends at the final Return False. No state is changed, so calls can come in any order.
Imports System.Math
Imports System.Security.Cryptography
Imports System.Drawing.Printing

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both arguments are indexes into cBase and must be valid there, since each one is used to
    ''' read a property with no range check. The result depends only on the width and configuration
    ''' of testBs and the height of opBs, so swapping the arguments can give a different answer.
    ''' </summary>
    Private Function checkForMatchedHeight(ByVal testBs As Integer, ByVal opBs As Integer) As Boolean
        ' Width is matched as text, so only these exact strings reach a branch; a value such as
        ' "24.0" or " 24" matches no Case label and the function returns False.
        Select Case cBase(testBs).StrBUWidth 'Baseunit width
            Case "24", "30", "36"
                ' Within each width group the height chooses the allow-list; a BUHeight other than
                ' One_High, One_One_Half_High or Two_High matches no Case and falls through to
                ' False.
                Select Case cBase(opBs).BUHeight
                    Case cStorage.BaseUnitHeight.One_High 'When the op baseunit is a single high
                        Select Case cBase(testBs).BaseUnitConfigurationType
                            ' For example, width "36", opBs One_High and testBs Single_HingedDoor
                            ' match this list and return True. The lists are not nested supersets:
                            ' Single_DrawerCombinations_Lateral is accepted here but not in the
                            ' 1.5-high or double-high lists, so adding a configuration to one
                            ' height does not carry it to the others.
                            Case cStorage.BaseUnitConfiguration.Single_Open, cStorage.BaseUnitConfiguration.Single_DrawerCombinations_Lateral, cStorage.BaseUnitConfiguration.Single_HingedDoor, cStorage.BaseUnitConfiguration.Single_SlidingDoor, cStorage.BaseUnitConfiguration.Double_SlidingDoor 'These configurations can fit on top of a single high
                                Return True
                            ' The empty Case Else only marks the rejection; control leaves the
                            ' Select blocks and reaches the closing Return False.
                            Case Else 'This configuration does not fit a single high configuration
                        End Select
                    Case cStorage.BaseUnitHeight.One_One_Half_High 'If the OP Baseunit is a 1.5 high baseunit our list of possible configurations opens up
                        Select Case cBase(testBs).BaseUnitConfigurationType
                            ' The 1.5-high list adds drawer and open-storage combinations, such as
                            ' Single_OpenStoragewithdrawer_BoxOpen, that the single-high list
                            ' rejects.
                            Case cStorage.BaseUnitConfiguration.Single_Open, cStorage.BaseUnitConfiguration.Single_OpenStoragewithdrawer_BoxOpen, cStorage.BaseUnitConfiguration.Single_OpenStorageWithdrawer_OpenLateral, cStorage.BaseUnitConfiguration.Single_DrawerCombinations_BoxLateral, cStorage.BaseUnitConfiguration.Single_HingedDoor, cStorage.BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor, cStorage.BaseUnitConfiguration.Single_HingedDoorDrawerCombination_DrawerHingedDoor, cStorage.BaseUnitConfiguration.Single_SlidingDoor, cStorage.BaseUnitConfiguration.Double_SlidingDoor 'These configurations can fit on a 1.5 high baseunit
                                Return True
                            Case Else
                        End Select
                    Case cStorage.BaseUnitHeight.Two_High 'When the OP baseunit is a double-high
                        Select Case cBase(testBs).BaseUnitConfigurationType
                            ' This branch has no Case Else, but an unmatched configuration still
                            ' drops through to the final Return False, just as in the other
                            ' branches.
                            Case cStorage.BaseUnitConfiguration.Single_Open, cStorage.BaseUnitConfiguration.Single_OpenStoragewithdrawer_BoxOpen, cStorage.BaseUnitConfiguration.Single_OpenStorageWithdrawer_OpenLateral, cStorage.BaseUnitConfiguration.Single_OpenStoragewithdrawer_OpenBoxLateral, cStorage.BaseUnitConfiguration.Single_DrawerCombinations_LateralLateral, cStorage.BaseUnitConfiguration.Single_HingedDoor, cStorage.BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor, cStorage.BaseUnitConfiguration.Single_HingedDoorDrawerCombination_DrawerHingedDoor, cStorage.BaseUnitConfiguration.Single_SlidingDoor, cStorage.BaseUnitConfiguration.Double_SlidingDoor 'These configurations can fit on a double high baseunit
                                Return True
                        End Select
                End Select

                'END OF BASE UNIT WIDTH 2-3 FOOT CODE
            Case "42"
                ' The 42 group accepts only single open, hinged-door and sliding-door types, and
                ' no drawer combination appears in any of its three lists. For example, opBs
                ' Two_High with testBs Single_OpenStoragewithdrawer_BoxOpen finds no match and
                ' returns False, although the same pair returns True in the 24/30/36 group.
                Select Case cBase(opBs).BUHeight
                    Case cStorage.BaseUnitHeight.One_High
                        Select Case cBase(testBs).BaseUnitConfigurationType
                            Case cStorage.BaseUnitConfiguration.Single_Open, cStorage.BaseUnitConfiguration.Single_HingedDoor, cStorage.BaseUnitConfiguration.Single_SlidingDoor, cStorage.BaseUnitConfiguration.Double_SlidingDoor 'Configurations that work with a single high open storage baseunit
                                Return True
                            Case Else
                        End Select
                    Case cStorage.BaseUnitHeight.One_One_Half_High
                        Select Case cBase(testBs).BaseUnitConfigurationType
                            Case cStorage.BaseUnitConfiguration.Single_Open, cStorage.BaseUnitConfiguration.Single_HingedDoor, cStorage.BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor, cStorage.BaseUnitConfiguration.Single_SlidingDoor, cStorage.BaseUnitConfiguration.Double_SlidingDoor 'Configurations that can fit on a 1.5 high baseunit
                                Return True
                            Case Else
                        End Select
                    Case cStorage.BaseUnitHeight.Two_High
                        Select Case cBase(testBs).BaseUnitConfigurationType
                            Case cStorage.BaseUnitConfiguration.Single_Open, cStorage.BaseUnitConfiguration.Single_HingedDoor, cStorage.BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor, cStorage.BaseUnitConfiguration.Single_SlidingDoor, cStorage.BaseUnitConfiguration.Double_SlidingDoor 'Configurations that can fit on a double high baseunit
                                Return True
                            Case Else
                        End Select
                End Select

                'END OF BASE UNIT WIDTH 3.5 FOOT CODE
            Case "48", "60", "72"
                ' The widest group checks Double and Triple configuration types and has no
                ' Single_Open. Single_SlidingDoor and Double_SlidingDoor are still accepted; those
                ' two sliding-door types appear in every list across all three width groups and
                ' heights.
                Select Case cBase(opBs).BUHeight
                    Case cStorage.BaseUnitHeight.One_High
                        Select Case cBase(testBs).BaseUnitConfigurationType
                            Case cStorage.BaseUnitConfiguration.Double_Open, cStorage.BaseUnitConfiguration.Double_DrawerCombinations_Open_Lateral, cStorage.BaseUnitConfiguration.Triple_DrawerCombinations_Open_Lateral_Open, cStorage.BaseUnitConfiguration.Double_HingedDoor_Open, cStorage.BaseUnitConfiguration.Triple_HingedDoor_Open_HingedDoor_Open, cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_Open_HingedDoor, cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor, cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_LateralFile_HingedDoor, cStorage.BaseUnitConfiguration.Single_SlidingDoor, cStorage.BaseUnitConfiguration.Double_SlidingDoor
                                Return True
                            Case Else
                        End Select
                    Case cStorage.BaseUnitHeight.One_One_Half_High
                        Select Case cBase(testBs).BaseUnitConfigurationType
                            ' This 1.5-high list is the longest, and it includes Triple drawer and
                            ' hinged-door combinations that the double-high list below leaves out.
                            ' A taller opBs therefore does not accept everything a shorter one
                            ' does.
                            Case cStorage.BaseUnitConfiguration.Double_Open, cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_BoxOpen_Open, cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenLateral_Open, cStorage.BaseUnitConfiguration.Double_DrawerCombinations_BoxLateral_Open, cStorage.BaseUnitConfiguration.Triple_DrawerCombinations_Open_BoxLateral_Open, cStorage.BaseUnitConfiguration.Double_HingedDoor_Open, cStorage.BaseUnitConfiguration.Triple_HingedDoor_Open_HingedDoor_Open, cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_Open_HingedDoor, cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor, cStorage.BaseUnitConfiguration.Double_HingedDoorOpenStorage_OpenHingedDoor_Open, cStorage.BaseUnitConfiguration.Double_HingedDoorDrawerCombination_BoxHingedDoor_Open, cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_Open_BoxHingedDoor_Open, cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxHingedDoor_HingedDoor, cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxLateral_HingedDoor, cStorage.BaseUnitConfiguration.Single_SlidingDoor, cStorage.BaseUnitConfiguration.Double_SlidingDoor
                                Return True
                            Case Else
                        End Select
                    Case cStorage.BaseUnitHeight.Two_High
                        Select Case cBase(testBs).BaseUnitConfigurationType
                            Case cStorage.BaseUnitConfiguration.Double_Open, cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_BoxOpen_Open, cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenLateral_Open, cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenBoxLateral_Open, cStorage.BaseUnitConfiguration.Double_DrawerCombinations_LateralLateral_Open, cStorage.BaseUnitConfiguration.Double_HingedDoor_Open, cStorage.BaseUnitConfiguration.Double_HingedDoorOpenStorage_OpenHingedDoor_Open, cStorage.BaseUnitConfiguration.Double_HingedDoorDrawerCombination_BoxHingedDoor_Open, cStorage.BaseUnitConfiguration.Single_SlidingDoor, cStorage.BaseUnitConfiguration.Double_SlidingDoor
                                Return True
                            Case Else
                        End Select
                End Select
        End Select
        ' Reached whenever no allow-list matched: an unlisted width, an unlisted opBs height, or a
        ' configuration missing from the chosen list.
        Return False
    End Function
End Class
