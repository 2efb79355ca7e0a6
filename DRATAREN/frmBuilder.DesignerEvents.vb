' Event handlers for the builder form. A left mouse-down on a catalog control starts placing a new
' base unit: the handler passes PlaceNewBaseUnit a configuration, a width type, the sender's
' trimmed Tag and door options, and some handlers take those options from the last characters of
' the control's name. The height combo validates the selected unit through BaseUnitHeightOK, then
' shifts that unit, its storage top and its height label by the size change. The width combo and
' the height option buttons store NewBaseUnitWidth and NewBaseUnitHigh and rebuild the type list
' with SetBaseUnitTypeConfiguration. Closing runs PromptForSaving in FormClosing, which can
' cancel, and then CloseBuilder and ClearAll in FormClosed.
#Region "Referenced Namespaces"

Imports System.Threading
Imports PBComm.cCommon
Imports PBComm.cStorage
Imports PBComm
Imports System.IO

#End Region

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region "Controls"

#End Region

#Region "Private Variables"

#End Region

#Region "Designer Event Handles"

    ''' <summary>
    ''' Places a triple hinged-door/drawer unit with a lateral box in the middle section. Only the
    ''' left button starts placement, the hinged door height is fixed at H_12, and no open-box
    ''' location or proud side applies.
    ''' </summary>
    Private Sub TripleHingedDoor_DrawerCombination_DBLD2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TripleHingedDoor_DrawerCombination_DBLD2_D18.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        Call PlaceNewBaseUnit(BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxLateral_HingedDoor, StorageWidthType.SW_Triple, DirectCast(sender, Control).Tag.ToString.Trim, e, OpenBoxLocation.NA, HingedDoorHeight.H_12, SlidingDoorProud.NA)
    End Sub

    ''' <summary>
    ''' Same as the handler above, except that it uses the configuration whose middle section is a
    ''' box with a hinged door.
    ''' </summary>
    Private Sub TripleHingedDoor_DrawerCombination_DBDD2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TripleHingedDoor_DrawerCombination_DBDD2_D18.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        Call PlaceNewBaseUnit(BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxHingedDoor_HingedDoor, StorageWidthType.SW_Triple, DirectCast(sender, Control).Tag.ToString.Trim, e, OpenBoxLocation.NA, HingedDoorHeight.H_12, SlidingDoorProud.NA)
    End Sub

#Region "Base Unit Sliding Door"

    ''' <summary>
    ''' Shared handler for eight sliding-door controls. The last letter of the control's name picks
    ''' the proud side, and the current width picks the width type. Every handled control name ends
    ''' in L, R or C.
    ''' </summary>
    Private Sub DoubleSlidingDoor_1L_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
     DoubleSlidingDoor_1L.MouseDown, _
     DoubleSlidingDoor_1R.MouseDown, _
     DoubleSlidingDoor_2L.MouseDown, _
     DoubleSlidingDoor_2R.MouseDown, _
     DoubleSlidingDoor_3L.MouseDown, _
     DoubleSlidingDoor_3R.MouseDown, _
     DoubleSlidingDoor_C.MouseDown, _
     DoubleSlidingDoor_2C.MouseDown

        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub

        Dim strTemp As String
        Dim DoorProud As SlidingDoorProud

        ' The proud side is read from the name, not the Tag; for example "DoubleSlidingDoor_2C"
        ' gives "C".
        strTemp = DirectCast(sender, Control).Name
        strTemp = strTemp.Substring(strTemp.Length - 1, 1)

        ' A final letter other than L, R or C would leave DoorProud at its enum default. All
        ' current senders end in one of these three letters.
        Select Case strTemp
            Case "L"
                DoorProud = SlidingDoorProud.Left

            Case "R"
                DoorProud = SlidingDoorProud.Right

            Case "C"
                DoorProud = SlidingDoorProud.Center

        End Select

        ' A centre-proud door is always placed as SW_Triple, whatever NewBaseUnitWidth is, and the
        ' handler returns before the width test.
        If DoorProud = SlidingDoorProud.Center Then
            Call PlaceNewBaseUnit(BaseUnitConfiguration.Double_SlidingDoor, StorageWidthType.SW_Triple, DirectCast(sender, Control).Tag.ToString.Trim, e, OpenBoxLocation.NA, HingedDoorHeight.NA, DoorProud)
            Exit Sub
        End If

        ' For a left or right proud side, the width decides the type: NewBaseUnitWidth 240 gives
        ' SW_Double, while 180 gives SW_Single.
        If NewBaseUnitWidth >= 240 Then
            Call PlaceNewBaseUnit(BaseUnitConfiguration.Double_SlidingDoor, StorageWidthType.SW_Double, DirectCast(sender, Control).Tag.ToString.Trim, e, OpenBoxLocation.NA, HingedDoorHeight.NA, DoorProud)
        Else
            Call PlaceNewBaseUnit(BaseUnitConfiguration.Double_SlidingDoor, StorageWidthType.SW_Single, DirectCast(sender, Control).Tag.ToString.Trim, e, OpenBoxLocation.NA, HingedDoorHeight.NA, DoorProud)
        End If

    End Sub

#End Region

#Region "Base Unit Hinged Door"

    ''' <summary>
    ''' Shared handler for six hinged-door controls. Each name ends in one side letter followed by a
    ''' two-digit height, for example "DoubleHingedDoor_2L18". The width type is always SW_Double.
    ''' </summary>
    Private Sub DoubleHingedDoor_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
    DoubleHingedDoor_1L12.MouseDown, _
    DoubleHingedDoor_1R12.MouseDown, _
    DoubleHingedDoor_2L18.MouseDown, _
    DoubleHingedDoor_2R18.MouseDown, _
    DoubleHingedDoor_3L24.MouseDown, _
    DoubleHingedDoor_3R24.MouseDown

        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub

        Dim strName As String
        Dim strTemp As String
        Dim DoorOpenLocation As OpenBoxLocation
        Dim ddHeight As HingedDoorHeight

        strName = DirectCast(sender, Control).Name

        ' The third character from the end is the side letter. For "DoubleHingedDoor_3R24" this
        ' gives "R", which theOpenBoxLocation maps to an OpenBoxLocation.
        strTemp = strName.Substring(strName.Length - 3, 1)
        DoorOpenLocation = theOpenBoxLocation(strTemp)

        ' The last two characters are the door height. "DoubleHingedDoor_3R24" gives "24", which
        ' theHingedDoorHeight maps to a HingedDoorHeight value.
        strTemp = strName.Substring(strName.Length - 2, 2)
        ddHeight = theHingedDoorHeight(strTemp)

        Call PlaceNewBaseUnit(BaseUnitConfiguration.Double_HingedDoor_Open, StorageWidthType.SW_Double, DirectCast(sender, Control).Tag.ToString.Trim, e, DoorOpenLocation, ddHeight, SlidingDoorProud.NA)
    End Sub

#End Region

#Region "Base Unit Open"

    ''' <summary>
    ''' The three single open-storage controls share this handler and differ only in their Tag.
    ''' </summary>
    Private Sub BS_Open1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        Single_Open1.MouseDown, _
        Single_Open2.MouseDown, _
        Single_Open3.MouseDown

        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        Call PlaceNewBaseUnit(BaseUnitConfiguration.Single_Open, StorageWidthType.SW_Single, DirectCast(sender, Control).Tag.ToString.Trim, e, OpenBoxLocation.NA, HingedDoorHeight.NA, SlidingDoorProud.NA)
    End Sub

    ''' <summary>
    ''' The three double open-storage controls share this handler and differ only in their Tag.
    ''' </summary>
    Private Sub Double_Open1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        Double_Open1.MouseDown, _
        Double_Open2.MouseDown, _
        Double_Open3.MouseDown

        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        Call PlaceNewBaseUnit(BaseUnitConfiguration.Double_Open, StorageWidthType.SW_Double, DirectCast(sender, Control).Tag.ToString.Trim, e, OpenBoxLocation.NA, HingedDoorHeight.NA, SlidingDoorProud.NA)
    End Sub

#End Region

#Region "Base Unit Drawer Combination"

    ''' <summary>
    ''' Places a single drawer-combination unit with a lateral drawer.
    ''' </summary>
    Private Sub Single_Lateral1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Single_Lateral1.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        Call PlaceNewBaseUnit(BaseUnitConfiguration.Single_DrawerCombinations_Lateral, StorageWidthType.SW_Single, DirectCast(sender, Control).Tag.ToString.Trim, e, OpenBoxLocation.NA, HingedDoorHeight.NA, SlidingDoorProud.NA)
    End Sub

    ''' <summary>
    ''' Places a single drawer-combination unit with a box over a lateral drawer.
    ''' </summary>
    Private Sub Single_BoxLateral2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Single_BoxLateral2.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        Call PlaceNewBaseUnit(BaseUnitConfiguration.Single_DrawerCombinations_BoxLateral, StorageWidthType.SW_Single, DirectCast(sender, Control).Tag.ToString.Trim, e, OpenBoxLocation.NA, HingedDoorHeight.NA, SlidingDoorProud.NA)
    End Sub

    ''' <summary>
    ''' Places a single drawer-combination unit with two lateral drawers.
    ''' </summary>
    Private Sub Single_LateralLateral_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Single_LateralLateral3.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        Call PlaceNewBaseUnit(BaseUnitConfiguration.Single_DrawerCombinations_LateralLateral, StorageWidthType.SW_Single, DirectCast(sender, Control).Tag.ToString.Trim, e, OpenBoxLocation.NA, HingedDoorHeight.NA, SlidingDoorProud.NA)
    End Sub

#End Region

#Region "Single Open Storage withdrawer"

    ''' <summary>
    ''' Places a single open-storage-with-drawer unit with a box. The Single_BoxOpen3 handler below
    ''' passes the same configuration, so only the sender's Tag differs.
    ''' </summary>
    Private Sub Single_BoxOpen2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Single_BoxOpen2.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        Call PlaceNewBaseUnit(BaseUnitConfiguration.Single_OpenStoragewithdrawer_BoxOpen, StorageWidthType.SW_Single, DirectCast(sender, Control).Tag.ToString.Trim, e, OpenBoxLocation.NA, HingedDoorHeight.NA, SlidingDoorProud.NA)
    End Sub

    ''' <summary>
    ''' Single_OpenLateral3 and Single_OpenLateral2 (further down) both pass
    ''' Single_OpenStorageWithdrawer_OpenLateral, so only their Tags differ.
    ''' </summary>
    Private Sub Single_OpenStoragewithdrawer_OpenLateral2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Single_OpenLateral3.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        Call PlaceNewBaseUnit(BaseUnitConfiguration.Single_OpenStorageWithdrawer_OpenLateral, StorageWidthType.SW_Single, DirectCast(sender, Control).Tag.ToString.Trim, e, OpenBoxLocation.NA, HingedDoorHeight.NA, SlidingDoorProud.NA)
    End Sub

    ''' <summary>
    ''' Places a single open-storage-with-drawer unit with open, box and lateral sections.
    ''' </summary>
    Private Sub Single_OpenBoxLateral2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Single_OpenBoxLateral3.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        Call PlaceNewBaseUnit(BaseUnitConfiguration.Single_OpenStoragewithdrawer_OpenBoxLateral, StorageWidthType.SW_Single, DirectCast(sender, Control).Tag.ToString.Trim, e, OpenBoxLocation.NA, HingedDoorHeight.NA, SlidingDoorProud.NA)
    End Sub

    ''' <summary>
    ''' Second entry point for the open-lateral configuration, fired by Single_OpenLateral2.
    ''' </summary>
    Private Sub BS_OpenLateral_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Single_OpenLateral2.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        Call PlaceNewBaseUnit(BaseUnitConfiguration.Single_OpenStorageWithdrawer_OpenLateral, StorageWidthType.SW_Single, DirectCast(sender, Control).Tag.ToString.Trim, e, OpenBoxLocation.NA, HingedDoorHeight.NA, SlidingDoorProud.NA)
    End Sub

    ''' <summary>
    ''' Second entry point for the box-open configuration, fired by Single_BoxOpen3.
    ''' </summary>
    Private Sub Single_OpenStoragewithdrawer_BoxOpen3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Single_BoxOpen3.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        Call PlaceNewBaseUnit(BaseUnitConfiguration.Single_OpenStoragewithdrawer_BoxOpen, StorageWidthType.SW_Single, DirectCast(sender, Control).Tag.ToString.Trim, e, OpenBoxLocation.NA, HingedDoorHeight.NA, SlidingDoorProud.NA)
    End Sub

#End Region

#End Region

#Region "Main Menu Item's Event Handles"

    ''' <summary>
    ''' Marking every key press as handled stops typing in both menu combos, so their text only
    ''' changes by picking an item from the list.
    ''' </summary>
    Private Sub mnuCboChangeHeight_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles mnuCboChangeHeight.KeyPress, mnuBaseCboChangeBaseType.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Applies a new height to the unit at currentBaseIndex. With On Error Resume Next, a failing
    ''' line is skipped and the next one still runs.
    ''' </summary>
    Private Sub mnuCboChangeHeight_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCboChangeHeight.TextChanged
        On Error Resume Next

        Dim _NewHeight As BaseUnitHeight
        Dim _deltaHeight As Integer
        Dim c As BaseUnit

        _NewHeight = ConvertBaseunitHeight_Str_BH(mnuCboChangeHeight.Text.Trim)
        ' The combo value is scaled by 5 and compared with the unit's current Height. For example,
        ' text "30" against a Height of 120 gives 150 - 120 = 30.
        _deltaHeight = (CInt(mnuCboChangeHeight.Text) * 5) - cBase(currentBaseIndex).Height

        ' If the check fails, BaseUnitHeightOK has already shown a message, and the unit is left
        ' unchanged.
        If BaseUnitHeightOK(currentBaseIndex, _NewHeight, cBase(currentBaseIndex).StrBUWidth) Then
            c = cBase(currentBaseIndex)
            c.BUHeight = _NewHeight
            ' Top moves up by the increase, or down on a decrease, so the unit grows or shrinks
            ' upward. The part number is rebuilt after BUHeight changes, because it depends on the
            ' new height.
            c.Top -= _deltaHeight
            c.Partnumber = BaseUnitPartNumber(currentBaseIndex)
            c.Refresh()

            ' A storage top that sits on this unit is moved by the same delta so the two stay
            ' stacked.
            If c.hasStorageTop Then
                cStorageTop(c.StorageTopIndex).Top -= _deltaHeight
            End If

            ' The total-height label moves with the unit. The delta is divided by 5 to return to
            ' combo units, so a delta of 30 adds 6 to TotalHeight.
            lblTotalStorageHeight(currentBaseIndex).Top -= _deltaHeight
            c.TotalHeight += _deltaHeight / 5
            lblTotalStorageHeight(currentBaseIndex).Text = c.TotalHeight & "'' H"
            lblBasePartNumber(currentBaseIndex).Text = c.Partnumber
            ' The part number labels and the unit attachments are refreshed after the size and
            ' position have changed.
            SetBackPartnumberLbl(currentBaseIndex)
            CheckBaseUnitAttachment(False)
            PropertyGrid.Refresh()
            c = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Tells whether unit b can take height H at width string W. The check runs height first, then
    ''' width, then the unit's configuration. BH starts False and becomes True only in the listed
    ''' cases, so an unlisted width or configuration fails and shows a message.
    ''' </summary>
    Private Function BaseUnitHeightOK(ByVal b As Integer, ByVal H As BaseUnitHeight, ByVal W As String) As Boolean
        Dim BH As Boolean
        Select Case H
            ' At One_High, widths 24–36 allow Single_DrawerCombinations_Lateral. At 42 that
            ' configuration is missing, so the same unit at "42" returns False.
            Case BaseUnitHeight.One_High
                Select Case W
                    Case "24", "30", "36"

                        Select Case cBase(b).BaseUnitConfigurationType
                            Case BaseUnitConfiguration.Single_Open, _
                            BaseUnitConfiguration.Single_DrawerCombinations_Lateral, _
                            BaseUnitConfiguration.Single_HingedDoor, _
                            BaseUnitConfiguration.Single_SlidingDoor, _
                            BaseUnitConfiguration.Double_SlidingDoor

                                BH = True
                        End Select

                    Case "42"

                        Select Case cBase(b).BaseUnitConfigurationType
                            Case BaseUnitConfiguration.Single_Open, _
                            BaseUnitConfiguration.Single_HingedDoor, _
                            BaseUnitConfiguration.Single_SlidingDoor, _
                            BaseUnitConfiguration.Double_SlidingDoor

                                BH = True
                        End Select

                    ' The wider group 48–72 lists double and triple configurations, together with
                    ' both sliding-door configurations.
                    Case "48", "60", "72"
                        Select Case cBase(b).BaseUnitConfigurationType
                            Case BaseUnitConfiguration.Double_Open, _
                            BaseUnitConfiguration.Double_DrawerCombinations_Open_Lateral, _
                            BaseUnitConfiguration.Triple_DrawerCombinations_Open_Lateral_Open, _
                            BaseUnitConfiguration.Double_HingedDoor_Open, _
                            BaseUnitConfiguration.Triple_HingedDoor_Open_HingedDoor_Open, _
                            BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_Open_HingedDoor, _
                            BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor, _
                            BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_LateralFile_HingedDoor, _
                            BaseUnitConfiguration.Single_SlidingDoor, _
                            BaseUnitConfiguration.Double_SlidingDoor

                                BH = True
                        End Select
                End Select

            ' One_One_Half_High also accepts the box-based drawer and hinged-door combinations,
            ' including the triple hinged-door/drawer configurations.
            Case BaseUnitHeight.One_One_Half_High
                Select Case W
                    Case "24", "30", "36"
                        Select Case cBase(b).BaseUnitConfigurationType
                            Case BaseUnitConfiguration.Single_Open, _
                            BaseUnitConfiguration.Single_OpenStoragewithdrawer_BoxOpen, _
                            BaseUnitConfiguration.Single_OpenStorageWithdrawer_OpenLateral, _
                            BaseUnitConfiguration.Single_DrawerCombinations_BoxLateral, _
                            BaseUnitConfiguration.Single_HingedDoor, _
                            BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor, _
                            BaseUnitConfiguration.Single_HingedDoorDrawerCombination_DrawerHingedDoor, _
                            BaseUnitConfiguration.Single_SlidingDoor, _
                            BaseUnitConfiguration.Double_SlidingDoor

                                BH = True
                        End Select
                    Case "42"
                        Select Case cBase(b).BaseUnitConfigurationType
                            Case BaseUnitConfiguration.Single_Open, _
                            BaseUnitConfiguration.Single_HingedDoor, _
                            BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor, _
                            BaseUnitConfiguration.Single_SlidingDoor, _
                            BaseUnitConfiguration.Double_SlidingDoor

                                BH = True
                        End Select

                    Case "48", "60", "72"
                        Select Case cBase(b).BaseUnitConfigurationType
                            Case BaseUnitConfiguration.Double_Open, _
                            BaseUnitConfiguration.Double_OpenStoragewithdrawer_BoxOpen_Open, _
                            BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenLateral_Open, _
                            BaseUnitConfiguration.Double_DrawerCombinations_BoxLateral_Open, _
                            BaseUnitConfiguration.Triple_DrawerCombinations_Open_BoxLateral_Open, _
                            BaseUnitConfiguration.Double_HingedDoor_Open, _
                            BaseUnitConfiguration.Triple_HingedDoor_Open_HingedDoor_Open, _
                            BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_Open_HingedDoor, _
                            BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor, _
                            BaseUnitConfiguration.Double_HingedDoorOpenStorage_OpenHingedDoor_Open, _
                            BaseUnitConfiguration.Double_HingedDoorDrawerCombination_BoxHingedDoor_Open, _
                            BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_Open_BoxHingedDoor_Open, _
                            BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxHingedDoor_HingedDoor, _
                            BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxLateral_HingedDoor, _
                            BaseUnitConfiguration.Single_SlidingDoor, _
                            BaseUnitConfiguration.Double_SlidingDoor

                                BH = True
                        End Select
                End Select

            ' The Two_High 48–72 list contains no Triple configuration. This matches
            ' cboBaseUnitType_TextChanged, which disables optTwo for the triple types.
            Case BaseUnitHeight.Two_High
                Select Case W
                    Case "24", "30", "36"
                        Select Case cBase(b).BaseUnitConfigurationType
                            Case BaseUnitConfiguration.Single_Open, _
                            BaseUnitConfiguration.Single_OpenStoragewithdrawer_BoxOpen, _
                            BaseUnitConfiguration.Single_OpenStorageWithdrawer_OpenLateral, _
                            BaseUnitConfiguration.Single_OpenStoragewithdrawer_OpenBoxLateral, _
                            BaseUnitConfiguration.Single_DrawerCombinations_LateralLateral, _
                            BaseUnitConfiguration.Single_HingedDoor, _
                            BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor, _
                            BaseUnitConfiguration.Single_HingedDoorDrawerCombination_DrawerHingedDoor, _
                            BaseUnitConfiguration.Single_SlidingDoor, _
                            BaseUnitConfiguration.Double_SlidingDoor

                                BH = True
                        End Select
                    Case "42"
                        Select Case cBase(b).BaseUnitConfigurationType
                            Case BaseUnitConfiguration.Single_Open, _
                            BaseUnitConfiguration.Single_HingedDoor, _
                            BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor, _
                            BaseUnitConfiguration.Single_SlidingDoor, _
                            BaseUnitConfiguration.Double_SlidingDoor

                                BH = True
                        End Select
                    Case "48", "60", "72"
                        Select Case cBase(b).BaseUnitConfigurationType
                            Case BaseUnitConfiguration.Double_Open, _
                            BaseUnitConfiguration.Double_OpenStoragewithdrawer_BoxOpen_Open, _
                            BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenLateral_Open, _
                            BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenBoxLateral_Open, _
                            BaseUnitConfiguration.Double_DrawerCombinations_LateralLateral_Open, _
                            BaseUnitConfiguration.Double_HingedDoor_Open, _
                            BaseUnitConfiguration.Double_HingedDoorOpenStorage_OpenHingedDoor_Open, _
                            BaseUnitConfiguration.Double_HingedDoorDrawerCombination_BoxHingedDoor_Open, _
                            BaseUnitConfiguration.Single_SlidingDoor, _
                            BaseUnitConfiguration.Double_SlidingDoor

                                BH = True
                        End Select
                End Select
        End Select

        ' The message is raised here, so callers only need to check the return value.
        If Not BH Then
            MsgBox("The selected height is not available for this base unit.", MsgBoxStyle.Information, "Base Unit Height")
        End If
        Return BH
    End Function

    ''' <summary>
    ''' Disabling the width combo blanks its text, which makes cboWidth_TextChanged restore its
    ''' remembered value.
    ''' </summary>
    Private Sub cboWidth_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboWidth.EnabledChanged
        If Not cboWidth.Enabled Then cboWidth.Text = ""
    End Sub

    ''' <summary>
    ''' The Static initializer runs only on the first call, so _curCBOBasewidth keeps the text seen
    ''' then and never updates after that.
    ''' </summary>
    Private Sub cboWidth_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboWidth.TextChanged
        Static _curCBOBasewidth As String = cboWidth.Text

        ' Empty text, for example after the combo is disabled, is replaced with that first
        ' remembered width.
        If cboWidth.Text = "" Then
            cboWidth.Text = _curCBOBasewidth
        End If

        If cboWidth.Text <> "" Then
            ' A non-empty width is converted into NewBaseUnitWidth, which the sliding-door handler
            ' tests, and the type list is rebuilt for the current height.
            NewBaseUnitWidth = ConvertStorageWidth_Str_BW(cboWidth.Text)
            Call SetBaseUnitTypeConfiguration(NewBaseUnitHigh)
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires on the button that becomes unchecked. The Checked test makes sure
    ''' only the newly selected height is stored and rebuilt.
    ''' </summary>
    Private Sub optOne_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optOne.CheckedChanged
        If optOne.Checked Then
            NewBaseUnitHigh = BaseUnitHeight.One_High
            Call SetBaseUnitTypeConfiguration(NewBaseUnitHigh)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the one-and-a-half height: only the checked button updates NewBaseUnitHigh.
    ''' </summary>
    Private Sub optOneOneHalf_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optOneOneHalf.CheckedChanged
        If optOneOneHalf.Checked Then
            NewBaseUnitHigh = BaseUnitHeight.One_One_Half_High
            Call SetBaseUnitTypeConfiguration(NewBaseUnitHigh)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the two-high height.
    ''' </summary>
    Private Sub optTwo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optTwo.CheckedChanged
        If optTwo.Checked Then
            NewBaseUnitHigh = BaseUnitHeight.Two_High
            Call SetBaseUnitTypeConfiguration(NewBaseUnitHigh)
        End If
    End Sub

    ''' <summary>
    ''' Disabling the type combo empties both its items and its text. The text change then runs
    ''' cboBaseUnitType_TextChanged.
    ''' </summary>
    Private Sub cboBaseUnitType_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBaseUnitType.EnabledChanged
        If Not cboBaseUnitType.Enabled Then
            cboBaseUnitType.Items.Clear()
            cboBaseUnitType.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' As with the width combo, the Static holds the text from the first call only, and empty text
    ''' is restored from it.
    ''' </summary>
    Private Sub cboBaseUnitType_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBaseUnitType.TextChanged
        Static _CurCBOBaseUnitType As String = cboBaseUnitType.Text

        ' After restoring the type, the Two High option is turned back on.
        If cboBaseUnitType.Text = "" Then
            cboBaseUnitType.Text = _CurCBOBaseUnitType
            optTwo.Enabled = True
        Else

            ' The four triple types cannot be two high, so the Two High option is disabled for
            ' them. This matches the Two_High lists in BaseUnitHeightOK.
            If cboBaseUnitType.Text = "Sliding Door - Triple" Or _
            cboBaseUnitType.Text = "Hinged Door - Drawer Combination - Triple" Or _
            cboBaseUnitType.Text = "Hinged Door - Triple" Or _
            cboBaseUnitType.Text = "Drawer Combinations - Triple" Then
                optTwo.Enabled = False
            Else
                optTwo.Enabled = True
            End If

        End If

        ' The type page is refreshed on every text change, including a restore.
        Call SetBaseUnitTypePage()

    End Sub

    Private Sub frmStorageBuilder_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' This is set on every activation from the Always On Top option read in
        ' GetPanelSettings.
        Me.TopMost = boolAlwaysOnTop
    End Sub

    ''' <summary>
    ''' Runs only when FormClosing did not cancel. CloseBuilder runs first, then ClearAll.
    ''' </summary>
    Private Sub frmBuilder_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call CloseBuilder()
        Call ClearAll()
    End Sub

    ''' <summary>
    ''' Marks the builder as closed and stores StorageTypeName in the INI file under "Current
    ''' Selected Type". It also drops the cursors and stops Timer1.
    ''' </summary>
    Private Sub CloseBuilder()
        PanelBuilderClosed = True
        Preview = False
        cmm.INI_Write(iniFileName, "Current Selected Type", StorageTypeName, strPathINI)
        cCursors = Nothing
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Closing is cancelled only when PromptForSaving returns True, which happens when the user
    ''' chooses Cancel.
    ''' </summary>
    Private Sub frmBuilder_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If PromptForSaving() Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Returns True to keep the form open. With no unsaved change it returns False without asking.
    ''' No clears typeChanged and returns False. Yes tries to save and returns False even if
    ''' SaveFiles fails.
    ''' </summary>
    Private Function PromptForSaving() As Boolean
        Dim answ As MsgBoxResult
        If typeChanged Then
            ' An empty name is shown as "Untitled" in the prompt and then reset to empty. An empty
            ' name later sends Yes to SaveAs; a named type goes to SaveFiles instead.
            If (StorageTypeName = "") Then
                StorageTypeName = "Untitled"
            End If
            answ = MsgBox("Do you want to save changes to " & _
            Chr(34) & StorageTypeName & Chr(34) & " ?", _
            MsgBoxStyle.YesNoCancel + MsgBoxStyle.Exclamation + _
            MsgBoxStyle.DefaultButton1, Nothing)

            ' Any name equal to "Untitled" is emptied here, so such a type takes the SaveAs path.
            If (StorageTypeName = "Untitled") Then
                StorageTypeName = ""
            End If

            If answ = MsgBoxResult.Cancel Then
                Return True
            ElseIf answ = MsgBoxResult.No Then
                typeChanged = False
                Return False
            Else
                If (StorageTypeName = "") Then
                    Call SaveAs()
                Else
                    If Not SaveFiles() Then
                        StatusHelptext.Text = "File is not Saved"
                    Else
                        StatusHelptext.Text = "File is Saved"
                    End If
                End If
                ' After a save attempt the form is allowed to close, whatever the result. The
                ' status text is the only report of failure.
                Return False
            End If

        End If
        Return False
    End Function

    ''' <summary>
    ''' Reads five options from the "Options" section of the INI file and applies each one right
    ''' after reading it. Show Top View defaults to False; the other four default to True.
    ''' </summary>
    Private Sub GetPanelSettings()

        boolAlwaysOnTop = cmm.ConvertStrToBool( _
        cmm.INI_Read("Options", "Always On Top", strPathINI, "True"))
        Call AllWaysOnTop()
        boolViewStatusBar = cmm.ConvertStrToBool( _
        cmm.INI_Read("Options", "Status Bar", strPathINI, "True"))
        Call ViewStatusbar()
        boolCatalogView = cmm.ConvertStrToBool( _
        cmm.INI_Read("Options", "Catalog View", strPathINI, "True"))
        Call ViewCatalog()
        boolViewTips = cmm.ConvertStrToBool( _
        cmm.INI_Read("Options", "Show Tip", strPathINI, "True"))
        Call ShowTips()
        boolShowTopView = cmm.ConvertStrToBool( _
        cmm.INI_Read("Options", "Show Top View", strPathINI, "False"))
        Call ShowTopView()
    End Sub

    ''' <summary>
    ''' Returns a fixed 771 x 724 size on every call.
    ''' </summary>
    Private Function DesignRoomSize() As Size
        Dim s As New Size(771, 724)
        Return (s)
    End Function

#End Region

End Class
