' Handles the builder form's menus: context-menu commands for base units, stanchion kits, hutch
' shelves and overheads, the main menu commands dispatched by name, and the optional top view of
' the room. Most handlers act on form-level "current" indices such as currentBaseIndex,
' currentStanchionIndex and currentOverheadIndex, which must already point at the clicked item,
' and finish by refreshing the property grid or pnlRoom. ShowPropertyWindow decides which property
' object the grid shows. Each toggle command flips a form-level Boolean, then calls a helper that
' syncs the menu and toolbar check marks, applies the setting and writes it to the INI file.
' ShowTopView() rebuilds the top view by calling ShowTopView(i) for each placed base, which copies
' that base's state into its top-view twin and lays out the filler panels, side labels and
' stanchion kits.
Imports C1.Win.C1Command
Imports System.IO

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts the property object for one item into PropertyGrid and sets the tab caption. The index
    ''' arguments are checked in a fixed order (base, then stanchion kit, then overhead), so only
    ''' the first non-negative one counts. If all three are negative, the grid stays empty and only
    ''' the caption changes.
    ''' </summary>
    Private Sub ShowPropertyWindow(ByVal propertPageText As String, Optional ByVal baseIndex As Integer = -1, Optional ByVal stanchionIndex As Integer = -1, Optional ByVal OverheadIndex As Integer = -1, Optional ByVal showPrt As Boolean = True)

        ' Passing showPrt = False updates the grid without switching the docking control to the
        ' Properties tab.
        If showPrt = True Then
            C1DockingTabControl.SelectedTab = C1DockingTab_Properties
        End If
        ' The grid is cleared first, so a branch that assigns nothing leaves no stale object
        ' behind.
        PropertyGrid.SelectedObject = Nothing

        ' newProperty is True only while the grid object is being swapped and the caption set. It
        ' is reset to False at the end.
        newProperty = True

        If baseIndex >= 0 Then

            Select Case cBase(baseIndex).BaseUnitConfigurationType
                Case cStorage.BaseUnitConfiguration.Single_Open, cStorage.BaseUnitConfiguration.Double_Open

                    ' Open single or double bases with neither a storage top nor a finished back
                    ' are built directly. Every other open base, and every other configuration,
                    ' goes through cBaseStorageProperty.Create.
                    If Not cBase(baseIndex).hasStorageTop And Not cBase(baseIndex).HasFinishedBack Then
                        PropertyGrid.SelectedObject = New cBaseStorageProperty(baseIndex)
                    Else
                        PropertyGrid.SelectedObject = cBaseStorageProperty.Create(baseIndex)
                    End If

                Case Else

                    PropertyGrid.SelectedObject = cBaseStorageProperty.Create(baseIndex)
            End Select

        ElseIf stanchionIndex >= 0 Then
            ' The hutch-shelf property page is used only when the kit has a hutch shelf and its
            ' HutchShelfIndex is a real slot (0 or more).
            If cStanchionKit(stanchionIndex).hasHutchShelf And cStanchionKit(stanchionIndex).HutchShelfIndex > -1 Then
                PropertyGrid.SelectedObject = New cHutchshelfProperty(stanchionIndex)
            Else
                PropertyGrid.SelectedObject = New cStanchionKitProperty(stanchionIndex)
            End If
            ' The caption gets the kit's level appended. For example, a caption "X" for a kit on
            ' Level 2 becomes "X (Level 2)".
            propertPageText = propertPageText + " (Level " + cStanchionKit(stanchionIndex).Level.ToString + ")"
        ElseIf OverheadIndex >= 0 Then

            ' Each overhead unit type maps to its own property class. Any unit not matched by the
            ' four tests below falls through to the sliding-door property.
            If (cOverhead(OverheadIndex).Unit = Overhead.OverheadStorageUnits.DualSidedOpen) Then
                PropertyGrid.SelectedObject = New cOverhead_OpenstorageProperty(OverheadIndex)
            ElseIf (cOverhead(OverheadIndex).Unit = Overhead.OverheadStorageUnits.SingleSidedOpen) Then
                PropertyGrid.SelectedObject = New cOverheadProperty(OverheadIndex)
            ElseIf (cOverhead(OverheadIndex).Unit = Overhead.OverheadStorageUnits.SingleSidedHingedDoor_FullHingedDoor) Then
                PropertyGrid.SelectedObject = New cOverhead_DoorProperty(OverheadIndex)
            ElseIf (cOverhead(OverheadIndex).Unit = Overhead.OverheadStorageUnits.SingleSidedHingedDoor) Then
                PropertyGrid.SelectedObject = New cOverhead_HingedDoorProperty(OverheadIndex)
            Else
                PropertyGrid.SelectedObject = New cOverhead_SlidingDoorProperty(OverheadIndex)
            End If
        End If

        C1DockingTab_Properties.CaptionText = propertPageText

        newProperty = False

    End Sub

    ''' <summary>
    ''' Opens the base option dialog for the current base, then brings its part numbers, labels and
    ''' storage top in line with whatever the dialog changed.
    ''' </summary>
    Private Sub mnuBaseUnitOption_Click( _
         ByVal sender As Object, _
         ByVal e As System.EventArgs) _
         Handles mnuBaseUnitOption.Click

        Dim p As BaseUnit = cBase(currentBaseIndex)
        ShowOptionWindow = True

        ' If ShowBaseOptionWindow returns False, nothing is recomputed and the base is left
        ' exactly as it was.
        If Not ShowBaseOptionWindow(False) Then Exit Sub

        p.Refresh()

        ' Part numbers are derived from the base's options after Refresh. Without a finished back,
        ' the back part number is emptied so no stale number stays attached.
        p.Partnumber = BaseUnitPartNumber(currentBaseIndex)
        If p.HasFinishedBack Then
            p.FinishedBackPartNumber = BaseUnitBackPartnumber(currentBaseIndex)
        Else
            p.FinishedBackPartNumber = ""
        End If
        setPartNumberLbl(currentBaseIndex)

        ' There are three storage-top cases. If the base has a top that is already placed, only
        ' its part-number label is refreshed. If the base has a top but no slot yet, the top is
        ' placed at currentBaseTopIndex. If the base no longer has a top but still holds a slot
        ' index, that top is cleared.
        If (p.hasStorageTop) Then
            If (p.StorageTopIndex >= 0) Then
                lblTopPartnumber(p.StorageTopIndex).Text = cStorageTop(p.StorageTopIndex).Partnumber
            Else
                p.StorageTopIndex = currentBaseTopIndex
                PlaceStorageTopOnBase(currentBaseTopIndex)
                ' The height label shows TotalHeight followed by two apostrophes and " H". For
                ' example, a TotalHeight of 42 gives "42'' H". The label is then moved up by the
                ' top's height so it sits above the newly placed top.
                lblTotalStorageHeight(currentBaseIndex).Text = p.TotalHeight & "'' H"
                lblTotalStorageHeight(currentBaseIndex).Top -= cStorageTop(p.StorageTopIndex).Height
            End If
        Else
            If (p.StorageTopIndex >= 0) Then
                ClearStorageTop(p.StorageTopIndex)
            End If
        End If

        PropertyGrid.Refresh()
        p = Nothing
    End Sub

    ''' <summary>
    ''' Each catalog-view handler runs only while catalog view is on. It passes CatalogReader an
    ''' index, a part number and a kind-specific pattern of flags, then passes that same index to
    ''' SetPicOptionImage in the position for its item kind. For a base, flags one and six are set
    ''' and the index goes in position one.
    ''' </summary>
    Private Sub mnuCatalogView_Base_Click( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles mnuCatalogView_Base.Click
        If boolCatalogView Then
            mReadCatalog.CatalogReader(currentBaseIndex, cBase(currentBaseIndex).Partnumber, True, False, False, False, False, True, False, False, False)
            SetPicOptionImage(currentBaseIndex, -1, -1, -1, -1, -1, -1)
        End If

    End Sub

    Private Sub mnuCatalogView_Overhead_Click( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles mnuCatalogView_Overhead.Click
        If boolCatalogView Then
            ' For an overhead, flags five and six are set and the index goes in position five.
            mReadCatalog.CatalogReader(currentOverheadIndex, cOverhead(currentOverheadIndex).Partnumber, False, False, False, False, True, True, False, False, False)
            SetPicOptionImage(-1, -1, -1, -1, currentOverheadIndex, -1, -1)
        End If

    End Sub

    Private Sub mnuCatalogView_Top_Click( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles mnuCatalogView_Top.Click
        If boolCatalogView Then
            ' The top's part number is read from its label, not from the cStorageTop object. Flags
            ' two and six are set and the index goes in position two.
            mReadCatalog.CatalogReader(cBase(currentBaseIndex).StorageTopIndex, lblTopPartnumber(cBase(currentBaseIndex).StorageTopIndex).Text, False, True, False, False, False, True, False, False, False)
            SetPicOptionImage(-1, cBase(currentBaseIndex).StorageTopIndex, -1, -1, -1, -1, -1)
        End If

    End Sub

    Private Sub mnuCatalogView_Back_Click( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles mnuCatalogView_Back.Click
        If boolCatalogView Then
            ' For a finished back, the base index and position one are reused, with the part
            ' number taken from the back label. Only flag six is set.
            mReadCatalog.CatalogReader(currentBaseIndex, lblBackPartnumber(currentBaseIndex).Text, False, False, False, False, False, True, False, False, False)
            SetPicOptionImage(currentBaseIndex, -1, -1, -1, -1, -1, -1)
        End If

    End Sub

    Private Sub mnuCatalogView_stanchionkit_Click( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles mnuCatalogView_stanchionkit.Click
        If boolCatalogView Then
            ' For a stanchion kit, only flag three is set and the index goes in position three.
            mReadCatalog.CatalogReader(currentStanchionIndex, cStanchionKit(currentStanchionIndex).Partnumber, False, False, True, False, False, False, False, False, False)
            SetPicOptionImage(-1, -1, currentStanchionIndex, -1, -1, -1, -1)
        End If

    End Sub

    Private Sub mnuCatalogView_HutchShelf_Click( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles mnuCatalogView_HutchShelf.Click
        If boolCatalogView Then
            ' For a hutch shelf, only flag four is set and the index goes in position four.
            mReadCatalog.CatalogReader(currentHutchShelfIndex, cHutchShelf(currentHutchShelfIndex).Partnumber, False, False, False, True, False, False, False, False, False)
            SetPicOptionImage(-1, -1, -1, currentHutchShelfIndex, -1, -1, -1)
        End If

    End Sub

    ''' <summary>
    ''' Flips which way the current stanchion kit faces, redraws it and keeps the menu check mark
    ''' matching the new value.
    ''' </summary>
    Private Sub mnuPopupStanchionFacingFront_Click( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles mnuPopupStanchionFacingFront.Click

        If currentStanchionIndex < 0 Then
            Exit Sub
        End If

        With cStanchionKit(currentStanchionIndex)

            .FacingFront = Not .FacingFront

            .Refresh()

            mnuPopupStanchionFacingFront.Checked = .FacingFront
        End With

        PropertyGrid.Refresh()

    End Sub

    ''' <summary>
    ''' This handler serves the "remove top stanchion kit" item. Whichever kit was clicked, it
    ''' removes the highest kit on that kit's first base.
    ''' </summary>
    Private Sub mnuRemoveStanchionKit_Click( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles mnuRemoveTopStanchionKit.Click

        If currentStanchionIndex < 0 Then
            Exit Sub
        End If

        Dim stanchionindex As Integer = currentStanchionIndex
        Dim firstBaseIndex As Integer
        Dim kitslots As Integer
        Dim stanchionKitIndex As Integer
        Dim p As StanchionKit

        If cStanchionKit(stanchionindex).FirstBaseIndex >= 0 Then

            p = cStanchionKit(stanchionindex)

            firstBaseIndex = p.FirstBaseIndex
            kitslots = cBase(firstBaseIndex).baseStanchionKitsCount
            ' Kit slots are numbered from 1, so the slot at baseStanchionKitsCount is the top one.
            ' For example, a base holding 3 kits removes StanchionKitsIndex(3).
            stanchionKitIndex = cBase(firstBaseIndex).StanchionKitsIndex(kitslots)

            ' The top kit's hutch shelf and overhead are cleared before the kit itself, so nothing
            ' is left pointing at a removed kit.
            If cStanchionKit(stanchionKitIndex).hasHutchShelf Then
                ClearHutchShelf(cStanchionKit(stanchionKitIndex).HutchShelfIndex)
            End If

            If cStanchionKit(stanchionKitIndex).hasOverhead Then
                ClearOverhead(cStanchionKit(stanchionKitIndex).overheadIndex)
            End If

            ClearStanchionKits(stanchionKitIndex)

            ' Because firstBaseIndex is non-negative here, the base branch of ShowPropertyWindow
            ' is the one taken, and the grid shows the first base.
            ShowPropertyWindow(stanchionKitPropertyText, firstBaseIndex, currentStanchionIndex)

            p = Nothing

        End If

        pnlRoom.Refresh()

    End Sub

    ''' <summary>
    ''' Unlike the kit and hutch-shelf removals, this clears the overhead of the clicked kit itself,
    ''' not of the top kit on its base.
    ''' </summary>
    Private Sub mnuPopupOverheadRemove_Click( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles mnuPopupOverheadRemove.Click

        If currentStanchionIndex < 0 Then
            Exit Sub
        End If
        Dim p As StanchionKit = cStanchionKit(currentStanchionIndex)
        If p.hasOverhead Then
            ClearOverhead(p.overheadIndex)
        End If

        p = Nothing

    End Sub

    ''' <summary>
    ''' Clears the hutch shelf on the top kit of the clicked kit's first base. The kit itself is
    ''' kept.
    ''' </summary>
    Private Sub mnuPopupHutchShelfRemove_Click( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles mnuPopupHutchShelfRemove.Click

        If currentStanchionIndex < 0 Then
            Exit Sub
        End If

        Dim stanchionindex As Integer = currentStanchionIndex
        Dim firstBaseIndex As Integer
        Dim kitslots As Integer
        Dim stanchionKitIndex As Integer
        Dim p As StanchionKit

        If cStanchionKit(stanchionindex).FirstBaseIndex >= 0 Then

            p = cStanchionKit(stanchionindex)

            firstBaseIndex = p.FirstBaseIndex
            kitslots = cBase(firstBaseIndex).baseStanchionKitsCount
            stanchionKitIndex = cBase(firstBaseIndex).StanchionKitsIndex(kitslots)

            If cStanchionKit(stanchionKitIndex).hasHutchShelf Then
                ClearHutchShelf(cStanchionKit(stanchionKitIndex).HutchShelfIndex)
            End If

            ' Only the stanchion index is passed, so the grid switches to the clicked kit's
            ' stanchion property page.
            ShowPropertyWindow(stanchionKitPropertyText, , currentStanchionIndex)

            p = Nothing

        End If

        pnlRoom.Refresh()

    End Sub

    ''' <summary>
    ''' Before the stanchion popup appears, enables only the actions that fit the current stack and
    ''' fills the option combos from the clicked kit.
    ''' </summary>
    Private Sub mnuPopupStanchionKit_Opened( _
        ByVal sender As Object, _
        ByVal e As EventArgs) _
        Handles mnuPopupStanchionKit.Opened

        If currentStanchionIndex < 0 Then
            Exit Sub
        End If

        Dim stanchionindex As Integer = currentStanchionIndex
        Dim firstBaseIndex As Integer
        Dim kitslots As Integer
        Dim stanchionKitIndex As Integer
        Dim p As StanchionKit

        ' A kit that is not attached to a base gets no menu updates, and the items keep their
        ' previous state.
        If cStanchionKit(stanchionindex).FirstBaseIndex < 0 Then
            Exit Sub
        End If

        p = cStanchionKit(stanchionindex)

        firstBaseIndex = p.FirstBaseIndex
        kitslots = cBase(firstBaseIndex).baseStanchionKitsCount
        stanchionKitIndex = cBase(firstBaseIndex).StanchionKitsIndex(kitslots)

        ' Availability depends on the top kit of the base. An overhead on the top kit blocks
        ' removing the kit and its hutch shelf, leaving overhead removal as the only one of the
        ' three enabled. Without an overhead, the kit can be removed, along with its hutch shelf
        ' when it has one.
        If cStanchionKit(stanchionKitIndex).hasHutchShelf Then
            If Not cStanchionKit(stanchionKitIndex).hasOverhead Then
                mnuPopupHutchShelfRemove.Enabled = True
                mnuRemoveTopStanchionKit.Enabled = True
                mnuPopupOverheadRemove.Enabled = False
            Else
                mnuPopupHutchShelfRemove.Enabled = False
                mnuRemoveTopStanchionKit.Enabled = False
                mnuPopupOverheadRemove.Enabled = True
            End If
        Else

            If Not cStanchionKit(stanchionKitIndex).hasOverhead Then

                mnuRemoveTopStanchionKit.Enabled = True
                mnuPopupOverheadRemove.Enabled = False
            Else
                mnuRemoveTopStanchionKit.Enabled = False
                mnuPopupOverheadRemove.Enabled = True
            End If

            mnuPopupHutchShelfRemove.Enabled = False
            mnuHutchShelf.Enabled = False

        End If

        ' Kits in configuration G or M cannot change width at all. Every other configuration
        ' defers to CannotChangeStanchionWidth.
        If p.Configuration = cStorage.StanchionKits.G Or p.Configuration = cStorage.StanchionKits.M Then
            mnuPopupStanchionWidth.Enabled = False
            mnuCboStanchionwidth.Enabled = False
        Else
            mnuPopupStanchionWidth.Enabled = Not CannotChangeStanchionWidth()
            mnuCboStanchionwidth.Enabled = Not CannotChangeStanchionWidth()
        End If
        ' Height is editable only on the top kit (Level of at least kitslots) and only when that
        ' kit carries no overhead. For example, with 3 kits, a Level 2 kit gets the height items
        ' disabled.
        If p.Level < kitslots Or p.hasOverhead Then
            mnuPopupStanchionHeight.Enabled = False
            mnuCboStanchionHeight.Enabled = False
        Else
            mnuCboStanchionHeight.Enabled = True
            mnuPopupStanchionHeight.Enabled = True
        End If

        mnuCboStanchionHeight.Text = ConvertStanchionHeight_SH_str(p.KitHeight)
        mnuCboStanchionwidth.Text = ConvertStorageWidth_BW_str(p.kitWidth)
        mnuCboKits.Text = ConvertStanchion_Kit_Str(p.Configuration)
        mnucboAccessoryFun.Text = ConvertFAccessoryFunction_Str(p.AccessoryFunctionality)
        mnuCboStanchionFunctionOption.Text = ConvertFunctionOption_FO_Str(p.Orientation)
        mnuPopupStanchionFacingFront.Checked = p.FacingFront
        ' The hutch-shelf combo is rebuilt each time with its two materials, then set to the
        ' clicked kit's shelf material.
        If p.hasHutchShelf Then

            mnuHutchShelf.Enabled = True
            mnuCmbHutchShelf.Items.Clear()
            mnuCmbHutchShelf.Items.AddRange(New Object() {"Wood", "Laminate"})
            mnuCmbHutchShelf.Text = ConvertHutchShelfType_HS_Str(cHutchShelf(p.HutchShelfIndex).Material)

        End If

        p = Nothing

    End Sub

    Private Sub mnuOverheadOption_Click( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles mnuOverheadOption.Click
        ' The part number and label are updated only when ShowoverheadOption reports that the
        ' dialog was confirmed.
        If (ShowoverheadOption()) Then
            cOverhead(currentOverheadIndex).Partnumber = OverheadPartnumber(currentOverheadIndex)
            lblOverheadPartnumber(currentOverheadIndex).Text = cOverhead(currentOverheadIndex).Partnumber
            PropertyGrid.Refresh()
        End If
    End Sub

    Private Sub mnuRemoveOverhead_Click( _
         ByVal sender As Object, _
         ByVal e As System.EventArgs) _
         Handles mnuRemoveOverhead.Click

        If currentOverheadIndex < 0 Then
            Exit Sub
        End If

        ' The grid is switched to the overhead's first base before the overhead is cleared. If
        ' that FirstBaseIndex is negative, no branch matches and the grid is left empty.
        ShowPropertyWindow(overheadPropertyText, cOverhead(currentOverheadIndex).FirstBaseIndex)

        ClearOverhead(currentOverheadIndex)

    End Sub

#Region "Private Menue Sub and Fucntion Declaration"

    ''' <summary>
    ''' Main-menu dispatcher keyed by a command name string. A name not listed here does nothing.
    ''' </summary>
    Private Sub Menu_Click(ByVal mnuName As String)

        Select Case mnuName
            Case "Open"
                Dim dlg As New OpenFileDialog
                With dlg
                    .DefaultExt = "pty"
                    .Title = "Open PTY File"
                    .FileName = ""
                    .Filter = "pty files (*.pty)|*.pty|All files (*.*)|*.*"
                    .InitialDirectory = strTheProjectPath
                End With

                Dim lngFirstPeriod As Integer
                Dim lngLastBackSlash As Integer
                Dim fStream As Stream

                If dlg.ShowDialog() = DialogResult.OK Then
                    ' InStrRev returns the 1-based position of ".pty", or 0 if it is absent, so
                    ' only names containing ".pty" are loaded.
                    lngFirstPeriod = InStrRev(dlg.FileName, ".pty")

                    If lngFirstPeriod > 0 Then
                        ' The dialog's stream is opened and stays open while Load_PTY reads the
                        ' file by name. It is closed afterwards whether or not the load succeeded.
                        fStream = dlg.OpenFile()
                        If Not (fStream Is Nothing) Then

                            If Load_PTY(dlg.FileName) Then
                                lngLastBackSlash = InStrRev(dlg.FileName, IO.Path.DirectorySeparatorChar)
                                If lngLastBackSlash > 0 Then
                                    ' The 1-based position of the last separator equals the
                                    ' 0-based index of the next character. Length minus that
                                    ' position minus 4 then drops ".pty". For example,
                                    ' "C:\a\Plan.pty" (13 characters, separator at 5) gives start
                                    ' 5 and length 4, which yields "Plan".
                                    StorageTypeName = dlg.FileName.ToCharArray(lngLastBackSlash, dlg.FileName.Length - lngLastBackSlash - 4)
                                End If
                            Else
                                ' When the load fails, the list selection is reset to the first
                                ' entry.
                                SelectedListIndex = 0
                            End If

                            fStream.Close()
                        End If
                    End If
                End If
            Case "Save"
                If SaveFiles() Then
                    StatusHelptext.Text = "File is Saved"
                Else
                    StatusHelptext.Text = "File is not Saved"
                End If
            Case "SaveAs"
                SaveAs()
            Case "New"
                ClearAll()
            Case "OnTop"
                ' The toggle items flip their flag first. The helper then reads the new value, so
                ' the order of these two calls matters.
                boolAlwaysOnTop = Not boolAlwaysOnTop
                AllWaysOnTop()
            Case "StatusBar"
                boolViewStatusBar = Not boolViewStatusBar
                ViewStatusbar()
            Case "TopView"
                boolShowTopView = Not boolShowTopView
                ShowTopView()
            Case "Close"
                Me.Close()
            Case "About"
                Dim AboutPanelBuilder As cBesideStorage
                Dim strCopyright As String = My.Application.Info.Copyright
                AboutPanelBuilder = New cBesideStorage
                ' A cBesideStorage instance is created only to get the bitmap for the about
                ' splash.
                cmm.ShowSplash(True, AboutPanelBuilder.PanelBuilderBitmap, "Version: " & strVersion, strCopyright)

            Case "Catalog"
                boolCatalogView = Not boolCatalogView
                Call ViewCatalog()
        End Select

    End Sub

    ''' <summary>
    ''' Applies the always-on-top flag to the form and both check marks, then persists it under
    ''' Options in the INI file.
    ''' </summary>
    Private Sub AllWaysOnTop()
        Me.TopMost = boolAlwaysOnTop
        tblOnTop.Checked = boolAlwaysOnTop
        mnuOnTop.Checked = boolAlwaysOnTop
        Me.TopMost = boolAlwaysOnTop
        cmm.INI_Write("Options", "Always On Top", boolAlwaysOnTop, strPathINI)
    End Sub

    ''' <summary>
    ''' Builds a new object of the same runtime type through its parameterless constructor. It then
    ''' copies every writable public property by reflection. Values are assigned as they are, so
    ''' reference-type property values end up shared between the original and the clone.
    ''' </summary>
    Private Function CloneControl(ByVal control As Object) As Object
        Dim targetType As Type = control.GetType()
        Dim properties() As System.Reflection.PropertyInfo = targetType.GetProperties
        Dim theClone As Object = targetType.InvokeMember("", System.Reflection.BindingFlags.CreateInstance, Nothing, control, Nothing)

        For Each prop As System.Reflection.PropertyInfo In properties
            If prop.CanWrite Then
                prop.SetValue(theClone, prop.GetValue(control, Nothing), Nothing)
            End If
        Next

        Return theClone

    End Function

    ''' <summary>
    ''' Mirrors base i into its top-view twin cBaseTopView(i), places it in the front or back row,
    ''' positions the two filler panels and side labels, and shows the stanchion kits standing on
    ''' the base. It does nothing unless the top view is on and the base is placed.
    ''' </summary>
    Private Sub ShowTopView(ByVal i As Integer)
        If boolShowTopView = False Then Exit Sub
        If cBase(i).Placed = True Then
            Dim a As Integer
            Dim t, s As Integer
            Dim k As BaseUnit
            k = cBaseTopView(i)
            k.Parent = pnlRoom

            k.TopView = True
            k.hasOverhead = cBase(i).hasOverhead
            k.OverheadIndex = cBase(i).OverheadIndex
            k.BaseUnitConfigurationType = cBase(i).BaseUnitConfigurationType
            k.LockOption = cBase(i).LockOption
            k.FrontOption = cBase(i).FrontOption
            k.PullOption = cBase(i).PullOption
            k.LegOption = cBase(i).LegOption
            k.FinishedBack = cBase(i).FinishedBack
            k.FinishedBackPartNumber = cBase(i).FinishedBackPartNumber
            k.FacingFront = cBase(i).FacingFront
            k.IsLastCase = cBase(i).IsLastCase
            k.BUWidth = cBase(i).BUWidth
            k.Placed = cBase(i).Placed

            k.hasStorageTop = cBase(i).hasStorageTop
            k.StorageTopIndex = cBase(i).StorageTopIndex

            k.MouseOnCase = cBase(i).MouseOnCase
            k.SelectCase = cBase(i).SelectCase
            k.hasStanchionKit = cBase(i).hasStanchionKit
            k.baseStanchionKitsCount = cBase(i).baseStanchionKitsCount
            k.Partnumber = cBase(i).Partnumber
            k.BeforeShort = cBase(i).BeforeShort
            k.BeforeTall = cBase(i).BeforeTall
            k.OppositeIndex = cBase(i).OppositeIndex
            k.ON_Counter = cBase(i).ON_Counter
            k.ON_Level = cBase(i).ON_Level
            k.OptionDescriptions = cBase(i).OptionDescriptions
            k.Options = cBase(i).Options
            k.GTable_Counter = cBase(i).GTable_Counter
            k.sifData = cBase(i).sifData
            k.Complete = cBase(i).Complete

            k.StorageBack_ON_Counter = cBase(i).StorageBack_ON_Counter
            k.StorageBack_ON_Level = cBase(i).StorageBack_ON_Level
            k.StorageBack_OptionDescriptions = cBase(i).StorageBack_OptionDescriptions
            k.StorageBack_Options = cBase(i).StorageBack_Options
            k.StorageBack_GTable_Counter = cBase(i).StorageBack_GTable_Counter
            k.StorageBack_sifData = cBase(i).StorageBack_sifData
            k.StorageBack_Complete = cBase(i).StorageBack_Complete

            k.AccessoryShelf1 = cBase(i).AccessoryShelf1
            k.AccessoryShelf2 = cBase(i).AccessoryShelf2
            k.AccessoryShelfPartNumber1 = cBase(i).AccessoryShelfPartNumber1
            k.AccessoryShelfPartNumber2 = cBase(i).AccessoryShelfPartNumber2

            k.TotalHeight = cBase(i).TotalHeight
            k.PlanningError = cBase(i).PlanningError
            k.attachmentType = cBase(i).attachmentType
            k.Ganging2Visible = cBase(i).Ganging2Visible
            k.Ganging1Visible = cBase(i).Ganging1Visible
            k.PreviousIndex = cBase(i).PreviousIndex
            k.NextIndex = cBase(i).NextIndex


            k.StorageLocation = cBase(i).StorageLocation
            ' Kit slots are copied from 1 to baseStanchionKitsCount, matching the 1-based slot
            ' numbering used elsewhere.
            If k.baseStanchionKitsCount > 0 Then
                For a = 1 To k.baseStanchionKitsCount
                    k.StanchionKitsIndex(a) = cBase(i).StanchionKitsIndex(a)
                Next
            End If

            ' Filler panel 0 sits at the left margin just below the first top-view row, at a
            ' height of TopViewTopOne plus the height of cBaseTopView(0).
            With cFillerPanel(0)
                .Parent = pnlRoom
                .BUHeight = .BUHeight
                .Left = WHITE_SPACE
                .Top = TopViewTopOne + cBaseTopView(0).Height
                .Placed = True
            End With

            ' Filler panel 1 shares panel 0's row and is right-aligned: on side two with base 0,
            ' and on side one with the last side-one base. If no side-one base exists, its Left is
            ' left unchanged.
            With cFillerPanel(1)
                .Parent = pnlRoom
                .BUHeight = .BUHeight
                .Top = cFillerPanel(0).Top
                .Placed = True
                If workingOnLocation = cStorage.StorageLocations.SideTwo Then
                    .Left = cBase(0).Right - .Width
                Else
                    If StorageSideOneLastIndex >= 0 Then
                        .Left = cBase(StorageSideOneLastIndex).Right - .Width
                    End If
                End If
            End With

            ' The working side decides which label row is on top. Working on side one puts the
            ' back label at TopViewTopOne and the front label one base height plus one filler
            ' height lower; side two swaps them. In both cases a side-one base goes on the
            ' front-label row and any other base on the back-label row.
            If workingOnLocation = cStorage.StorageLocations.SideOne Then
                lblBackSide.Top = TopViewTopOne
                lblFrontSide.Top = TopViewTopOne + k.Height + cFillerPanel(0).Height
                ' The arrow pictures sit 11 pixels above the upper label and 1 pixel below the
                ' lower one.
                picUP.Top = lblBackSide.Top - 11
                picDown.Top = lblFrontSide.Bottom + 1
                If cBase(i).StorageLocation = cStorage.StorageLocations.SideOne Then
                    k.Top = lblFrontSide.Top
                Else
                    k.Top = lblBackSide.Top
                End If
            Else
                lblFrontSide.Top = TopViewTopOne
                lblBackSide.Top = TopViewTopOne + k.Height + cFillerPanel(0).Height
                picUP.Top = lblFrontSide.Top - 11
                picDown.Top = lblBackSide.Bottom + 1


                If cBase(i).StorageLocation = cStorage.StorageLocations.SideOne Then
                    k.Top = lblFrontSide.Top
                Else
                    k.Top = lblBackSide.Top
                End If
            End If
            k.Left = cBase(i).Left
            k.Visible = True
            k.BringToFront()
            k = Nothing

            If cBase(i).hasStanchionKit Then
                t = cBase(i).baseStanchionKitsCount
                Dim stanchionKitIndex As Integer

                ' For each filled kit slot, the base's top view, and every top view spanned by the
                ' kit, is sent to the back so the kit draws over them.
                For stanchionKitIndex = 1 To t
                    a = cBase(i).StanchionKitsIndex(stanchionKitIndex)

                    If a >= 0 Then
                        With cStanchionKitTopView(a)
                            .FirstBaseIndex = cStanchionKit(a).FirstBaseIndex
                            .Top = cBaseTopView(i).Top
                            cBaseTopView(i).SendToBack()

                            If .Span > 0 Then
                                For s = 0 To .Span
                                    If cStanchionKit(a).spanBaseIndex(s) >= 0 Then cBaseTopView(cStanchionKit(a).spanBaseIndex(s)).SendToBack()
                                Next
                            End If

                            ' A kit spanning several bases is configured and shown only from its
                            ' first base. Calls for the other bases just fix its Top and stacking.
                            If i = .FirstBaseIndex Then
                                .Parent = pnlRoom
                                .TopView = True
                                .StorageLocation = cStanchionKit(a).StorageLocation
                                .Left = cBaseTopView(i).Left
                                .Height = cBaseTopView(i).Height
                                .Width = cStanchionKit(a).Width
                                .Configuration = cStanchionKit(a).Configuration
                                .Orientation = cStanchionKit(a).Orientation
                                .AccessoryFunctionality = cStanchionKit(a).AccessoryFunctionality

                                .Partnumber = cStanchionKit(a).Partnumber
                                .hasHutchShelf = cStanchionKit(a).hasHutchShelf
                                .hasOverhead = cStanchionKit(a).hasOverhead
                                .HutchShelfIndex = cStanchionKit(a).HutchShelfIndex
                                .overheadIndex = cStanchionKit(a).overheadIndex
                                .Span = cStanchionKit(a).Span
                                .nextStanchionKitIndex = cStanchionKit(a).nextStanchionKitIndex
                                .FacingFront = cBase(i).FacingFront
                                .Refresh()
                                .BringToFront()
                                .Visible = True
                            End If
                        End With
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Syncs the top-view check marks and INI setting, then either draws a top view for each placed
    ''' base among slots 0 to 9, or hides the ten base top views and the 31 kit top views.
    ''' </summary>
    Private Sub ShowTopView()

        mnuShowTopView.Checked = boolShowTopView
        tblShowTopView.Checked = boolShowTopView
        cmm.INI_Write("Options", "Show Top View", boolShowTopView, strPathINI)

        If boolShowTopView Then
            If baseCount > 0 Then
                For i As Integer = 0 To 9
                    If cBase(i).Placed = True Then
                        ShowTopView(i)
                    End If
                Next
            End If
            lblFrontSide.Visible = True
            lblBackSide.Visible = True
            ' The side label moves to a fixed 180 while the top view is shown, and back under the
            ' planning-model label when it is hidden.
            lblSide.Top = 180
        Else
            Dim i As Integer
            For i = 0 To 9
                ' From here to the end of the procedure, any run-time error is skipped and
                ' execution continues with the next statement.
                On Error Resume Next
                cBaseTopView(i).Visible = False
            Next
            For i = 0 To 30
                cStanchionKitTopView(i).Visible = False
            Next

            lblSide.Top = lblPlanningModel.Bottom + 10
            lblBackSide.Visible = False
            lblFrontSide.Visible = False
        End If
        ' The up and down arrows follow the side labels, so they appear only with the top view.
        picUP.Visible = lblBackSide.Visible
        picDown.Visible = picUP.Visible

        pnlRoom.Refresh()
    End Sub

    ''' <summary>
    ''' Catalog view enables or disables all six catalog-view menu items together with the check
    ''' marks, and persists the setting.
    ''' </summary>
    Private Sub ViewCatalog()
        mnuCatalogView.Checked = boolCatalogView
        tblCatalogView.Checked = boolCatalogView
        mnuCatalogView_Base.Enabled = boolCatalogView
        mnuCatalogView_Top.Enabled = boolCatalogView
        mnuCatalogView_Back.Enabled = boolCatalogView
        mnuCatalogView_stanchionkit.Enabled = boolCatalogView
        mnuCatalogView_HutchShelf.Enabled = boolCatalogView
        mnuCatalogView_Overhead.Enabled = boolCatalogView


        cmm.INI_Write("Options", "Catalog View", boolCatalogView, strPathINI)

    End Sub

    ''' <summary>
    ''' Shows or hides the status bar and switches the form between its two stored heights, then
    ''' persists the setting.
    ''' </summary>
    Private Sub ViewStatusbar()

        mnuStatusbar.Checked = boolViewStatusBar
        tblStatusBar.Checked = boolViewStatusBar
        StatusBar.Visible = boolViewStatusBar


        If boolViewStatusBar = False Then
            Me.Height = HeightNoStatusbar
        Else
            Me.Height = HeightStatusbar
        End If

        cmm.INI_Write("Options", "Status Bar", boolViewStatusBar, strPathINI)

    End Sub

#End Region

End Class
