' Turns clicks on the base-unit picture controls of the builder form into placement requests, and
' keeps the base-unit type combo and its configuration pages in step with the chosen height and
' width. Each MouseDown handler reacts only to the left button. It reads the control's Tag as a
' height code and may read the tail of the control's name for an open-box side or a hinged door
' height, then passes everything through PlaceNewBaseUnit to PlaceBaseUnit.
' SetBaseUnitTypeConfiguration rebuilds the type list through cboBaseUnitType_AddItem and restores
' the previous choice, and SetBaseUnitTypePage raises the configuration page whose first tab
' caption matches that choice. State shared with the rest of the form includes NewBaseUnit,
' NewBaseUnitWidth, Wait, the two side base counts and workingOnLocation.
Imports DRATAREN.cStorage
Imports DRATAREN.mDeclare

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    '---------------------------------------------------------------------------------------
    ' Procedure : PlaceNewBaseUnit
    ' DateTime  : 2/10/2008 09:14
    '---------------------------------------------------------------------------------------
    Private Sub PlaceNewBaseUnit(ByVal bt As BaseUnitConfiguration, ByVal sw As StorageWidthType, ByVal I As String, _
                         ByVal e As System.Windows.Forms.MouseEventArgs, Optional ByVal OL As OpenBoxLocation = OpenBoxLocation.NA, _
                         Optional ByVal DH As HingedDoorHeight = HingedDoorHeight.NA, Optional ByVal PL As SlidingDoorProud = SlidingDoorProud.NA)
        ' In the back-to-back model, the back side is closed once side one has no more base units
        ' than side two. For example, with three units on each side and side two being worked on,
        ' the user gets a message and nothing is placed.
        If AppPlanningModel = PlanningModel.BackToBack Then
            If sideOnebaseCount <= sideTwobaseCount Then
                If workingOnLocation = StorageLocations.SideTwo Then
                    MsgBox("Back side finished.", MsgBoxStyle.Information, "Beside Storage Back Side")
                    ' Returning here leaves NewBaseUnit unchanged, so a blocked click does not
                    ' mark a new unit.
                    Exit Sub
                End If
            End If
        End If
        ' NewBaseUnit is raised before the height code is checked. A Tag other than "1", "2" or
        ' "3" still sets it, but then no PlaceBaseUnit call follows.
        NewBaseUnit = True
        Select Case I
            Case "1"
                PlaceBaseUnit(bt, BaseUnitHeight.One_High, sw, OL, DH, PL, e, AppPlanningModel)
            Case "2"
                PlaceBaseUnit(bt, BaseUnitHeight.One_One_Half_High, sw, OL, DH, PL, e, AppPlanningModel)
            Case "3"
                PlaceBaseUnit(bt, BaseUnitHeight.Two_High, sw, OL, DH, PL, e, AppPlanningModel)
        End Select
    End Sub

    ''' <summary>
    ''' Builds the list of base-unit types allowed for one height and one width, and brings that
    ''' height's picture pages to the front. w is compared as text, so it must match a listed width
    ''' exactly; for example "24" matches but "24.0" does not, and an unlisted width leaves the list
    ''' empty.
    ''' </summary>
    Private Sub cboBaseUnitType_AddItem(ByVal BaseUnitHeight As BaseUnitHeight, ByVal w As String)
        Dim x As Integer
        Dim ix As Integer
        Dim y As Integer
        With cboBaseUnitType
            .Enabled = True
            ' Clearing the items and blanking the text keeps entries from a previous height or
            ' width from surviving the rebuild.
            .Items.Clear()
            .Text = ""
            Select Case BaseUnitHeight
                Case cStorage.BaseUnitHeight.One_High
                    Select Case w
                        ' Widths 24 to 36 offer single-width types plus the double sliding door.
                        Case "24", "30", "36"
                            .Items.AddRange(New Object() {DRATAREN.mBaseUnit.Open_Single, DRATAREN.mBaseUnit.Drawer_Combinations_Single, _
                                                  DRATAREN.mBaseUnit.Hinged_Door_Single, _
                                                  DRATAREN.mBaseUnit.Sliding_Door_Single, _
                                                  DRATAREN.mBaseUnit.Sliding_Door_Double})
                        ' Width 42 offers no drawer combinations, only open, hinged-door and
                        ' sliding-door types.
                        Case "42"
                            .Items.AddRange(New Object() {DRATAREN.mBaseUnit.Open_Single, DRATAREN.mBaseUnit.Hinged_Door_Single, _
                                                  DRATAREN.mBaseUnit.Sliding_Door_Single, _
                                                  DRATAREN.mBaseUnit.Sliding_Door_Double})
                        ' Widths 48 to 72 offer the double and triple layouts, with single and
                        ' double sliding doors kept available.
                        Case "48", "60", "72"
                            .Items.AddRange(New Object() {DRATAREN.mBaseUnit.Open_Double, DRATAREN.mBaseUnit.Drawer_Combinations_Double, DRATAREN.mBaseUnit.Drawer_Combinations_Triple, _
                                                DRATAREN.mBaseUnit.Hinged_Door_Double, DRATAREN.mBaseUnit.Hinged_Door_Triple, DRATAREN.mBaseUnit.Hinged_Door_Drawer_Combination_Triple, _
                                                DRATAREN.mBaseUnit.Sliding_Door_Single, DRATAREN.mBaseUnit.Sliding_Door_Double, DRATAREN.mBaseUnit.Sliding_Door_Triple})
                    End Select
                    ' Each page in the one-high array is brought to the front in index order, so
                    ' the last page of the array ends up on top of the stack.
                    For y = LBound(BaseUnitOneHighPage) To UBound(BaseUnitOneHighPage)
                        BaseUnitOneHighPage(y).BringToFront()
                    Next
                Case cStorage.BaseUnitHeight.One_One_Half_High
                    Select Case w
                        ' Heights of one and a half gain the open-storage-with-drawer, hinged-door
                        ' open-storage and hinged-door drawer-combination types that one-high
                        ' units lack.
                        Case "24", "30", "36"
                            .Items.AddRange(New Object() {DRATAREN.mBaseUnit.Open_Single, DRATAREN.mBaseUnit.Open_Storage_with_a_Drawer_Single, DRATAREN.mBaseUnit.Drawer_Combinations_Single, _
                                                  DRATAREN.mBaseUnit.Hinged_Door_Single, DRATAREN.mBaseUnit.Hinged_Door_Open_Storage_Unit_Single, _
                                                  DRATAREN.mBaseUnit.Hinged_Door_Drawer_Combination_Single, DRATAREN.mBaseUnit.Sliding_Door_Single, DRATAREN.mBaseUnit.Sliding_Door_Double})
                        Case "42"
                            .Items.AddRange(New Object() {DRATAREN.mBaseUnit.Open_Single, DRATAREN.mBaseUnit.Hinged_Door_Single, DRATAREN.mBaseUnit.Hinged_Door_Open_Storage_Unit_Single, _
                                                  DRATAREN.mBaseUnit.Sliding_Door_Single, DRATAREN.mBaseUnit.Sliding_Door_Double})
                        Case "48", "60", "72"
                            ' For the wide group at this height, both double and triple
                            ' hinged-door drawer combinations are offered, along with a triple
                            ' sliding door.
                            .Items.AddRange(New Object() {mBaseUnit.Open_Double, mBaseUnit.Open_Storage_with_a_Drawer_Double, mBaseUnit.Drawer_Combinations_Double, mBaseUnit.Drawer_Combinations_Triple, _
                                                  DRATAREN.mBaseUnit.Hinged_Door_Double, DRATAREN.mBaseUnit.Hinged_Door_Triple, DRATAREN.mBaseUnit.Hinged_Door_Open_Storage_Unit_Double, DRATAREN.mBaseUnit.Hinged_Door_Drawer_Combination_Double, DRATAREN.mBaseUnit.Hinged_Door_Drawer_Combination_Triple, _
                                                  DRATAREN.mBaseUnit.Sliding_Door_Single, DRATAREN.mBaseUnit.Sliding_Door_Double, DRATAREN.mBaseUnit.Sliding_Door_Triple})
                    End Select
                    ' Raises every page of the one-and-a-half-high array, in the same way as the
                    ' one-high loop above.
                    For x = LBound(BaseUnitOneAndOneHalfHighPage) To UBound(BaseUnitOneAndOneHalfHighPage)
                        BaseUnitOneAndOneHalfHighPage(x).BringToFront()
                    Next
                Case cStorage.BaseUnitHeight.Two_High
                    Select Case w
                        Case "24", "30", "36"
                            .Items.AddRange(New Object() {DRATAREN.mBaseUnit.Open_Single, DRATAREN.mBaseUnit.Open_Storage_with_a_Drawer_Single, DRATAREN.mBaseUnit.Drawer_Combinations_Single, _
                                                  DRATAREN.mBaseUnit.Hinged_Door_Single, DRATAREN.mBaseUnit.Hinged_Door_Open_Storage_Unit_Single, _
                                                  DRATAREN.mBaseUnit.Hinged_Door_Drawer_Combination_Single, DRATAREN.mBaseUnit.Sliding_Door_Single, DRATAREN.mBaseUnit.Sliding_Door_Double})
                        Case "42"
                            .Items.AddRange(New Object() {DRATAREN.mBaseUnit.Open_Single, DRATAREN.mBaseUnit.Hinged_Door_Single, DRATAREN.mBaseUnit.Hinged_Door_Open_Storage_Unit_Single, _
                                                  DRATAREN.mBaseUnit.Sliding_Door_Single, DRATAREN.mBaseUnit.Sliding_Door_Double})
                        ' At two high, the wide group lists no triple types: no triple drawer
                        ' combination, no triple hinged door and no triple sliding door.
                        Case "48", "60", "72"
                            .Items.AddRange(New Object() {DRATAREN.mBaseUnit.Open_Double, DRATAREN.mBaseUnit.Open_Storage_with_a_Drawer_Double, DRATAREN.mBaseUnit.Drawer_Combinations_Double, _
                                                  DRATAREN.mBaseUnit.Hinged_Door_Double, DRATAREN.mBaseUnit.Hinged_Door_Open_Storage_Unit_Double, DRATAREN.mBaseUnit.Hinged_Door_Drawer_Combination_Double, _
                                                  DRATAREN.mBaseUnit.Sliding_Door_Single, DRATAREN.mBaseUnit.Sliding_Door_Double})
                    End Select
                    ' Raises every page of the two-high array.
                    For ix = LBound(BaseUnitTwoHighPage) To UBound(BaseUnitTwoHighPage)
                        BaseUnitTwoHighPage(ix).BringToFront()
                    Next
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Refreshes the type list for a new height while keeping the user's current type when the new
    ''' list still contains it.
    ''' </summary>
    Private Sub SetBaseUnitTypeConfiguration(ByVal BaseUnitHigh As BaseUnitHeight)
        Dim y As Integer
        Dim x As Integer
        Dim w As Integer
        Dim BaseUnitType As String
        With cboWidth
            ' The first time through, the width combo is enabled and seeded with "24" so that
            ' cboBaseUnitType_AddItem receives a width it recognises.
            If .Enabled = False Then
                .Enabled = True
                .Text = "24"
            End If
            ' The current type text is saved before cboBaseUnitType_AddItem clears the combo,
            ' because clearing would lose it.
            BaseUnitType = cboBaseUnitType.Text
            cboBaseUnitType_AddItem(BaseUnitHigh, .Text)
            y = -1
            ' Scans every item and keeps the index of the last one whose text equals the saved
            ' type. y stays -1 when nothing matches.
            For w = 0 To cboBaseUnitType.Items.Count - 1
                If BaseUnitType = cboBaseUnitType.Items(w).ToString Then
                    y = w
                End If
            Next
            ' With no match, the first item is selected. This needs a non-empty list, which every
            ' width accepted by cboBaseUnitType_AddItem provides. For example, switching to width
            ' 42 while a drawer combination is chosen falls back to the first 42 entry,
            ' Open_Single.
            If y = -1 Then
                cboBaseUnitType.SelectedIndex = 0
            Else
                cboBaseUnitType.SelectedIndex = y
            End If
        End With
    End Sub

    ''' <summary>
    ''' Shows the configuration page that belongs to the type chosen in cboBaseUnitType.
    ''' </summary>
    Private Sub SetBaseUnitTypePage()
        Dim x As Integer
        Try
            ' While Wait is set the pages are left untouched, so callers can change the combos in
            ' bulk without the pages flickering.
            If Wait = True Then Exit Sub
            ' Walks a fixed 18 pages, indexes 0 to 17, so BaseUnitConfigurationTypePage must hold
            ' at least that many entries.
            For x = 0 To 17
                ' An empty type disables every page. A non-empty type only enables and raises
                ' pages whose first tab caption matches it, and pages that do not match keep their
                ' current Enabled state.
                If cboBaseUnitType.Text = "" Then
                    BaseUnitConfigurationTypePage(x).Enabled = False
                ElseIf BaseUnitConfigurationTypePage(x).TabPages(0).Text = cboBaseUnitType.Text Then
                    BaseUnitConfigurationTypePage(x).Enabled = True
                    BaseUnitConfigurationTypePage(x).BringToFront()
                End If
            Next
        Catch ex As System.Exception
            ' Any error, such as an index beyond the array, is reported in a message box with its
            ' full text, and the method then returns.
            MsgBox(ex.ToString & ex.Message)
            Return
        End Try
    End Sub

    ''' <summary>
    ''' The last character of the control name gives the open-box side:
    ''' "DoubleOpenStorageWithDrawer_BO_3L" yields "L", which maps to Left. The Tag supplies the
    ''' height code.
    ''' </summary>
    Private Sub DoubleOpenStorageWithDrawer_BO_3L_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DoubleOpenStorageWithDrawer_BO_3L.MouseDown, DoubleOpenStorageWithDrawer_BO_2L.MouseDown, DoubleOpenStorageWithDrawer_BO_3R.MouseDown, DoubleOpenStorageWithDrawer_BO_2R.MouseDown
        If e.Button <> System.Windows.Forms.MouseButtons.Left Then Exit Sub
        Dim s As String = CType(sender, Control).Name
        s = s.Substring(s.Length - 1, 1)
        Dim ol As OpenBoxLocation = theOpenBoxLocation(s)
        PlaceNewBaseUnit(BaseUnitConfiguration.Double_OpenStoragewithdrawer_BoxOpen_Open, StorageWidthType.SW_Double, CType(sender, Control).Tag.ToString.Trim, e, ol)
    End Sub

    ''' <summary>
    ''' Same side parsing as above. For example, "DoubleOpenStorageWithDrawer_OLO_2R" yields "R",
    ''' which maps to Right, and the unit is placed as a double-width open-lateral-open layout.
    ''' </summary>
    Private Sub DoubleOpenStorageWithDrawer_OLO_2L_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DoubleOpenStorageWithDrawer_OLO_2L.MouseDown, DoubleOpenStorageWithDrawer_OLO_2R.MouseDown, DoubleOpenStorageWithDrawer_OLO_3L.MouseDown, DoubleOpenStorageWithDrawer_OLO_3R.MouseDown
        If e.Button <> System.Windows.Forms.MouseButtons.Left Then Exit Sub
        Dim s As String = CType(sender, Control).Name
        s = s.Substring(s.Length - 1, 1)
        Dim ol As OpenBoxLocation = theOpenBoxLocation(s)
        PlaceNewBaseUnit(BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenLateral_Open, StorageWidthType.SW_Double, CType(sender, Control).Tag.ToString.Trim, e, ol)
    End Sub

    ''' <summary>
    ''' Only the third-row controls are wired here. The L or R suffix again selects the open-box
    ''' side.
    ''' </summary>
    Private Sub DoubleOpenStorageWithDrawer_OBL_3R_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DoubleOpenStorageWithDrawer_OBL_3L.MouseDown, DoubleOpenStorageWithDrawer_OBL_3R.MouseDown
        If e.Button <> System.Windows.Forms.MouseButtons.Left Then Exit Sub
        Dim s As String = CType(sender, Control).Name
        s = s.Substring(s.Length - 1, 1)
        Dim ol As OpenBoxLocation = theOpenBoxLocation(s)
        PlaceNewBaseUnit(BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenBoxLateral_Open, StorageWidthType.SW_Double, CType(sender, Control).Tag.ToString.Trim, e, ol)
    End Sub

    ''' <summary>
    ''' The suffix of "DoubleDrawerCombination_LLO_3L" or "_3R" selects the side for the
    ''' lateral-lateral-open double drawer combination.
    ''' </summary>
    Private Sub DoubleDrawerCombination_LLO_3L_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DoubleDrawerCombination_LLO_3L.MouseDown, DoubleDrawerCombination_LLO_3R.MouseDown
        If e.Button <> System.Windows.Forms.MouseButtons.Left Then Exit Sub
        Dim s As String = CType(sender, Control).Name
        s = s.Substring(s.Length - 1, 1)
        Dim ol As OpenBoxLocation = theOpenBoxLocation(s)
        PlaceNewBaseUnit(BaseUnitConfiguration.Double_DrawerCombinations_LateralLateral_Open, StorageWidthType.SW_Double, CType(sender, Control).Tag.ToString.Trim, e, ol)
    End Sub

    ''' <summary>
    ''' Suffix L or R selects the side for the open-lateral double drawer combination.
    ''' </summary>
    Private Sub DoubleDrawerCombination_OLO_1L_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DoubleDrawerCombination_OLO_1L.MouseDown, DoubleDrawerCombination_OLO_1R.MouseDown
        If e.Button <> System.Windows.Forms.MouseButtons.Left Then Exit Sub
        Dim s As String = CType(sender, Control).Name
        s = s.Substring(s.Length - 1, 1)
        Dim ol As OpenBoxLocation = theOpenBoxLocation(s)
        PlaceNewBaseUnit(BaseUnitConfiguration.Double_DrawerCombinations_Open_Lateral, StorageWidthType.SW_Double, CType(sender, Control).Tag.ToString.Trim, e, ol)
    End Sub

    ''' <summary>
    ''' Suffix L or R selects the side for the box-lateral-open double drawer combination.
    ''' </summary>
    Private Sub DoubleDrawerCombination_BLO_2L_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DoubleDrawerCombination_BLO_2L.MouseDown, DoubleDrawerCombination_BLO_2R.MouseDown
        If e.Button <> System.Windows.Forms.MouseButtons.Left Then Exit Sub
        Dim s As String = CType(sender, Control).Name
        s = s.Substring(s.Length - 1, 1)
        Dim ol As OpenBoxLocation = theOpenBoxLocation(s)
        PlaceNewBaseUnit(BaseUnitConfiguration.Double_DrawerCombinations_BoxLateral_Open, StorageWidthType.SW_Double, CType(sender, Control).Tag.ToString.Trim, e, ol)
    End Sub

    ''' <summary>
    ''' The door height comes from the last two characters of the name. "SingleHingedDoor_3__D18"
    ''' gives "18", which maps to H_18. "SingleHingedDoor_1_D12" gives "12", which maps to H_12.
    ''' "SingleHingedDoor_2" gives "_2", which falls through to H_12.
    ''' </summary>
    Private Sub SingleHingedDoor_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SingleHingedDoor_3__D18.MouseDown, SingleHingedDoor_2.MouseDown, SingleHingedDoor_1_D12.MouseDown
        If e.Button <> System.Windows.Forms.MouseButtons.Left Then Exit Sub
        Dim s As String = CType(sender, Control).Name
        s = s.Substring(s.Length - 2, 2)
        Dim hdh As HingedDoorHeight = theHingedDoorHeight(s)
        ' The empty argument leaves OL at its NA default while the door height is passed in
        ' position.
        PlaceNewBaseUnit(BaseUnitConfiguration.Single_HingedDoor, StorageWidthType.SW_Single, CType(sender, Control).Tag.ToString.Trim, e, , hdh)
    End Sub

    ''' <summary>
    ''' The handler fixes the open side to Left, and the name only supplies the door height. For
    ''' example, "DoubleHingedDoorOpenStorage_ODO_L_18" gives "18", which maps to H_18.
    ''' </summary>
    Private Sub DoubleHingedDoorOpenStorage_ODO_L_12_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DoubleHingedDoorOpenStorage_ODO_2L_12.MouseDown, DoubleHingedDoorOpenStorage_ODO_L_12.MouseDown, DoubleHingedDoorOpenStorage_ODO_L_18.MouseDown
        If e.Button <> System.Windows.Forms.MouseButtons.Left Then Exit Sub
        Dim s As String = CType(sender, Control).Name
        s = s.Substring(s.Length - 2, 2)
        Dim hdh As HingedDoorHeight = theHingedDoorHeight(s)
        PlaceNewBaseUnit(BaseUnitConfiguration.Double_HingedDoorOpenStorage_OpenHingedDoor_Open, StorageWidthType.SW_Double, CType(sender, Control).Tag.ToString.Trim, e, OpenBoxLocation.Left, hdh)
    End Sub

    ''' <summary>
    ''' The right-side counterpart of the previous handler: the side is fixed to Right and the
    ''' height comes from the name suffix.
    ''' </summary>
    Private Sub DoubleHingedDoorOpenStorage_ODO_R_12_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DoubleHingedDoorOpenStorage_ODO_2R_12.MouseDown, DoubleHingedDoorOpenStorage_ODO_R_12.MouseDown, DoubleHingedDoorOpenStorage_ODO_R_18.MouseDown
        If e.Button <> System.Windows.Forms.MouseButtons.Left Then Exit Sub
        Dim s As String = CType(sender, Control).Name
        s = s.Substring(s.Length - 2, 2)
        Dim hdh As HingedDoorHeight = theHingedDoorHeight(s)
        PlaceNewBaseUnit(BaseUnitConfiguration.Double_HingedDoorOpenStorage_OpenHingedDoor_Open, StorageWidthType.SW_Double, CType(sender, Control).Tag.ToString.Trim, e, OpenBoxLocation.Right, hdh)
    End Sub

    ''' <summary>
    ''' The suffixes "12" and "18" pick the door height for the single drawer-over-hinged-door unit.
    ''' </summary>
    Private Sub SingleHingedDoorDrawerCombination_BD_12_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SingleHingedDoorDrawerCombination_BD_12.MouseDown, SingleHingedDoorDrawerCombination_BD_18.MouseDown
        If e.Button <> System.Windows.Forms.MouseButtons.Left Then Exit Sub
        Dim s As String = CType(sender, Control).Name
        s = s.Substring(s.Length - 2, 2)
        Dim hdh As HingedDoorHeight = theHingedDoorHeight(s)
        PlaceNewBaseUnit(BaseUnitConfiguration.Single_HingedDoorDrawerCombination_DrawerHingedDoor, StorageWidthType.SW_Single, CType(sender, Control).Tag.ToString.Trim, e, , hdh)
    End Sub

    ''' <summary>
    ''' Triple-width layouts with no name parsing. OL, DH and PL keep their NA defaults.
    ''' </summary>
    Private Sub BT_OpenStorage_BoxLateral_OpenStorage_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BT_OpenStorage_BoxLateral_OpenStorage.MouseDown
        If e.Button <> System.Windows.Forms.MouseButtons.Left Then Exit Sub
        PlaceNewBaseUnit(BaseUnitConfiguration.Triple_DrawerCombinations_Open_BoxLateral_Open, StorageWidthType.SW_Triple, CType(sender, Control).Tag.ToString.Trim, e)
    End Sub

    Private Sub BT_OpenStorage_Lateral_OpenStorage_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BT_OpenStorage_Lateral_OpenStorage.MouseDown
        If e.Button <> System.Windows.Forms.MouseButtons.Left Then Exit Sub
        PlaceNewBaseUnit(BaseUnitConfiguration.Triple_DrawerCombinations_Open_Lateral_Open, StorageWidthType.SW_Triple, CType(sender, Control).Tag.ToString.Trim, e)
    End Sub

    ''' <summary>
    ''' The side is fixed to Left. "DoubleHingedDoor_DrawerCombination_BDO_L3_D18" ends in "18",
    ''' which maps to H_18, and "_L2_D12" maps to H_12.
    ''' </summary>
    Private Sub DoubleHingedDoor_DrawerCombination_BDO_L_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DoubleHingedDoor_DrawerCombination_BDO_L3_D18.MouseDown, DoubleHingedDoor_DrawerCombination_BDO_L2_D12.MouseDown
        If e.Button <> System.Windows.Forms.MouseButtons.Left Then Exit Sub
        Dim s As String = CType(sender, Control).Name
        s = s.Substring(s.Length - 2, 2)
        Dim hdh As HingedDoorHeight = theHingedDoorHeight(s)
        PlaceNewBaseUnit(BaseUnitConfiguration.Double_HingedDoorDrawerCombination_BoxHingedDoor_Open, StorageWidthType.SW_Double, CType(sender, Control).Tag.ToString.Trim, e, OpenBoxLocation.Left, hdh)
    End Sub

    ''' <summary>
    ''' The right-side counterpart: the side is fixed to Right and the height comes from the last
    ''' two characters of the name.
    ''' </summary>
    Private Sub DoubleHingedDoor_DrawerCombination_BDO_R_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DoubleHingedDoor_DrawerCombination_BDO_R2_D12.MouseDown, DoubleHingedDoor_DrawerCombination_BDO_R3_D18.MouseDown
        If e.Button <> System.Windows.Forms.MouseButtons.Left Then Exit Sub
        Dim s As String = CType(sender, Control).Name
        s = s.Substring(s.Length - 2, 2)
        Dim hdh As HingedDoorHeight = theHingedDoorHeight(s)
        PlaceNewBaseUnit(BaseUnitConfiguration.Double_HingedDoorDrawerCombination_BoxHingedDoor_Open, StorageWidthType.SW_Double, CType(sender, Control).Tag.ToString.Trim, e, OpenBoxLocation.Right, hdh)
    End Sub

    ''' <summary>
    ''' The storage width depends on the pending unit width. At 240 or more the single sliding door
    ''' is placed as double width, and below 240 as single width. The named argument PL sets the
    ''' proud side to Left and leaves OL and DH at NA.
    ''' </summary>
    Private Sub SingleSlidingDoor_L1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SingleSlidingDoor_L1.MouseDown, SingleSlidingDoor_L2.MouseDown, SingleSlidingDoor_L3.MouseDown
        If e.Button <> System.Windows.Forms.MouseButtons.Left Then Exit Sub
        If NewBaseUnitWidth >= 240 Then
            PlaceNewBaseUnit(BaseUnitConfiguration.Single_SlidingDoor, StorageWidthType.SW_Double, CType(sender, Control).Tag.ToString.Trim, e, PL:=SlidingDoorProud.Left)
        Else
            PlaceNewBaseUnit(BaseUnitConfiguration.Single_SlidingDoor, StorageWidthType.SW_Single, CType(sender, Control).Tag.ToString.Trim, e, PL:=SlidingDoorProud.Left)
        End If
    End Sub

    ''' <summary>
    ''' Same width rule as the left sliding door, with the proud side set to Right.
    ''' </summary>
    Private Sub SingleSlidingDoor_R1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SingleSlidingDoor_R1.MouseDown, SingleSlidingDoor_R2.MouseDown, SingleSlidingDoor_R3.MouseDown
        If e.Button <> System.Windows.Forms.MouseButtons.Left Then Exit Sub
        If NewBaseUnitWidth >= 240 Then
            PlaceNewBaseUnit(BaseUnitConfiguration.Single_SlidingDoor, StorageWidthType.SW_Double, CType(sender, Control).Tag.ToString.Trim, e, PL:=SlidingDoorProud.Right)
        Else
            PlaceNewBaseUnit(BaseUnitConfiguration.Single_SlidingDoor, StorageWidthType.SW_Single, CType(sender, Control).Tag.ToString.Trim, e, PL:=SlidingDoorProud.Right)
        End If
    End Sub

    ''' <summary>
    ''' Triple-width hinged-door layouts take only the height code from the Tag, with all options
    ''' left at NA.
    ''' </summary>
    Private Sub TripleHingedDoor_DDD1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TripleHingedDoor_DDD1.MouseDown, TripleHingedDoor_DDD2.MouseDown
        If e.Button <> System.Windows.Forms.MouseButtons.Left Then Exit Sub
        PlaceNewBaseUnit(BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor, StorageWidthType.SW_Triple, CType(sender, Control).Tag.ToString.Trim, e)
    End Sub

    Private Sub TripleHingedDoor_DOD1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TripleHingedDoor_DOD2.MouseDown, TripleHingedDoor_DOD1.MouseDown
        If e.Button <> System.Windows.Forms.MouseButtons.Left Then Exit Sub
        PlaceNewBaseUnit(BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_Open_HingedDoor, StorageWidthType.SW_Triple, CType(sender, Control).Tag.ToString.Trim, e)
    End Sub

    Private Sub TripleHingedDoor_ODO1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TripleHingedDoor_ODO2.MouseDown, TripleHingedDoor_ODO1.MouseDown
        If e.Button <> System.Windows.Forms.MouseButtons.Left Then Exit Sub
        PlaceNewBaseUnit(BaseUnitConfiguration.Triple_HingedDoor_Open_HingedDoor_Open, StorageWidthType.SW_Triple, CType(sender, Control).Tag.ToString.Trim, e)
    End Sub

    ''' <summary>
    ''' Maps a two-character name suffix to a hinged door height. Anything other than "12", "18" or
    ''' "24", for example "_2", defaults to H_12, so no click is rejected here.
    ''' </summary>
    Private Function theHingedDoorHeight(ByVal s As String) As HingedDoorHeight
        Select Case s
            Case "12"
                theHingedDoorHeight = HingedDoorHeight.H_12
            Case "18"
                theHingedDoorHeight = HingedDoorHeight.H_18
            Case "24"
                theHingedDoorHeight = HingedDoorHeight.H_24
            Case Else
                theHingedDoorHeight = HingedDoorHeight.H_12
        End Select
    End Function

    ''' <summary>
    ''' Maps a one-character name suffix to an open-box side. Any character other than "L" or "R"
    ''' defaults to Left.
    ''' </summary>
    Private Function theOpenBoxLocation(ByVal s As String) As OpenBoxLocation
        Select Case s
            Case "L"
                theOpenBoxLocation = OpenBoxLocation.Left
            Case "R"
                theOpenBoxLocation = OpenBoxLocation.Right
            Case Else
                theOpenBoxLocation = OpenBoxLocation.Left
        End Select
    End Function

    ''' <summary>
    ''' Suffix parsing as in the other hinged-door handlers. For example,
    ''' "SingleHingedDoor_OpenHingedDoor3_18" gives "18", which maps to H_18.
    ''' </summary>
    Private Sub SingleHingedDoor_OpenHingedDoor3_18_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SingleHingedDoor_OpenHingedDoor2_12.MouseDown, SingleHingedDoor_OpenHingedDoor3_18.MouseDown, SingleHingedDoor_OpenHingedDoor3_12.MouseDown
        If e.Button <> System.Windows.Forms.MouseButtons.Left Then Exit Sub
        Dim s As String = CType(sender, Control).Name
        s = s.Substring(s.Length - 2, 2)
        Dim hdh As HingedDoorHeight = theHingedDoorHeight(s)
        PlaceNewBaseUnit(BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor, StorageWidthType.SW_Single, CType(sender, Control).Tag.ToString.Trim, e, , hdh)
    End Sub

    ''' <summary>
    ''' The single control for the hinged-door, lateral-file, hinged-door triple; it passes only the
    ''' height code from the Tag.
    ''' </summary>
    Private Sub TripleHingedDoor_DrawerCombination_DLD1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TripleHingedDoor_DrawerCombination_DLD1.MouseDown
        If e.Button <> System.Windows.Forms.MouseButtons.Left Then Exit Sub
        PlaceNewBaseUnit(BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_LateralFile_HingedDoor, StorageWidthType.SW_Triple, CType(sender, Control).Tag.ToString.Trim, e)
    End Sub

    ''' <summary>
    ''' The door height is passed as the constant H_12 rather than parsed from the control name.
    ''' </summary>
    Private Sub TripleHingedDoor_DrawerCombination_OBDO2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TripleHingedDoor_DrawerCombination_OBDO2_D18.MouseDown
        If e.Button <> System.Windows.Forms.MouseButtons.Left Then Exit Sub
        PlaceNewBaseUnit(BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_Open_BoxHingedDoor_Open, StorageWidthType.SW_Triple, CType(sender, Control).Tag.ToString.Trim, e, , HingedDoorHeight.H_12)
    End Sub

End Class
