' Builds part-number strings for the panel being configured and counts placed pads for the parts
' list. The base panel's number comes from scanning the placed tiles for a 32-inch, level-1 pad on
' each side and reducing each side to a one-letter surface code. Those codes are then combined
' with the top cap, height and power text according to the base panel type. Stack-on rows get
' fixed templates chosen by panel type and flags. Placed_StructuralPads only ever sets
' StructuralCrossBar_PN to True, and FindPartNumber_StackOn reads it, so the count must run first
' for stack-on numbers to reflect the placed pads.
Imports DragButton.PBDragButton
Imports C1.Win.C1Command

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    Public WithEvents Label42 As System.Windows.Forms.Label
    Public WithEvents Label44 As System.Windows.Forms.Label
    Public WithEvents Label46 As System.Windows.Forms.Label

    Private WithEvents _HWPAd As HWPAD
    ''' <summary>
    ''' Maps the inside base pad to one letter, for example Fabric to "F" and Perforated to "H". It
    ''' returns "N" when no pad was found, when kit part numbers are switched off, or when the tile
    ''' type is not listed. InsideBasePadIndex is only read when InsideFound is True.
    ''' </summary>
    Private Function FindInsideType(ByVal InsideFound As Boolean, ByVal InsideBasePadIndex As Integer) As String
        If InsideFound Then
            If mPanelInfo.bool_ShowKitPartNumbers = False Then
                Return "N"
            Else
                Select Case cTile(InsideBasePadIndex).Type
                    Case HWPAD.TileTypes.Painted
                        Return "P"
                    Case HWPAD.TileTypes.Fabric
                        Return "F"
                    Case HWPAD.TileTypes.Acoustic
                        Return "A"
                    Case HWPAD.TileTypes.Wood
                        Return "W"
                    Case HWPAD.TileTypes.Perforated
                        Return "H"
                    Case HWPAD.TileTypes.Translucent
                        Return "X"
                    Case Else
                        Return "N"
                End Select
            End If
        Else
            Return "N"
        End If
    End Function
    ''' <summary>
    ''' Applies the same letter mapping as FindInsideType to the outside base pad, so both sides use
    ''' one code table. Any change to the letters must be made in both functions or the Super panel
    ''' combinations will stop matching.
    ''' </summary>
    Private Function FindOutsideType(ByVal OutsideFound As Boolean, ByVal OutsideBasePadIndex As Integer) As String

        If OutsideFound Then
            If mPanelInfo.bool_ShowKitPartNumbers = False Then
                Return "N"
            Else
                Select Case cTile(OutsideBasePadIndex).Type
                    Case HWPAD.TileTypes.Painted
                        Return "P"
                    Case HWPAD.TileTypes.Fabric
                        Return "F"
                    Case HWPAD.TileTypes.Acoustic
                        Return "A"
                    Case HWPAD.TileTypes.Wood
                        Return "W"
                    Case HWPAD.TileTypes.Perforated
                        Return "H"
                    Case HWPAD.TileTypes.Translucent
                        Return "X"
                    Case Else
                        Return "N"

                End Select
            End If
        Else
            Return "N"
        End If
    End Function
    ''' <summary>
    ''' Returns a fixed template for the stack-on panel at Index. For a canopy it also reads
    ''' cPanel(Index - 1), so Index must be at least 1 whenever the panel is a canopy.
    ''' </summary>
    Private Function FindPartNumber_StackOn(ByVal Index As Integer) As String
        Select Case cPanel(Index).Type
            Case cHWPanel.PanelTypes.PT_Canopy
                ' A canopy sitting directly on a topper gets the NBAC family, and any other canopy
                ' gets NBCP.
                If cPanel(Index - 1).Type = cHWPanel.PanelTypes.PT_Topper Then
                    Return "NBAC-16xx"
                Else
                    Return "NBCP-16xx"
                End If
            Case cHWPanel.PanelTypes.PT_StackOn
                ' This flag is set by Placed_StructuralPads, so the crossbar variant NCBZ depends
                ' on that count having already run.
                If cPanel(Index).StructuralCrossBar_PN Then
                    Return "NCBZ-xx"
                Else
                    Return "NCBB-xx"
                End If
            Case cHWPanel.PanelTypes.PT_Topper
                If cPanel(Index).Topper = cHWPanel.AttachTopperType.AT_Fabric Then
                    Return "NBPA-16xx-F"
                Else
                    Return "NBPA-16xx-X"
                End If
            ' Unknown types give an empty string, whereas FindPartNumber_Panel gives Nothing for
            ' unknown types.
            Case Else
                Return ""
        End Select


    End Function
    Private Function FindPartNumber_Panel() As String

        Dim PartNumber As String
        Dim DoorSurface As String = Nothing
        Dim DoorHandle As String
        Dim DoorSwing As String
        Dim InsideFound As Boolean 'True if there is a Pad on the Inside
        Dim InsideBasePadIndex As Integer = 0 'Found indicated which where to find Inside Pad in cHWTile()
        Dim OutsideFound As Boolean 'True if there is a Pad on the Outside
        Dim OutsideBasePadIndex As Integer 'Found indicated which where to find Outside Pad in cHWTile()

        'Find Inside and Outside panels of Base Panel on this row [0] in cHWTile
        For k As Integer = 0 To Idx_Tile14
            If cTile(k).Placed Then
                ' A base pad is a placed 32-inch tile on level 1 that is not a markerboard. If
                ' several tiles match on one side, the last index wins.
                If cTile(k).TileHeight = HWPAD.TileHeights.height_32in And cTile(k).Level = 1 And cTile(k).Type <> HWPAD.TileTypes.Markerboard Then 'if Tile is in the base panel
                    If cTile(k).PanelLocation = PanelLocations.Inside Then
                        InsideBasePadIndex = k
                        InsideFound = True
                    ElseIf cTile(k).PanelLocation = PanelLocations.Outside Then
                        OutsideBasePadIndex = k
                        OutsideFound = True
                    End If
                End If
            End If
        Next

        ' A panel with no top cap uses "5" in the cap position of the number.
        Dim tmpString As String = cPanel(0).TopCap
        If tmpString = mPanelInfo.NoneTopCap Then
            tmpString = "5"
        End If
        Dim InsideType As String = FindInsideType(InsideFound, InsideBasePadIndex)
        Dim OutsideType As String = FindOutsideType(OutsideFound, OutsideBasePadIndex)
        Dim PowerText As String
        Dim PanelHeight As String
        Dim Optional_PowerText As String = mPanelInfo.PowerTypeText(cPanel(0).Base_PowerType)
        ' The door fields are only filled for door panels, and only the door branch below uses
        ' them.
        If cPanel(0).Type = cHWPanel.PanelTypes.PT_Door Then
            DoorSurface = cPanel(0).DoorSurface.ToString
            DoorHandle = cPanel(0).DoorHandle.ToString
            DoorSwing = cPanel(0).DoorSwing.ToString
        End If
        PanelHeight = mPanelInfo.ConvertPanelHeight_PH_STR(cPanel(0).pHeight)
        ' PowerText is always the literal "xx" here, so every number carries "xx" right after the
        ' height.
        PowerText = "xx"
        ' Branch order matters here because the first match wins. If only one side has a coded
        ' pad, the result is NJNN. For example, outside "W", inside "P" and no top cap give
        ' "NJPW-32xx-5" followed by Optional_PowerText, but with a top cap the same pair gives
        ' "NJNN-32xx-" plus the cap.
        If cPanel(0).Type = cHWPanel.PanelTypes.PT_Super Then
            If OutsideType = "N" And InsideType <> "N" Then
                PartNumber = "NJNN-32" & PowerText & "-" & tmpString & Optional_PowerText
            ElseIf OutsideType <> "N" And InsideType = "N" Then
                PartNumber = "NJNN-32" & PowerText & "-" & tmpString & Optional_PowerText
            ElseIf OutsideType = "F" And InsideType = "P" Then
                PartNumber = "NJPF-32" & PowerText & "-" & tmpString & Optional_PowerText
            ElseIf OutsideType = "A" And InsideType = "P" Then
                PartNumber = "NJPA-32" & PowerText & "-" & tmpString & Optional_PowerText
            ElseIf OutsideType = "A" And InsideType = "F" Then
                PartNumber = "NJFA-32" & PowerText & "-" & tmpString & Optional_PowerText
            ElseIf OutsideType = "W" And InsideType = "P" Then
                If cPanel(0).TopCap = mPanelInfo.NoneTopCap Then
                    PartNumber = "NJPW-32" & PowerText & "-" & tmpString & Optional_PowerText
                Else
                    PartNumber = "NJNN-32" & PowerText & "-" & tmpString & Optional_PowerText
                End If
            ElseIf OutsideType = "W" And InsideType = "F" Then
                PartNumber = "NJFW-32" & PowerText & "-" & tmpString & Optional_PowerText
            ElseIf OutsideType = "W" And InsideType = "A" Then
                PartNumber = "NJAW-32" & PowerText & "-" & tmpString & Optional_PowerText
            ElseIf OutsideType = "H" Then
                If InsideType = "H" Then
                    PartNumber = "NJ" & OutsideType & InsideType & "-32" & PowerText & "-" & tmpString & Optional_PowerText
                Else
                    PartNumber = "NJNN-32" & PowerText & "-" & tmpString & Optional_PowerText
                End If
            ElseIf InsideType = "H" Then
                If OutsideType = "H" Then
                    PartNumber = "NJ" & InsideType & InsideType & "-32" & PowerText & "-" & tmpString & Optional_PowerText
                Else
                    PartNumber = "NJNN-32" & PowerText & "-" & tmpString & Optional_PowerText
                End If

            ElseIf InsideType = "X" Then
                If OutsideType = "X" Then
                    PartNumber = "NJ" & OutsideType & InsideType & "-32" & PowerText & "-" & tmpString & Optional_PowerText
                Else
                    PartNumber = "NJNN-32" & PowerText & "-" & tmpString & Optional_PowerText
                End If
            ElseIf OutsideType = "X" Then
                If InsideType = "X" Then
                    PartNumber = "NJ" & InsideType & InsideType & "-32" & PowerText & "-" & tmpString & Optional_PowerText
                Else
                    PartNumber = "NJNN-32" & PowerText & "-" & tmpString & Optional_PowerText
                End If
            ElseIf OutsideType = "P" And InsideType = "W" Then
                If cPanel(0).TopCap = mPanelInfo.NoneTopCap Then
                    PartNumber = "NJPW-32" & PowerText & "-" & tmpString & Optional_PowerText
                Else
                    PartNumber = "NJNN-32" & PowerText & "-" & tmpString & Optional_PowerText
                End If
            Else
                ' Remaining pairs are spelled outside letter then inside letter. For example,
                ' outside "P" and inside "F" give "NJPF-32xx-" plus the cap and power text. When
                ' both sides are "N", because there are no pads or kit numbers are off, the result
                ' is "NJNN-32xx-...".
                PartNumber = "NJ" & OutsideType & InsideType & "-32" & PowerText & "-" & tmpString & Optional_PowerText
            End If
        ElseIf cPanel(0).Type = cHWPanel.PanelTypes.PT_Door Then
            ' Door numbers put the cap before the height and end with the handle and swing. They
            ' do not append Optional_PowerText.
            PartNumber = "ND" & DoorSurface & tmpString & "-" & PanelHeight & PowerText & "-" & DoorHandle & DoorSwing
        ElseIf cPanel(0).Type = cHWPanel.PanelTypes.PT_GlassPanel Then
            PartNumber = "NMG-" & PanelHeight & PowerText & "-" & tmpString & Optional_PowerText
        ElseIf cPanel(0).Type = cHWPanel.PanelTypes.PT_Monolithic Then
            PartNumber = "NMFF-" & PanelHeight & PowerText & "-" & tmpString & Optional_PowerText
        Else
            ' Base types other than Super, Door, Glass and Monolithic produce no part number.
            PartNumber = Nothing
        End If

        Return PartNumber
    End Function
#Region "Parts List"
    ''' <summary>
    ''' Counts placed technology fabric pads so that a back-to-back pair counts once. An inside pad
    ''' always counts. An outside pad counts only when the opposite position is empty or holds a
    ''' different type. For example, a pair on both sides gives 1, and a lone outside pad gives 1.
    ''' </summary>
    Private Function PlacedTechnologyFabricPad() As Integer
        Dim TotalTechnologyPads As Integer
        Dim PlacedLocation As PanelLocations
        Dim OppositePadIdx As Integer
        For k As Integer = 0 To Idx_Tile14
            If cTile(k).Placed Then
                If cTile(k).Type = HWPAD.TileTypes.Technolegy_Fab Then
                    PlacedLocation = cTile(k).PlacedLocation
                    If PlacedLocation = PanelLocations.Inside Then
                        Increase1(TotalTechnologyPads)
                    Else
                        OppositePadIdx = FindPad_OppositeSide_Idx(k)
                        ' FindPad_OppositeSide_Idx returns 100 when no tile is placed opposite, so
                        ' a lone outside pad is counted.
                        If OppositePadIdx <> 100 Then 'if 100 then opposite tile not placed.
                            If cTile(OppositePadIdx).Type <> HWPAD.TileTypes.Technolegy_Fab Then
                                Increase1(TotalTechnologyPads)
                            End If
                        Else
                            Increase1(TotalTechnologyPads)
                        End If
                    End If
                End If
            End If
        Next

        Return TotalTechnologyPads
    End Function
    ''' <summary>
    ''' Uses the same once-per-pair counting as PlacedTechnologyFabricPad, but for technology slat
    ''' pads.
    ''' </summary>
    Private Function PlacedTechnologySlatPad() As Integer
        Dim TotalTechnologyPads As Integer
        Dim PlacedLocation As PanelLocations
        Dim OppositePadIdx As Integer
        For k As Integer = 0 To Idx_Tile14
            If cTile(k).Placed Then
                If cTile(k).Type = HWPAD.TileTypes.Technolegy_Slat Then
                    PlacedLocation = cTile(k).PlacedLocation
                    If PlacedLocation = PanelLocations.Inside Then
                        Increase1(TotalTechnologyPads)
                    Else
                        OppositePadIdx = FindPad_OppositeSide_Idx(k)
                        If OppositePadIdx <> 100 Then 'if 100 then opposite tile not placed.
                            If cTile(OppositePadIdx).Type <> HWPAD.TileTypes.Technolegy_Slat Then
                                Increase1(TotalTechnologyPads)
                            End If
                        Else
                            Increase1(TotalTechnologyPads)
                        End If
                    End If
                End If
            End If
        Next

        Return TotalTechnologyPads
    End Function
    ''' <summary>
    ''' Counts structural pads among tiles that are neither 32 nor 24 inches tall. Each counted pad
    ''' also flags its stack-on panel so FindPartNumber_StackOn picks the NCBZ crossbar number.
    ''' </summary>
    Private Function Placed_StructuralPads() As Integer
        Dim TotalStructuralPads As Integer
        Dim OppositePadIdx As Integer

        For k As Integer = 0 To Idx_Tile14
            If cTile(k).Placed Then
                If cTile(k).TileHeight <> HWPAD.TileHeights.height_32in And cTile(k).TileHeight <> HWPAD.TileHeights.height_24in Then

                    'if slat or fabric hard need to check both sides
                    If cTile(k).Type = HWPAD.TileTypes.Slat Or cTile(k).Type = HWPAD.TileTypes.Fabric_Hard Or cTile(k).Type = HWPAD.TileTypes.Technolegy_Slat Then

                        'first check that structural at this level
                        If StructuralCrossbar(cTile(k).Level) = True Then
                            ' When both sides are slat-like, only the inside tile is counted, so a
                            ' pair adds 1.
                            If cTile(k).PanelLocation = PanelLocations.Inside Then
                                Increase1(TotalStructuralPads)
                                ' StackOnLevel selects the cPanel row for this tile. The flag is
                                ' only ever set to True in this code and is never cleared.
                                cPanel(cTile(k).StackOnLevel).StructuralCrossBar_PN = True

                            Else
                                'Inside Only Check Outside Tile Type
                                OppositePadIdx = FindPad_OppositeSide_Idx(k)
                                If OppositePadIdx <> 100 Then
                                    ' An outside slat-like tile counts only when the inside tile
                                    ' is of another kind; otherwise the inside tile has already
                                    ' been counted.
                                    If cTile(OppositePadIdx).Type <> HWPAD.TileTypes.Slat And cTile(OppositePadIdx).Type <> HWPAD.TileTypes.Fabric_Hard And cTile(OppositePadIdx).Type <> HWPAD.TileTypes.Technolegy_Slat Then
                                        Increase1(TotalStructuralPads)
                                        cPanel(cTile(k).StackOnLevel).StructuralCrossBar_PN = True
                                    End If
                                Else
                                    'outside not placed
                                    Increase1(TotalStructuralPads)
                                    cPanel(cTile(k).StackOnLevel).StructuralCrossBar_PN = True
                                End If
                            End If
                        End If
                    Else
                        'only do inside pad
                        If cTile(k).PanelLocation = PanelLocations.Inside Then
                            ' For other tile types, an inside tile counts only when a slat or hard
                            ' fabric pad is placed opposite it on a level that has a structural
                            ' crossbar. Removable monolithic tiles are skipped.
                            If Not cTile(k).Type = HWPAD.TileTypes.Monolithic_Removable Then
                                'Some special tiles are not as tall as others but they are on the outside. 
                                'Should check the Outside pad to make sure it is a slat or fabric hard pad
                                OppositePadIdx = FindPad_OppositeSide_Idx(k)
                                If OppositePadIdx <> 100 Then  'if outside tile not placed, index will be 100, so ignore that
                                    If StructuralCrossbar(cTile(OppositePadIdx).Level) Then
                                        If cTile(OppositePadIdx).Type = HWPAD.TileTypes.Slat Or cTile(OppositePadIdx).Type = HWPAD.TileTypes.Fabric_Hard Then
                                            Increase1(TotalStructuralPads)
                                            cPanel(cTile(k).StackOnLevel).StructuralCrossBar_PN = True
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Next

        ' When off-modular pads are detected and at least one structural pad was found, the
        ' function name is never assigned, so the function returns 0. Any StructuralCrossBar_PN
        ' flags set during the loop stay set.
        If mPanelBuilder.DetectOffModalarPads() And TotalStructuralPads > 0 Then
            'should never have any type of tile on any other height then the base height with a structural bar.
            'Structural Bar Modular Pad Only........
        Else
            Placed_StructuralPads = TotalStructuralPads
        End If


    End Function
#End Region

End Class
