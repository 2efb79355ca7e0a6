''' <summary>
''' The run builder as 004 opens it (PatternsBuilder is cPBHPT): LaunchPanelBuilder(True) on the
''' product INI, then the form's own handlers and methods inside its modal loop. The dialogs it
''' opens get the values a test sets, then their Ok.
''' </summary>
Public Class BuilderTests

    ''' <summary>
    ''' Every test uses this one fixed root; saved runs land in its proj and sif folders.
    ''' </summary>
    Private Shared ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "SYRALINTests")
    ''' <summary>
    ''' The path of this instance's product ini, kept for the tests that read an option back.
    ''' </summary>
    Private ReadOnly ini As String

    Public Sub New()
        ini = FreshSettings(Root, "SYRALIN")
        WriteProductIni(ini, "SYRALIN", Root, "HPT")
    End Sub

    Private Shared Function Folder(name As String) As String
        Return Path.Combine(Root, name)
    End Function

    ''' <summary>Launches the builder, runs work once its window is up, then closes it unsaved.</summary>
    Private Shared Sub Launch(work As Action(Of frmBuilder))
        ' The form counts as ready as soon as it is Visible; the last step clears the module's
        ' Changed flag before the window closes.
        RunBuilder(Of frmBuilder)(Sub() Call New cPBHPT().LaunchPanelBuilder(True), Function(f) f.Visible, work, Sub() [Global]("Changed") = False)
    End Sub

    Private Shared Function Find(parent As Control, name As String) As Control
        ' First throws when the name is missing; the helper is used on the form and on the dialogs
        ' passed to Answer.
        Return All(parent).First(Function(c) c.Name = name)
    End Function

    Private Shared Property [Global](name As String) As Object
        Get
            ' The run's globals are shared fields of SYRALIN.modPublicVar in cPBHPT's assembly.
            Return GetType(cPBHPT).Assembly.GetType("SYRALIN.modPublicVar").GetField(name, Flags).GetValue(Nothing)
        End Get
        Set(value As Object)
            GetType(cPBHPT).Assembly.GetType("SYRALIN.modPublicVar").GetField(name, Flags).SetValue(Nothing, value)
        End Set
    End Property

    Private Shared Function Cases() As ctlFileCase()
        ' _FileCase holds the case controls; Cases()(0) is the first case placed.
        Return CType([Global]("_FileCase"), ctlFileCase())
    End Function

    ''' <summary>Clicks a palette picture; the case dialog gets its default type, or the width given.</summary>
    Private Shared Sub Place(f As frmBuilder, picture As String, Optional width As String = Nothing)
        ' Answer is set before the click because the click opens the case dialog; when no width is
        ' given, Place leaves Answer as it was.
        If width IsNot Nothing Then Answer = Sub(d) CType(Find(d, "cboWidth"), ComboBox).SelectedItem = width
        ' The handler name is the picture name plus _MouseDown, so picCase calls
        ' picCase_MouseDown.
        [Call](f, picture & "_MouseDown", Find(f, picture), New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    <Fact>
    Public Sub ARunIsDesignedSavedAndReopenedAsTheSameDesign()
        Launch(Sub(f)
                   ' The first case uses the dialog's default width and the second uses 72 inch;
                   ' after reopening they read CW_60 and CW_72.
                   Place(f, "picCase")
                   Place(f, "picCase", "72 inch")
                   ' Clicking the power label opens its dialog, answered with 3-circuit and the
                   ' second FTU entry, and the label then reads 3H.
                   Answer = Sub(d)
                                CType(Find(d, "cboPower"), ComboBox).SelectedItem = "3-circuit"
                                CType(Find(d, "cboFTU"), ComboBox).SelectedIndex = 1
                            End Sub
                   [Call](f, "lblPower_Click", Find(f, "lblPower1"), EventArgs.Empty)
                   Assert.Equal("3H", Find(f, "lblPower1").Text)
                   ' SaveFiles gets the full .pty path, the current PatternType and True; a save
                   ' that succeeds clears Changed.
                   Assert.True(CBool([Call](f, "SaveFiles", Path.Combine(Folder("proj"), "Run.pty"), [Global]("PatternType"), True)))
                   Assert.False(CBool([Global]("Changed")))
               End Sub)
        ' The .sif takes the run's name, and it has one horizontal part line for each case, in
        ' order.
        Dim sif As String() = File.ReadAllLines(Path.Combine(Folder("sif"), "Run.sif"))
        Assert.Equal("ST=ProjectConfigurator for Zalvovex Patterns - Tests", sif(0))
        Assert.Equal({"PN=QQHA-0060-00WNNNN", "PN=QQHA-0072-00WN3HN"}, sif.Where(Function(l) l.StartsWith("PN=QQH")))
        Assert.Contains("PN=QQVA-3000-40WNNNNC", sif)

        ' The second launch shows the saved run without any open call: the name Run, two cases,
        ' and the dialog choices kept on case 1.
        Launch(Sub(f)
                   Assert.False(New cPBHPT().PanelClosed)
                   Assert.Equal("Run", [Global]("TypeName"))
                   Assert.Equal(2, [Global]("CaseCount"))
                   Dim run As ctlFileCase() = Cases()
                   Assert.Equal({clsPatterns.CaseWidths.CW_60, clsPatterns.CaseWidths.CW_72}, {run(0).CaseWidth, run(1).CaseWidth})
                   Assert.Equal(clsPatterns.HorizontalTypes.Horizontal, run(1).HorizontalType)
                   Assert.Equal(clsPatterns.PowerOptions.Circuit_3, run(1).HorizontalPower)
                   Assert.Equal(clsPatterns.FlipTopLocation.FTU_1, run(1).FTU)
               End Sub)
    End Sub

    <Fact>
    Public Sub ATypeWithoutANameIsNotSaved()
        Launch(Sub(f)
                   Place(f, "picCase")
                   ' A file name made only of the extension gives an empty type name, so SaveFiles
                   ' returns False and proj stays empty.
                   Assert.False(CBool([Call](f, "SaveFiles", Path.Combine(Folder("proj"), ".pty"), [Global]("PatternType"), True)))
               End Sub)
        Assert.Empty(Directory.GetFiles(Folder("proj")))
    End Sub

    <Fact>
    Public Sub NewRunTakesTheLengthInInchesAndEmptiesTheRun()
        Launch(Sub(f)
                   Place(f, "picCase")
                   ' Changed is cleared before New, just as the launch cleanup clears it before
                   ' the close.
                   [Global]("Changed") = False
                   ' Typing 120 gives a DefinedLength of 240.0 while the label reads "120 in.", so
                   ' the stored length is twice the inches typed.
                   Answer = Sub(d) Find(d, "txtLength").Text = "120"
                   [Call](f, "toolNew_Click", Nothing, EventArgs.Empty)
                   Assert.Equal(240.0, [Global]("DefinedLength"))
                   Assert.Equal("120 in.", [Global]("DefinedLengthLabel"))
                   Assert.Equal(0, [Global]("CaseCount"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ALateralFileGoesOnlyOnAFreeFileEnclosureCase()
        Launch(Sub(f)
                   Place(f, "picCase")
                   ' The press gives a new drawer index; with BaseCaseIndex at -1 CheckOkPlace is
                   ' False, and the result for case 0 is stored in Ok_Place, standing in for the
                   ' drag.
                   [Call](f, "picDrawer_MouseDown", Find(f, "picDrawer"), New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                   Dim index As Integer = CInt([Global]("CurrentDrawerIndex"))
                   Dim drawer As ctlDrawer = CType([Global]("_Drawer"), ctlDrawer())(index)
                   drawer.BaseCaseIndex = -1
                   Assert.False(CBool([Call](f, "CheckOkPlace", index, True)))
                   drawer.BaseCaseIndex = 0
                   f.GetType().GetField("Ok_Place", Flags).SetValue(f, [Call](f, "CheckOkPlace", index, True))
                   Answer = Sub(d)
                                Find(d, "cboFronts").Text = "Wood"
                                Find(d, "cboPull").Text = "Ellipse"
                            End Sub
                   ' The release places the drawer with Wood fronts and the Ellipse pull; after
                   ' that the case refuses a second drawer.
                   [Call](f, "picDrawer_MouseUp", Find(f, "picDrawer"), New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                   Assert.True(Cases()(0).DrawerPlaced)
                   Assert.Equal(clsFileEnclosure.PullStyles.Ellipse, drawer.Pull)
                   Assert.False(CBool([Call](f, "CheckOkPlace", index, True)))
                   ' A press and release on the palette with no move between places nothing.
                   [Call](f, "picDrawer_MouseDown", Find(f, "picDrawer"), New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                   [Call](f, "picDrawer_MouseUp", Find(f, "picDrawer"), New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                   ' DrawerCount stays 1 after the press and release with no move.
                   Assert.Equal(1, [Global]("DrawerCount"))

                   Dim thirteen As Control = Find(f, "Drawer13")
                   ' OnMouseDown is protected, so it is raised through reflection; the drawer's
                   ' own handler sets CurrentDrawerIndex to 13.
                   GetType(Control).GetMethod("OnMouseDown", Flags).Invoke(thirteen, {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
                   Assert.Equal(13, CInt([Global]("CurrentDrawerIndex")))

                   ' A case or drawer the mouse leaves before any MouseMove: the indexes are still -1.
                   [Global]("CurrentCaseIndex") = -1
                   [Global]("CurrentDrawerIndex") = -1
                   ' Both the case and the drawer have to reset the cursor to Default on leave
                   ' while both indexes are -1.
                   For Each left As Control In {Cases()(0), thirteen}
                       left.Cursor = Cursors.Hand
                       GetType(Control).GetMethod("OnMouseLeave", Flags).Invoke(left, {EventArgs.Empty})
                       Assert.Equal(Cursors.Default, left.Cursor)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub ThePropertyPanelPowerChoiceReachesTheCase()
        Launch(Sub(f)
                   Place(f, "picShell")
                   [Global]("CurrentCaseIndex") = 0
                   ' AddPowerItems fills the property panel's power box for case 0, and picking
                   ' 4-circuit there reaches the case's HorizontalPower.
                   [Call](f, "AddPowerItems", 0)
                   CType(Find(f, "cboCasePropertyPower"), ComboBox).SelectedItem = "4-circuit"
                   Assert.Equal(clsPatterns.PowerOptions.Circuit_4, Cases()(0).HorizontalPower)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheRulerToggleIsKeptInTheProductIni()
        ' One ruler click turns the ruler on; the ini is read only after the form has closed.
        Launch(Sub(f) [Call](f, "toolRuler_Click", Nothing, EventArgs.Empty))
        Assert.Equal("True", New PBComm.cComm().INI_Read("Options", "Ruler", ini))
    End Sub

    <Fact>
    Public Sub TheBackSideTakesAFirstCase()
        Launch(Sub(f)
                   ' The BACK side accepts a first case, and the side is set back to FRONT before
                   ' the close.
                   Find(f, "lblSide").Text = "BACK"
                   Place(f, "picCase")
                   Assert.Equal(1, [Global]("CaseCount"))
                   Find(f, "lblSide").Text = "FRONT"
               End Sub)
    End Sub

    <Fact>
    Public Sub ADraggedCaseSnapsToTheNearestCatalogueWidth()
        Launch(Sub(f)
                   Place(f, "picCase")
                   Dim depth As Integer = CInt([Global]("NewDepth"))
                   ' A return case dragged to 210 snaps to CW_108; a full case needs NewDepth
                   ' more, 216 + depth, to give the same CW_108.
                   Assert.Equal(clsPatterns.CaseWidths.CW_108, [Call](f, "ResizeCaseToTheValidWidth", 210, ctlFileCase.CaseTypes.ReturnCase))
                   Assert.Equal(clsPatterns.CaseWidths.CW_108, [Call](f, "ResizeCaseToTheValidWidth", 216 + depth, ctlFileCase.CaseTypes.FullCase))
               End Sub)
    End Sub

    <Fact>
    Public Sub ClearingTheHangingShelvesOfTheRunKeepsTheCredenza()
        Launch(Sub(f)
                   Place(f, "picShell")
                   ' Two hanging shelves go onto case 0, with BaseCaseIndex and Ok_Place set by
                   ' hand in place of the drag.
                   For Each pic As String In {"picShelf2", "picShelf0"}
                       [Call](f, "picShelf_MouseDown", Find(f, pic), New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                       CType([Global]("_Shelf"), ctlShelves())(CInt([Global]("CurrentShelfIndex"))).BaseCaseIndex = 0
                       f.GetType().GetField("Ok_Place", Flags).SetValue(f, True)
                       [Call](f, "picShelf_MouseUp", Find(f, pic), New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                   Next
                   ' A press and release on the palette with no move between places nothing.
                   [Call](f, "picShelf_MouseDown", Find(f, "picShelf0"), New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                   [Call](f, "picShelf_MouseUp", Find(f, "picShelf0"), New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                   Assert.Equal(2, Cases()(0).ShelfCounts)
                   ' Deleting from the run leaves ShelfPlaced True; only Clear All Shelves sets it
                   ' to False.
                   [Call](f, "mnuPopupShelvesDeleteAllFromRun_Click", Nothing, EventArgs.Empty)
                   Assert.True(Cases()(0).ShelfPlaced)
                   [Call](f, "mnuEditClearAllShelves_Click", Nothing, EventArgs.Empty)
                   Assert.False(Cases()(0).ShelfPlaced)

                   ' Under a glass shelf the case takes no door, also once 16 inch is picked.
                   For Each surface As String In {"Glass", "Veneer"}
                       ' The dialog answer sets the surface and 24 inch, switches to 16 inch for
                       ' Veneer, and fills the door box only when grpDoor is enabled.
                       Answer = Sub(d)
                                    Dim height As ComboBox = CType(Find(d, "cobShelfHeight"), ComboBox)
                                    Find(d, "cobShelfOptions").Text = surface
                                    height.SelectedItem = "24 inch"
                                    If surface = "Veneer" Then height.SelectedItem = "16 inch"
                                    If Find(d, "grpDoor").Enabled Then Find(d, "cobShelfDoor").Text = "Veneer"
                                End Sub
                       [Call](f, "picShelf_MouseDown", Find(f, "picShelf0"), New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                       CType([Global]("_Shelf"), ctlShelves())(CInt([Global]("CurrentShelfIndex"))).BaseCaseIndex = 0
                       f.GetType().GetField("Ok_Place", Flags).SetValue(f, True)
                       [Call](f, "picShelf_MouseUp", Find(f, "picShelf0"), New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                   Next
                   ' Reads the last shelf placed, at CurrentShelfIndex after the Veneer pass.
                   Assert.Equal(ctlShelves.ShelfDoorOptions.None, CType([Global]("_Shelf"), ctlShelves())(CInt([Global]("CurrentShelfIndex"))).ShelfDoor)
               End Sub)
    End Sub

End Class
