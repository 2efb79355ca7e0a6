' Writes one .SIF text file per allowed panel width, 18 through 60 in steps of 6, each named from
' the width and the current type text and written through file number 1. Every file gets a header
' line and then tagged records: the visible panel frames, power kits and harnesses chosen from
' panel 0's power settings, light blocks, bezel kits, placed tiles, top-position hardware kits,
' blank covers and the top cap. Each record runs PN, PD, MC, QT, T3, T4, T5, sometimes with PL,
' WT, PZ, IM, CG, VO and option lines. Priced items go through cPriceLine, and their PL and OL
' values build ListPriceTotal, which is written as the TL line and then reset. Any exception
' closes file 1, shows a message and returns False, but files finished for earlier widths stay on
' disk.
Imports System.Math
Imports GALVIREX.mDeclare
Imports System.IO
Imports System.Security.Cryptography
Imports PBPrint
Imports PBComm


Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region "Save_SIF:Save the panels as .SIF files"
    ' Save the project as series of .SIF files.

    ' returns whether it was saved OK

    Private Function Save_SIF(ByVal FilePath As String) As Boolean

        ' Loop counters and working values are declared once for the whole method and reused by
        ' every width's file; optionCodes and onCounter are overwritten before each priced item.
        Dim index As Short
        Dim tag4Value As String = ""
        Dim halfLightBlocks As Integer
        Dim panelWidth As Integer
        Dim panelOptionIndex As Integer
        Dim powerType As String
        Dim panelIndex As Integer
        Dim onCounter As Integer
        Dim tileOptionIndex As Integer
        Dim optionCodes As String = ""
        Dim tileIndex As Integer
        Try
            ' With the replace flag set, all eight possible width files for the current type are
            ' deleted first, including widths WidthOK later rejects, so a stale file cannot
            ' survive for a width that is no longer written.
            If boolReplaceExistFile = True Then
                For panelWidth = 18 To 60 Step 6
                    Dim BPartPath As String = FilePath & "\" & CStr(panelWidth) & cboTypes.Text & ".sif"
                    ' Dir returns an empty string when no file matches the path, so Kill runs only
                    ' on files that exist.
                    If Dir(BPartPath) <> "" Then
                        Kill(BPartPath)
                    End If
                Next
            End If

            ' LB keeps its default of 0 unless panel 0 is a full or open frame, and it is computed
            ' once before the width loop, so every width's file gets the same light block
            ' quantity.
            Dim LB As Double

            If cPanel(0).Type = cHCPanel.PanelTypes.PT_Full Or cPanel(0).Type = cHCPanel.PanelTypes.PT_Open Then
                LB = AdditionalLightBlock()
            End If

            ' Each pass writes a complete file; widths rejected by WidthOK get no file at all.
            For panelWidth = 18 To 60 Step 6
                If WidthOK(panelWidth) Then

                    ' Without the flag, tag4Value stays empty and every T4 line in every file is
                    ' blank.
                    If bool_TAG4 = True Then
                        ' The tag is the width followed by the type text, so each file's T4 lines
                        ' name their own width, for example 30 followed by the type text for the
                        ' 30 width file.
                        tag4Value = CStr(panelWidth) & cboTypes.Text
                    End If
                    Dim tPath As String = FilePath & "\" & CStr(panelWidth) & cboTypes.Text & ".sif"
                    If tPath = "" Then
                        MsgBox("No file path specified to save to.", MsgBoxStyle.Exclamation, "  No Save Path Specified")
                        Return False
                    End If

                    ' FileOpen in Output mode would also replace the file, but the explicit delete
                    ' removes it first whether or not the replace flag was set.
                    If Dir(tPath) <> "" Then
                        Kill(tPath)
                    End If

                    ' File number 1 is closed before it is opened so a handle left open by an
                    ' earlier failed pass does not block the reopen.
                    FileClose(1)
                    FileOpen(1, tPath, OpenMode.Output)

                    PrintLine(1, "ST=ProjectPanel for  Zalvovex Compose - " & strTheProjectName)

                    ' Frames 0 to 2 are visited in order, and each frame whose inside panel
                    ' control is visible adds one priced record.
                    For index = 0 To 2

                        If Insidepanel(index).Visible = True Then

                            ' The full part number is built from the panel's base part number and
                            ' the current width, and the same call is repeated below for pricing.
                            PrintLine(1, "PN=" & FindPartNumber_Full(cPanel(index).PartNumber, CStr(panelWidth)))

                            optionCodes = cPanel(index).FrameOptions
                            onCounter = cPanel(index).FrameON_Counter

                            ' Option codes and their count are passed in first, then PriceLineInfo
                            ' is called, and the result is read back through getPL and stored on
                            ' the panel before cPriceLine is reused for the next item.
                            cPriceLine.OptionsPassIntoPriceLineInfo(optionCodes, onCounter)

                            cPriceLine.PriceLineInfo(FindPartNumber_Full(cPanel(index).PartNumber, CStr(panelWidth)), CatalogCode, optionCodes, runInsideProjectSpec)
                            cPanel(index).panelPriceLine = cPriceLine.getPL

                            ' An empty PL adds nothing to the total; a non-empty one is converted
                            ' to a number and added to ListPriceTotal.
                            If cPanel(index).panelPriceLine.PL <> "" Then
                                ListPriceTotal = ListPriceTotal + cmm.ConvertStrToDbl(cPanel(index).panelPriceLine.PL)
                            End If

                            PrintLine(1, "PD=" & cPanel(index).panelPriceLine.PD)
                            PrintLine(1, "PL=" & cPanel(index).panelPriceLine.PL)

                            PrintLine(1, "MC=HHN")

                            PrintLine(1, "QT=1")
                            PrintLine(1, "T3=" & strTag3)
                            PrintLine(1, "T4=" & tag4Value)

                            ' Full and open frames share one label, and a panel type not listed
                            ' here gets no T5 line at all.
                            Select Case cPanel(index).Type

                                Case cHCPanel.PanelTypes.PT_Glass

                                    PrintLine(1, "T5=Glass Panel")

                                Case cHCPanel.PanelTypes.PT_Glass_NoRaceway

                                    PrintLine(1, "T5=Glass Panel without Raceway")

                                Case cHCPanel.PanelTypes.PT_Full, cHCPanel.PanelTypes.PT_Open

                                    PrintLine(1, "T5=Full Panel Frame")

                                Case cHCPanel.PanelTypes.PT_SlidingDoor

                                    PrintLine(1, "T5=Sliding Door")

                                Case cHCPanel.PanelTypes.PT_GlassStack

                                    PrintLine(1, "T5=Glass Stack")

                                Case cHCPanel.PanelTypes.PT_Stack

                                    PrintLine(1, "T5=Stack Frame")
                            End Select

                            PrintLine(1, "WT=" & cPanel(index).sifData.WT)
                            PrintLine(1, "PZ=" & cPanel(index).sifData.PZ)
                            PrintLine(1, "IM=" & cPanel(index).sifData.IM)
                            PrintLine(1, "CG=" & cPanel(index).sifData.CG)
                            PrintLine(1, "VO=" & cPanel(index).sifData.VO)

                            ' Only the first ON_Count entries of the option arrays are read, and
                            ' entries whose ON code is blank after trimming are skipped, along
                            ' with their OD, OG and OL values.
                            If cPanel(index).panelPriceLine.ON_Count > 0 Then
                                For panelOptionIndex = 0 To cPanel(index).panelPriceLine.ON_Count - 1
                                    If cPanel(index).panelPriceLine.ONs(panelOptionIndex).Trim <> "" Then
                                        PrintLine(1, "ON=" & cPanel(index).panelPriceLine.ONs(panelOptionIndex))
                                        PrintLine(1, "OD=" & cPanel(index).panelPriceLine.ODs(panelOptionIndex))
                                        PrintLine(1, "OG=" & cPanel(index).panelPriceLine.OGs(panelOptionIndex))
                                        PrintLine(1, "OL=" & cPanel(index).panelPriceLine.OLs(panelOptionIndex))
                                        ' Each non-empty option list price is added to the same
                                        ' running total as the item prices, so TL includes option
                                        ' charges.
                                        If cPanel(index).panelPriceLine.OLs(panelOptionIndex) <> "" Then
                                            ListPriceTotal = ListPriceTotal + cmm.ConvertStrToDbl(cPanel(index).panelPriceLine.OLs(panelOptionIndex))
                                        End If
                                    End If
                                Next panelOptionIndex
                            End If
                        End If
                    Next index

                    powerType = ""
                    ' Hardwire on either the raceway or the beltline gives "C". Otherwise a
                    ' raceway circuit type takes precedence over a beltline one. With neither, powerType
                    ' stays empty and is still passed to the kit and harness routines.
                    If cPanel(0).pRacewayPowerType = cHCPanel.BaseRacewayPowerType.Hardwire Or cPanel(0).pBeltlinePowerType = cHCPanel.BeltlinePowerType.Hardwire Then

                        powerType = "C"
                    ElseIf cPanel(0).pRacewayPowerType = cHCPanel.BaseRacewayPowerType.Circuit_3 Or _
                    cPanel(0).pRacewayPowerType = cHCPanel.BaseRacewayPowerType.Circuit_4_2_2 Or _
                    cPanel(0).pRacewayPowerType = cHCPanel.BaseRacewayPowerType.Circuit_4_3_1 Then

                        powerType = cPanel(0).pRacewayPowerType
                    ElseIf cPanel(0).pBeltlinePowerType = cHCPanel.BeltlinePowerType.Circuit_3 Or _
                    cPanel(0).pBeltlinePowerType = cHCPanel.BeltlinePowerType.Circuit_4_2_2 Or _
                    cPanel(0).pBeltlinePowerType = cHCPanel.BeltlinePowerType.Circuit_4_3_1 Then

                        powerType = cPanel(0).pBeltlinePowerType
                    End If

                    ' Panel 0's raceway power code decides the branch: "N" picks by beltline power
                    ' type, "C" uses only hardwire kits, and any other code uses retrofit kits and
                    ' harnesses. In every branch the working-height flags and pHeight decide
                    ' whether anything is written.
                    Select Case cPanel(0).pRacewayPower

                        Case "N"

                            Select Case cPanel(0).pBeltlinePowerType

                                Case cHCPanel.BeltlinePowerType.Hardwire

                                    ' With only the below-worksurface flag set there is no height
                                    ' check; the combinations that add the beltline or standing
                                    ' flag need pHeight of at least 96 or 144. A flag combination
                                    ' not listed here writes no kit.
                                    If cPanel(0).pBelowWorksurface = True And cPanel(0).pBeltlineHeight = False And cPanel(0).pStandingHeight = False Then
                                        Call HardwirePowerKit(tag4Value, "1")
                                    ElseIf cPanel(0).pBelowWorksurface = True And cPanel(0).pBeltlineHeight = True And cPanel(0).pStandingHeight = False Then
                                        If cPanel(0).pHeight >= 96 Then
                                            Call HardwirePowerKit(tag4Value, "1")
                                        End If

                                    ElseIf cPanel(0).pBelowWorksurface = True And cPanel(0).pBeltlineHeight = False And cPanel(0).pStandingHeight = True Then
                                        If cPanel(0).pHeight >= 144 Then
                                            Call HardwirePowerKit(tag4Value, "2")
                                        End If

                                    ElseIf cPanel(0).pBelowWorksurface = False And cPanel(0).pBeltlineHeight = True And cPanel(0).pStandingHeight = True Then
                                        If cPanel(0).pHeight >= 144 Then
                                            Call HardwirePowerKit(tag4Value, "1")
                                        End If
                                    End If

                                ' The circuit types share one path; powerType, worked out above,
                                ' is passed down so the kit and harness routines see the resolved
                                ' circuit type or the hardwire "C".
                                Case cHCPanel.BeltlinePowerType.Circuit_4_2_2, cHCPanel.BeltlinePowerType.Circuit_3, cHCPanel.BeltlinePowerType.Circuit_4_3_1

                                    If cPanel(0).pBelowWorksurface = True And cPanel(0).pBeltlineHeight = False And cPanel(0).pStandingHeight = False Then
                                        'set routine for only non-beltline power
                                        Call NonBeltlineRetrofitKit(CStr(panelWidth), powerType, tag4Value, "1")
                                        ' PowerConnector is called only here and in the next two
                                        ' cases, so the beltline-plus-standing combination of this
                                        ' branch gets a retrofit kit and beltline harness but no
                                        ' connector.
                                        PowerConnector(powerType, tag4Value, CStr(panelWidth))
                                    ElseIf cPanel(0).pBelowWorksurface = True And cPanel(0).pBeltlineHeight = True And cPanel(0).pStandingHeight = False Then
                                        If cPanel(0).pHeight >= 96 Then
                                            Call NonBeltlineRetrofitKit(CStr(panelWidth), powerType, tag4Value, "1")
                                            Call BelowWorksurfaceVerticalPowerHarness(powerType, tag4Value)
                                            PowerConnector(powerType, tag4Value, CStr(panelWidth))
                                        End If
                                    ElseIf cPanel(0).pBelowWorksurface = True And cPanel(0).pBeltlineHeight = False And cPanel(0).pStandingHeight = True Then
                                        ' Below worksurface plus standing height needs pHeight of
                                        ' at least 144, and the fourth argument to the kit routine
                                        ' becomes "2" instead of "1".
                                        If cPanel(0).pHeight >= 144 Then
                                            Call NonBeltlineRetrofitKit(CStr(panelWidth), powerType, tag4Value, "2")
                                            Call StandingHeightVerticalPowerHarness(powerType, tag4Value)
                                            PowerConnector(powerType, tag4Value, CStr(panelWidth))
                                        End If
                                    ElseIf cPanel(0).pBelowWorksurface = False And cPanel(0).pBeltlineHeight = True And cPanel(0).pStandingHeight = True Then
                                        If cPanel(0).pHeight >= 144 Then
                                            Call NonBeltlineRetrofitKit(CStr(panelWidth), powerType, tag4Value, "1")
                                            Call BeltlineVerticalPowerHarness(powerType, tag4Value)
                                        End If
                                    End If
                            End Select

                        ' For raceway code "C" nothing is written when the beltline power type is
                        ' none; otherwise only HardwirePowerKit is called, under the same flag and
                        ' height rules as the "N" hardwire case.
                        Case "C"

                            If cPanel(0).pBeltlinePowerType <> cHCPanel.BeltlinePowerType.none Then

                                If cPanel(0).pBelowWorksurface = True And cPanel(0).pBeltlineHeight = False And cPanel(0).pStandingHeight = False Then
                                    Call HardwirePowerKit(tag4Value, "1")
                                ElseIf cPanel(0).pBelowWorksurface = True And cPanel(0).pBeltlineHeight = True And cPanel(0).pStandingHeight = False Then
                                    If cPanel(0).pHeight >= 96 Then
                                        Call HardwirePowerKit(tag4Value, "1")
                                    End If
                                ElseIf cPanel(0).pBelowWorksurface = True And cPanel(0).pBeltlineHeight = False And cPanel(0).pStandingHeight = True Then
                                    If cPanel(0).pHeight >= 144 Then
                                        Call HardwirePowerKit(tag4Value, "2")
                                    End If
                                ElseIf cPanel(0).pBelowWorksurface = False And cPanel(0).pBeltlineHeight = True And cPanel(0).pStandingHeight = True Then
                                    If cPanel(0).pHeight >= 144 Then
                                        Call HardwirePowerKit(tag4Value, "1")
                                    End If
                                ElseIf cPanel(0).pBelowWorksurface = False And cPanel(0).pBeltlineHeight = False And cPanel(0).pStandingHeight = True Then
                                    ' Here pHeight must equal PH_58 exactly, not reach a minimum,
                                    ' for the standing-only combination to get a kit.
                                    If cPanel(0).pHeight = cHCPanel.PanelHeights.PH_58 Then
                                        Call HardwirePowerKit(tag4Value, "1")
                                    End If
                                End If
                            End If

                        ' For any other raceway code, with a beltline power type set, each flag
                        ' combination adds a retrofit kit plus one or two vertical harnesses;
                        ' below worksurface plus standing gets both the below-worksurface and the
                        ' standing harness.
                        Case Else

                            If cPanel(0).pBeltlinePowerType <> cHCPanel.BeltlinePowerType.none Then
                                If cPanel(0).pBelowWorksurface = True And cPanel(0).pBeltlineHeight = False And cPanel(0).pStandingHeight = False Then

                                    Call NonBeltlineRetrofitKit(CStr(panelWidth), powerType, tag4Value, "1")
                                    Call BelowWorksurfaceVerticalPowerHarness(powerType, tag4Value)

                                ElseIf cPanel(0).pBelowWorksurface = True And cPanel(0).pBeltlineHeight = True And cPanel(0).pStandingHeight = False Then
                                    If cPanel(0).pHeight >= 96 Then
                                        Call NonBeltlineRetrofitKit(CStr(panelWidth), powerType, tag4Value, "1")
                                        Call BelowWorksurfaceVerticalPowerHarness(powerType, tag4Value)
                                    End If
                                ElseIf cPanel(0).pBelowWorksurface = True And cPanel(0).pBeltlineHeight = False And cPanel(0).pStandingHeight = True Then
                                    If cPanel(0).pHeight >= 144 Then
                                        Call NonBeltlineRetrofitKit(CStr(panelWidth), powerType, tag4Value, "2")
                                        Call BelowWorksurfaceVerticalPowerHarness(powerType, tag4Value)
                                        Call StandingHeightVerticalPowerHarness(powerType, tag4Value)
                                    End If
                                ElseIf cPanel(0).pBelowWorksurface = False And cPanel(0).pBeltlineHeight = True And cPanel(0).pStandingHeight = True Then
                                    If cPanel(0).pHeight >= 144 Then
                                        Call NonBeltlineRetrofitKit(CStr(panelWidth), powerType, tag4Value, "1")
                                        Call BeltlineVerticalPowerHarness(powerType, tag4Value)
                                        Call StandingHeightVerticalPowerHarness(powerType, tag4Value)
                                    End If
                                ElseIf cPanel(0).pBelowWorksurface = False And cPanel(0).pBeltlineHeight = False And cPanel(0).pStandingHeight = True Then
                                    ' The standing-only combination takes the beltline retrofit
                                    ' kit when pHeight equals PH_58, or the non-beltline kit when
                                    ' pHeight is at least 168; any other height writes nothing.
                                    If cPanel(0).pHeight = cHCPanel.PanelHeights.PH_58 Then
                                        Call BeltlinePowerRetrofitKit(CStr(panelWidth), powerType, tag4Value)
                                        Call StandingHeightVerticalPowerHarness(powerType, tag4Value)
                                    ElseIf cPanel(0).pHeight >= 168 Then
                                        Call NonBeltlineRetrofitKit(CStr(panelWidth), powerType, tag4Value, "1")
                                        Call StandingHeightVerticalPowerHarness(powerType, tag4Value)
                                    End If
                                End If
                            End If
                    End Select
                    '##########################################################################
                    'This is a light block scenario...
                    '##########################################################################
                    halfLightBlocks = HalfLightBlock()

                    ' One half light block record with quantity 1 is written whenever
                    ' HalfLightBlock returns 1 or more, whatever its size, and never for the 18
                    ' width; its part number is the width part number with "-1" appended.
                    If halfLightBlocks >= 1 And panelWidth > 18 Then

                        PrintLine(1, "PN=VZAL-00" & CStr(panelWidth) & "-1")
                        PrintLine(1, "PD=Elec Comp. light block")
                        PrintLine(1, "MC=HHN")
                        PrintLine(1, "QT=1")
                        PrintLine(1, "T3=" & strTag3)
                        PrintLine(1, "T4=" & tag4Value)
                        PrintLine(1, "T5=Half Light Block")
                    End If

                    ' The full light block quantity comes from LB, so this record appears in every
                    ' width file, 18 included, when LB is at least 1.
                    If LB >= 1 Then
                        PrintLine(1, "PN=VZAL-00" & CStr(panelWidth))
                        PrintLine(1, "PD=Elec Comp. light block")
                        PrintLine(1, "MC=HHN")
                        PrintLine(1, "QT=" & LB)
                        PrintLine(1, "T3=" & strTag3)
                        PrintLine(1, "T4=" & tag4Value)
                        PrintLine(1, "T5=Light Block")
                    End If

                    ' gotta do raceway covers now...
                    If cPanel(0).pRacewayCover_Outside = "G" Then

                        ' Each raceway side with cover code "G" adds its own bezel kit record, so
                        ' "G" on both sides writes two identical records with quantity 1 rather
                        ' than one record with quantity 2.
                        PrintLine(1, "PN=" & cPanel(0).Single_Gang)
                        PrintLine(1, "PD=Bezel Kit")
                        PrintLine(1, "MC=HHN")
                        PrintLine(1, "QT=1")
                        PrintLine(1, "T3=" & strTag3)
                        PrintLine(1, "T4=" & tag4Value)

                        PrintLine(1, "T5=Single Gang")
                    End If

                    If cPanel(0).pRacewayCover_Inside = "G" Then

                        PrintLine(1, "PN=" & cPanel(0).Single_Gang)

                        PrintLine(1, "PD=Bezel Kit")

                        PrintLine(1, "MC=HHN")

                        PrintLine(1, "QT=1")

                        PrintLine(1, "T3=" & strTag3)

                        PrintLine(1, "T4=" & tag4Value)

                        PrintLine(1, "T5=Single Gang")
                    End If

                    ' All 20 tile slots are checked in order and only placed tiles are written;
                    ' each is priced the same way as the panels, with the result stored on the
                    ' tile's PriceLine.
                    For index = 0 To 19

                        With cTile(index)
                            If .Placed = True Then
                                PrintLine(1, "PN=" & FindPartNumber_Full(.PartNumber, CStr(panelWidth)))
                                optionCodes = .TileOptions
                                onCounter = .TileON_Counter

                                cPriceLine.OptionsPassIntoPriceLineInfo(optionCodes, onCounter)

                                cPriceLine.PriceLineInfo(FindPartNumber_Full(.PartNumber, CStr(panelWidth)), CatalogCode, optionCodes, runInsideProjectSpec)
                                .PriceLine = cPriceLine.getPL

                                If .PriceLine.PL <> "" Then
                                    ListPriceTotal = ListPriceTotal + cmm.ConvertStrToDbl(.PriceLine.PL)
                                End If

                                PrintLine(1, "PD=" & .PriceLine.PD)
                                PrintLine(1, "PL=" & .PriceLine.PL)

                                PrintLine(1, "MC=HHN")

                                PrintLine(1, "QT=1")
                                PrintLine(1, "T3=" & strTag3)
                                PrintLine(1, "T4=" & tag4Value)
                                ' With the color flag set, T5 is the tile's color label. Otherwise
                                ' it is the type text, then "I" for an inside tile or "O" for any
                                ' other location, then the level. For example, an inside tile at
                                ' level 3 gets the type text followed by "I3".
                                If bool_TAG5_IsColor = True Then
                                    PrintLine(1, "T5=" & FindTileColorLabel(.ButtonColor, index))
                                Else
                                    If .PanelLocation = DragButton.PBDragButton.PanelLocations.Inside Then
                                        PrintLine(1, "T5=" & cboTypes.Text & "I" & CStr(.Level))
                                    Else
                                        PrintLine(1, "T5=" & cboTypes.Text & "O" & CStr(.Level))
                                    End If
                                End If

                                PrintLine(1, "WT=" & .sifData.WT)
                                PrintLine(1, "PZ=" & .sifData.PZ)
                                PrintLine(1, "IM=" & .sifData.IM)
                                PrintLine(1, "CG=" & .sifData.CG)
                                PrintLine(1, "VO=" & .sifData.VO)

                                If .PriceLine.ON_Count > 0 Then
                                    For tileOptionIndex = 0 To .PriceLine.ON_Count - 1
                                        If .PriceLine.ONs(tileOptionIndex).Trim <> "" Then
                                            PrintLine(1, "ON=" & .PriceLine.ONs(tileOptionIndex))
                                            PrintLine(1, "OD=" & .PriceLine.ODs(tileOptionIndex))
                                            PrintLine(1, "OG=" & .PriceLine.OGs(tileOptionIndex))
                                            PrintLine(1, "OL=" & .PriceLine.OLs(tileOptionIndex))
                                            If .PriceLine.OLs(tileOptionIndex) <> "" Then
                                                ListPriceTotal = ListPriceTotal + cmm.ConvertStrToDbl(.PriceLine.OLs(tileOptionIndex))
                                            End If
                                        End If
                                    Next tileOptionIndex
                                End If
                            End If
                        End With
                    Next index

                    '####################################################
                    '###############Tile extra things#######################
                    For panelIndex = 0 To 2 Step 1
                        ' Visibility here is read from cPanel, while the frame records above test
                        ' Insidepanel, so the two flags decide different parts of the file.
                        If cPanel(panelIndex).Visible = True Then
                            For tileIndex = 0 To 19 Step 1
                                ' AndAlso skips the type test for tiles that are not placed; only
                                ' open and glass tiles can need the top-position kit.
                                If cTile(tileIndex).Placed = True AndAlso _
                                    (cTile(tileIndex).Type = HCPAD.TileTypes.Open Or cTile(tileIndex).Type = HCPAD.TileTypes.Glass) Then

                                    ' One record with quantity 1 is written for every visible
                                    ' panel and qualifying tile pair at the top position, so
                                    ' several matches produce repeated identical records instead
                                    ' of a summed quantity.
                                    If TileAtTopPositionOfPanelFrame(panelIndex, tileIndex) Then
                                        PrintLine(1, "PN=VZTI-0000")
                                        PrintLine(1, "PD=Hardware Kit, Top Position Glass/Open")
                                        PrintLine(1, "MC=HHN")
                                        PrintLine(1, "QT=1")
                                        PrintLine(1, "T3=" & strTag3)
                                        PrintLine(1, "T4=" & tag4Value)
                                        PrintLine(1, "T5=Hardware Kit, Top Position Glass/Open")
                                    End If
                                End If
                            Next tileIndex
                        End If
                    Next panelIndex

                    ' VZAR is not declared in this method, so it is zeroed again for every width,
                    ' and dataCoverCount starts from NeedVZAD_R(). Blank covers are only counted and
                    ' written for widths over 18, so an 18 width file never has them, whatever
                    ' NeedVZAD_R returns.
                    VZAR = 0
                    ' At width 24, an "H" cover on either side sets both counts to 1, replacing
                    ' the NeedVZAD_R result, and two "H" sides still give 1. At wider widths each
                    ' "H" side adds 2 instead. For example, at width 30 with both sides "H", VZAR
                    ' becomes 4 and dataCoverCount becomes NeedVZAD_R() + 4.
                    Dim dataCoverCount As Integer = NeedVZAD_R()
                    If panelWidth > 18 Then
                        If cPanel(0).pRacewayCover_Outside = "H" Then

                            If panelWidth = 24 Then
                                VZAR = 1
                                dataCoverCount = 1
                            Else
                                VZAR += 2
                                dataCoverCount += 2
                            End If

                        End If
                        If cPanel(0).pRacewayCover_Inside = "H" Then
                            If panelWidth = 24 Then
                                VZAR = 1
                                dataCoverCount = 1
                            Else
                                VZAR += 2
                                dataCoverCount += 2
                            End If
                        End If
                        ' Data covers and receptacle covers each get a record only when their own
                        ' count is positive, with the whole count as the quantity.
                        If dataCoverCount > 0 Then
                            PrintLine(1, "PN=VZAD-0000-R")
                            PrintLine(1, "PD=elec Comp. Data blank cover")
                            PrintLine(1, "MC=HHN")
                            PrintLine(1, "QT=" & dataCoverCount)
                            PrintLine(1, "T3=" & strTag3)
                            PrintLine(1, "T4=" & tag4Value)
                            PrintLine(1, "T5=Data Blank Covers")
                        End If

                        If VZAR > 0 Then
                            PrintLine(1, "PN=VZAR-0000")
                            PrintLine(1, "PD=Elec Comp. Receptacle blank cover")
                            PrintLine(1, "MC=HHN")
                            PrintLine(1, "QT=" & VZAR)
                            PrintLine(1, "T3=" & strTag3)
                            PrintLine(1, "T4=" & tag4Value)
                            PrintLine(1, "T5=Receptacle Covers")

                        End If
                    End If

                    ' A TopCap code of "N" skips the top cap; any other code writes one priced
                    ' record whose part number is built from the top cap part number and the
                    ' width.
                    If cPanel(0).TopCap <> "N" Then
                        PrintLine(1, "PN=" & FindPartNumber_Full(cPanel(0).pTopcapPN, CStr(panelWidth)))
                        optionCodes = cPanel(0).TopTrimOptions
                        onCounter = cPanel(0).TopTrimON_Counter

                        cPriceLine.OptionsPassIntoPriceLineInfo(optionCodes, onCounter)

                        cPriceLine.PriceLineInfo(FindPartNumber_Full(cPanel(0).pTopcapPN, CStr(panelWidth)), CatalogCode, optionCodes, runInsideProjectSpec)
                        ' The top trim price line is stored separately from the panel price line
                        ' on panel 0, so both survive for later use.
                        cPanel(0).ToptrimPriceLine = cPriceLine.getPL

                        If cPanel(0).ToptrimPriceLine.PL <> "" Then
                            ListPriceTotal = ListPriceTotal + cmm.ConvertStrToDbl(cPanel(0).ToptrimPriceLine.PL)
                        End If

                        PrintLine(1, "PD=" & cPanel(0).ToptrimPriceLine.PD)
                        PrintLine(1, "PL=" & cPanel(0).ToptrimPriceLine.PL)
                        PrintLine(1, "MC=HHN")
                        PrintLine(1, "QT=1")
                        PrintLine(1, "T3=" & strTag3)
                        PrintLine(1, "T4=" & tag4Value)
                        ' TopcapCaption turns the top cap code into the T5 text.
                        PrintLine(1, "T5=" & TopcapCaption(cPanel(0).TopCap))

                        ' These values come from TopTrimOption instead of sifData, and unlike the
                        ' panel and tile records this one has no WT line.
                        PrintLine(1, "PZ=" & cPanel(0).TopTrimOption.PZ)
                        PrintLine(1, "IM=" & cPanel(0).TopTrimOption.IM)
                        PrintLine(1, "CG=" & cPanel(0).TopTrimOption.CG)
                        PrintLine(1, "VO=" & cPanel(0).TopTrimOption.VO)

                        If cPanel(0).ToptrimPriceLine.ON_Count > 0 Then
                            For panelOptionIndex = 0 To cPanel(0).ToptrimPriceLine.ON_Count - 1
                                If cPanel(0).ToptrimPriceLine.ONs(panelOptionIndex).Trim <> "" Then
                                    PrintLine(1, "ON=" & cPanel(0).ToptrimPriceLine.ONs(panelOptionIndex))
                                    PrintLine(1, "OD=" & cPanel(0).ToptrimPriceLine.ODs(panelOptionIndex))
                                    PrintLine(1, "OG=" & cPanel(0).ToptrimPriceLine.OGs(panelOptionIndex))
                                    PrintLine(1, "OL=" & cPanel(0).ToptrimPriceLine.OLs(panelOptionIndex))
                                    If cPanel(0).ToptrimPriceLine.OLs(panelOptionIndex) <> "" Then
                                        ListPriceTotal = ListPriceTotal + cmm.ConvertStrToDbl(cPanel(0).ToptrimPriceLine.OLs(panelOptionIndex))
                                    End If
                                End If
                            Next panelOptionIndex
                        End If
                    End If

                    ' TL holds everything added to ListPriceTotal while this file was written; the
                    ' reset after it keeps this width's total out of the next file.
                    PrintLine(1, "TL=" & ListPriceTotal.ToString)
                    ListPriceTotal = 0

                    ' The file is closed inside the width check, so only widths that passed
                    ' WidthOK open and close file 1.
                    FileClose(1)
                End If
            Next panelWidth
        Catch ex As Exception
            ' On any error file 1 is closed so the handle is not left open; a partly written file
            ' for the failing width stays on disk.
            FileClose(1)
            MsgBox(ex.Message, MsgBoxStyle.Information, "Saving sif Files  - Error")
            Return False
        End Try

        ' True is returned only after every width has been processed without an exception.
        Return True
    End Function

#End Region

End Class
