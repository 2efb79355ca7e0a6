''' <summary>
''' The storage builder as 004 opens it: LaunchPanelBuilder on the product INI, then the form's own
''' handlers and methods, run inside its modal loop. Dialogs it opens are answered OK or Yes.
''' </summary>
Public Class BuilderTests

    ''' <summary>
    ''' A fixed folder under the temp path; every test in this class uses the same one, and
    ''' FreshSettings is given it again for each test.
    ''' </summary>
    Private Shared ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "DRATARENTests")
    Private ReadOnly ini As String

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test starts from fresh settings and a
    ''' product INI whose code RSS later appears as MC=RSS in saved specifications.
    ''' </summary>
    Public Sub New()
        ini = FreshSettings(Root, "DRATAREN")
        WriteProductIni(ini, "DRATAREN", Root, "RSS")
    End Sub

    Private Shared Function Folder(name As String) As String
        Return Path.Combine(Root, name)
    End Function

    ''' <summary>Launches the builder and runs work once its window is up, then closes it.</summary>
    Private Shared Function Launch(work As Action(Of frmBuilder)) As cBesideStorage
        Dim launcher As New cBesideStorage
        ' LaunchPanelBuilder(False) gives the demo-mode title that the first test checks; the
        ' window counts as ready once it is visible, and typeChanged is reset after the work runs.
        RunBuilder(Of frmBuilder)(Sub() launcher.LaunchPanelBuilder(False), Function(f) f.Visible, work, Sub() [Global]("typeChanged") = False)
        ' Returned so a test can check PanelClosed after the window is gone.
        Return launcher
    End Function

    Private Shared Property [Global](name As String) As Object
        Get
            ' GetField(name) without binding flags finds public fields only; an unknown name
            ' returns Nothing, and GetValue then throws.
            Return GetType(cBesideStorage).Assembly.GetType("DRATAREN.mDeclare").GetField(name).GetValue(Nothing)
        End Get
        Set(value As Object)
            GetType(cBesideStorage).Assembly.GetType("DRATAREN.mDeclare").GetField(name).SetValue(Nothing, value)
        End Set
    End Property

    Private Shared Function Find(f As frmBuilder, name As String) As Control
        ' Searches nested containers and takes the first match; a missing name throws
        ' IndexOutOfRangeException.
        Return f.Controls.Find(name, True)(0)
    End Function

    ''' <summary>Drops a one-high open base unit, as a mouse down on its palette picture does.</summary>
    Private Shared Sub PlaceOpenBase(f As frmBuilder)
        ' The handler is called with the Single_Open1 picture as sender and a left press at 0,0.
        [Call](f, "BS_Open1_MouseDown", Find(f, "Single_Open1"), New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    Private Shared Function BasePartNumber(f As frmBuilder) As String
        ' lblBasePartNumber is a Label array, and element 0 is the first base's label.
        Return DirectCast(f.GetType().GetField("lblBasePartNumber", Flags).GetValue(f), Label())(0).Text
    End Function

    Private Shared Sub SaveAs(f As frmBuilder, name As String)
        ' The Save menu takes the name from cboTypes, whereas the SaveAs menu asks for it through
        ' a file dialog.
        Find(f, "cboTypes").Text = name
        [Call](f, "Menu_Click", "Save")
    End Sub

    Private Shared Function Types(f As frmBuilder) As ListBox
        Return DirectCast(Find(f, "lstTypesList"), ListBox)
    End Function

    ''' <summary>Opens the type named from the type list, as a double click on it does.</summary>
    Private Shared Sub OpenFromList(f As frmBuilder, name As String)
        ' Cleared first because, on a list that allows several selections, setting SelectedItem
        ' adds to the selection instead of replacing it.
        Types(f).ClearSelected()
        Types(f).SelectedItem = name
        [Call](f, "OpenPanelTypeSelected")
    End Sub

    <Fact>
    Public Sub LaunchOpensTheBuilderInDemoModeWithItsPicturesAndRemembersTheTypeOnClose()
        Dim launcher = Launch(
            Sub(f)
                ' The form's timer handler is run by hand so that it sets the title.
                [Call](f, "Timer1_Tick", Nothing, EventArgs.Empty)
                Assert.EndsWith("[ Tests ] - DEMO MODE", f.Text)
                Assert.NotNull(DirectCast(Find(f, "Single_Open1"), PictureBox).Image)
                ' The first control of the function option group is tagged with the kit currently
                ' shown in cboKits.
                Assert.Equal(Find(f, "cboKits").Text, Find(f, "grpFuncationOption").Controls(0).Tag)
                ' This typed name is read back from the INI's Current Selected Type after the
                ' window closes.
                Find(f, "cboTypes").Text = "Kept"
            End Sub)
        Assert.True(launcher.PanelClosed)
        Assert.Equal("Kept", New PBComm.cComm().INI_Read("DRATAREN", "Current Selected Type", ini))
    End Sub

    <Fact>
    Public Sub PlacingABaseUnitBuildsItsPartNumbers()
        Launch(Sub(f)
                   PlaceOpenBase(f)
                   Assert.Equal(1, [Global]("baseCount"))
                   Assert.Equal("QBSO-1724-ZNNNNFN", BasePartNumber(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveAsWritesTheTypeItsSymbolAndItsSpecificationUnderTheNameTyped()
        Launch(Sub(f)
                   PlaceOpenBase(f)
                   ' Set before the menu call because the Save As file dialog blocks until it is
                   ' answered; T1.pty yields the type name T1 and a list entry that keeps the
                   ' extension.
                   AnswerFileDialog("T1.pty")
                   [Call](f, "Menu_Click", "SaveAs")
                   Assert.Equal("T1", Find(f, "cboTypes").Text)
                   Assert.Contains("T1.pty", Types(f).Items.Cast(Of String)())
               End Sub)
        Assert.True(File.Exists(Path.Combine(Folder("proj"), "T1.pty")))
        Dim msb = File.ReadAllLines(Path.Combine(Folder("sym"), "T1.msb"))
        Assert.Contains("TY=T1", msb)
        Assert.Contains("SN=-QBSO-1724-ZNNNNFN-3", msb)
        Dim sif = File.ReadAllLines(Path.Combine(Folder("sif"), "T1.sif"))
        ' Skip(3) starts at the fourth line: part number, the RSS code from the constructor,
        ' quantity and tag.
        Assert.Equal({"PN=QBSO-1724-ZNNNNFN", "MC=RSS", "QT=1", "TG=Base Unit"}, sif.Skip(3).Take(4))
    End Sub

    <Fact>
    Public Sub ASavedTypeOpensAgainAsTheSameDesignAndOnlyOnce()
        Launch(Sub(f)
                   PlaceOpenBase(f)
                   SaveAs(f, "T1")
                   ' A second base is placed before the second save, so T2 holds two bases and T1
                   ' holds one.
                   PlaceOpenBase(f)
                   SaveAs(f, "T2")
                   [Call](f, "Menu_Click", "New")
                   Assert.Equal(0, [Global]("baseCount"))
                   OpenFromList(f, "T1.pty")
                   ' Opened onto a cleared design, T1 gives back exactly its one base and that
                   ' base's part number.
                   Assert.Equal(1, [Global]("baseCount"))
                   Assert.Equal("QBSO-1724-ZNNNNFN", BasePartNumber(f))
                   ' The base popup keeps the base's top (the height label stays), and the popup's
                   ' Lower Storage Options, answered OK, keep the base's shelf; its top and height
                   ' boxes rebuild the top's, the back's and the height label's text.
                   Dim text = Function(name As String) DirectCast(f.GetType().GetField(name, Flags).GetValue(f), Label())(0).Text
                   Dim box = Function(name As String) DirectCast(f.GetType().GetProperty(name, Flags).GetValue(f), ToolStripComboBox)
                   ' The base popup and its options act on the base that currentBaseIndex selects.
                   [Global]("currentBaseIndex") = 0
                   [Call](f, "mnuPopupBase_Opened", Nothing, EventArgs.Empty)
                   Assert.Equal("18'' H", text("lblTotalStorageHeight"))
                   [Call](f, "mnuBaseUnitOption_Click", Nothing, EventArgs.Empty)
                   Assert.Equal(1, DirectCast([Global]("cBase"), BaseUnit())(0).AccessoryShelf1)
                   ' Setting the popup combo's Text is enough to run its rebuild; no click is
                   ' needed.
                   box("mnuCboChangeStorageTop").Text = "Laminate, Edgeband, Green Core"
                   Assert.Equal("QBRA-1824-LJG", text("lblTopPartnumber"))
                   ' Traced: height 23 gives the back part QBBK-2324-S and a height label of 24''
                   ' H, up from 18'' H.
                   box("mnuCboChangeHeight").Text = "23"
                   Assert.Equal({"QBBK-2324-S", "24'' H"}, {text("lblBackPartnumber"), text("lblTotalStorageHeight")})
                   ' A top taken off and put back from the popup moves the height label; reopened,
                   ' the green-core top keeps its core through the popup and Lower Storage Options.
                   box("mnuCboChangeStorageTop").Text = "No Top"
                   box("mnuCboChangeStorageTop").Text = "Veneer, Wood Edgeband, Green Core"
                   Assert.Equal({"QBRA-1824-WKG", "24'' H"}, {text("lblTopPartnumber"), text("lblTotalStorageHeight")})
                   ' T1 is saved over under the same name, then reopened from a cleared design.
                   SaveAs(f, "T1")
                   [Call](f, "Menu_Click", "New")
                   OpenFromList(f, "T1.pty")
                   [Call](f, "mnuPopupBase_Opened", Nothing, EventArgs.Empty)
                   [Call](f, "mnuBaseUnitOption_Click", Nothing, EventArgs.Empty)
                   Assert.Equal("QBRA-1824-WKG", text("lblTopPartnumber"))
                   OpenFromList(f, "T2.pty")
                   ' T2 replaces the open T1 rather than adding to it: the count is 2 bases, not 1
                   ' + 2 = 3.
                   Assert.Equal(2, [Global]("baseCount"))
                   ' With the first unit's top taken off, the second unit's top opens again too.
                   [Global]("currentBaseIndex") = 0
                   [Call](f, "mnuPopupBase_Opened", Nothing, EventArgs.Empty)
                   box("mnuCboChangeStorageTop").Text = "No Top"
                   SaveAs(f, "T2")
                   [Call](f, "Menu_Click", "New")
                   OpenFromList(f, "T2.pty")
                   ' cStorageTop(1) is the second unit's top, and it is placed again after the
                   ' save and reopen.
                   Assert.True(DirectCast([Global]("cStorageTop"), BaseUnitTop())(1).Placed)
                   PlaceOpenBase(f)
                   OpenFromList(f, "T2.pty")
                   ' Two bases come from T2 and one is placed by hand; opening T2 again while it
                   ' is the open type leaves all three.
                   Assert.Equal(3, [Global]("baseCount"))
                   ' A copy of T1 under a new name is opened through the Open menu's file dialog:
                   ' it has one base, and StorageTypeName is taken from the file name.
                   File.Copy(Path.Combine(Folder("proj"), "T1.pty"), Path.Combine(Folder("proj"), "T3.pty"))
                   AnswerFileDialog("T3.pty")
                   [Call](f, "Menu_Click", "Open")
                   Assert.Equal(1, [Global]("baseCount"))
                   Assert.Equal("T3", f.GetType().GetField("StorageTypeName", Flags).GetValue(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub TheDeleteKeyRemovesTheTypeItsSymbolAndItsSpecification()
        Launch(Sub(f)
                   PlaceOpenBase(f)
                   SaveAs(f, "T1")
                   Types(f).SelectedIndex = 0
                   ' The Delete key on the selected entry removes it from the list and deletes the
                   ' type's .pty, .msb and .sif files, which is checked after the window closes.
                   [Call](f, "lstTypesList_KeyDown", Types(f), New KeyEventArgs(Keys.Delete))
                   Assert.Empty(Types(f).Items)
               End Sub)
        Assert.False(File.Exists(Path.Combine(Folder("proj"), "T1.pty")))
        Assert.False(File.Exists(Path.Combine(Folder("sym"), "T1.msb")))
        Assert.False(File.Exists(Path.Combine(Folder("sif"), "T1.sif")))
    End Sub

    <Fact>
    Public Sub SaveRefusesAnEmptyOrSpacedTypeName()
        Launch(Sub(f)
                   PlaceOpenBase(f)
                   Find(f, "cboTypes").Text = ""
                   ' SaveFiles returns False both for an empty name and for a name with a space,
                   ' and the empty proj folder after the run shows nothing was written.
                   Assert.False([Call](f, "SaveFiles"))
                   Find(f, "cboTypes").Text = "My Type"
                   Assert.False([Call](f, "SaveFiles"))
               End Sub)
        Assert.Empty(Directory.GetFiles(Folder("proj")))
    End Sub

    <Fact>
    Public Sub TheStatusBarChoiceFromTheMenuComesBackOnTheNextLaunch()
        ' Both launches run in one test, so the constructor's settings are not renewed between
        ' them; the hidden status bar in the second launch comes from what the first launch
        ' stored.
        Launch(Sub(f) [Call](f, "mnuStatusbar_Click", Nothing, EventArgs.Empty))
        Launch(Sub(f) Assert.False(Find(f, "StatusBar").Visible))
    End Sub

    <Fact>
    Public Sub BackToBackFlipAddsFillerPanelsAndTheBackSideHoldsNoMoreThanTheFront()
        Launch(Sub(f)
                   ' Back to back is chosen before the first base goes down.
                   DirectCast(Find(f, "optBackToBack"), RadioButton).Checked = True
                   PlaceOpenBase(f)
                   ' Switches to the other side; the filler panel appears with its part number
                   ' once the side changes.
                   [Call](f, "lblSide_Click", Nothing, EventArgs.Empty)
                   Dim filler = DirectCast([Global]("cFillerPanel"), FillerPanel())(0)
                   Assert.True(filler.Visible)
                   Assert.Equal("QAFF-0017-AL", filler.Partnumber)
                   PlaceOpenBase(f)
                   PlaceOpenBase(f)
                   ' There is one base on the front, so of the two drops on the back only one is
                   ' kept, making 2 in all.
                   Assert.Equal(2, [Global]("baseCount"))
                   ' Saved twice, the pair still takes one bracket, and every shelf has its Y.
                   SaveAs(f, "B1")
                   SaveAs(f, "B1")
               End Sub)
        Dim sif = File.ReadAllLines(Path.Combine(Folder("sif"), "B1.sif"))
        ' The QT line just before the Ganging Brects tag gives its quantity: 1 for the pair, even
        ' after two saves.
        Assert.Equal("QT=1", sif(Array.IndexOf(sif, "TG=Ganging Brects") - 1))
        ' No IP= line may hold an empty field between commas.
        Assert.DoesNotContain(File.ReadAllLines(Path.Combine(Folder("sym"), "B1.msb")), Function(l) l.StartsWith("IP=") AndAlso l.Contains(",,"))
    End Sub

    <Fact>
    Public Sub AResizedTopCoversTheUnitsBesideItOnEitherSide()
        ' In line on the back, a top widened toward index 0 takes its flags from the far unit.
        Launch(Sub(f)
                   ' Three bases are placed in line, and the side is switched before any resizing.
                   For i = 1 To 3 : PlaceOpenBase(f) : Next
                   [Call](f, "lblSide_Click", Nothing, EventArgs.Empty)
                   Dim bases = DirectCast([Global]("cBase"), BaseUnit())
                   For b = 1 To 2
                       Dim top = DirectCast([Global]("cStorageTop"), BaseUnitTop())(bases(b).StorageTopIndex)
                       [Global]("currentBaseTopIndex") = bases(b).StorageTopIndex
                       ' Traced: b=1 widens base 1's top to two base widths, and b=2 widens base
                       ' 2's top to three; each resize must leave the top marked IsLastCase.
                       top.Width = bases(0).Width * (b + 1)
                       [Call](f, "ResizeStorageTopToTheBase")
                       Assert.True(top.IsLastCase)
                   Next
               End Sub)
        ' Back to back, a top narrowed from three linked units to two keeps the second one listed.
        Launch(Sub(f)
                   DirectCast(Find(f, "optBackToBack"), RadioButton).Checked = True
                   For i = 1 To 3 : PlaceOpenBase(f) : Next
                   Dim top = DirectCast([Global]("cStorageTop"), BaseUnitTop())(0)
                   [Global]("currentBaseTopIndex") = 0
                   ' The top is widened to three base widths, then narrowed to two.
                   For n = 3 To 2 Step -1
                       top.Width = DirectCast([Global]("cBase"), BaseUnit())(0).Width * n
                       [Call](f, "ResizedStorageTopToTheBase_2")
                   Next
                   ' spanBaseIndex has four slots; the two bases still under the top fill slots 0
                   ' and 1, and the unused slots hold -1.
                   Assert.Equal({0, 1, -1, -1}, top.spanBaseIndex)
               End Sub)
    End Sub

    <Fact>
    Public Sub OverheadAndHutchShelfOptionsRebuildTheirOwnPartNumbers()
        Launch(Sub(f)
                   Dim overhead = DirectCast([Global]("cOverhead"), Overhead())(0)
                   [Global]("currentOverheadIndex") = 0
                   overhead.Unit = Overhead.OverheadStorageUnits.DualSidedSlidingDoors
                   overhead.CaseSurfaceMaterial = Overhead.OverheadSurfaceMaterial.Wood
                   overhead.DoorLock = cStorage.LockOptions.Locking
                   ' The option click rebuilds Partnumber from the overhead's fields set above.
                   [Call](f, "mnuOverheadOption_Click", Nothing, EventArgs.Empty)
                   Assert.Equal("QUS2-1624-EWSVL", overhead.Partnumber)
                   overhead.Sliding = cStorage.SlidingDoorProud.Right
                   [Call](f, "mnuOverheadOption_Click", Nothing, EventArgs.Empty)
                   ' Only Sliding changed, and the part number moves from QUS2-1624-EWSVL to
                   ' QUS2-1624-DWSVL.
                   Assert.Equal("QUS2-1624-DWSVL", overhead.Partnumber)
                   Dim kit = DirectCast([Global]("cStanchionKit"), StanchionKit())(0)
                   ' Kept so the test can show that the hutch shelf change below leaves the kit's
                   ' own number alone.
                   Dim kitNumber = kit.Partnumber
                   [Global]("currentStanchionIndex") = 0
                   kit.HutchShelfIndex = 0
                   ' Setting the combo's Text is enough to rebuild the hutch shelf's part number.
                   DirectCast(f.GetType().GetProperty("mnuCmbHutchShelf", Flags).GetValue(f), ToolStripComboBox).Text = "Wood"
                   Assert.Equal("QUHT-1624-W", DirectCast([Global]("cHutchShelf"), HutchShelf())(0).Partnumber)
                   Assert.Equal(kitNumber, kit.Partnumber)
               End Sub)
    End Sub

    <Fact>
    Public Sub LowerStorageOptionsKeepTheCenterShelvesOfATripleUnit()
        Launch(Sub(f)
                   PlaceOpenBase(f)
                   Dim b = DirectCast([Global]("cBase"), BaseUnit())(0)
                   b.BaseUnitConfigurationType = cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor
                   b.AccessoryShelf1 = 2 : b.AccessoryShelf2 = 1
                   [Global]("currentBaseIndex") = 0
                   ' The triple configuration's two shelf counts, 2 and 1, must come back
                   ' unchanged after the options dialog.
                   [Call](f, "mnuBaseUnitOption_Click", Nothing, EventArgs.Empty)
                   Assert.Equal({2, 1}, {b.AccessoryShelf1, b.AccessoryShelf2})
               End Sub)
    End Sub

    <Fact>
    Public Sub AReopenedTypeListsItsShelfOptionsOnce()
        Launch(Sub(f)
                   PlaceOpenBase(f)
                   SaveAs(f, "T1")
                   Dim pty = Path.Combine(Folder("proj"), "T1.pty")
                   ' Edits the saved type so base 0's AccessoryShelf1 has one group with code A;
                   ' the reopened base must hold "A " once, not the code repeated.
                   File.WriteAllText(pty, File.ReadAllText(pty).Replace("AccessoryShelf1_ONCounter_0=0", "AccessoryShelf1_ONCounter_0=1").Replace("AccessoryShelf1_GtableCounter_0=0", "AccessoryShelf1_GtableCounter_0=1").Replace("AccessoryShelf1_Options_0=", String.Join(Environment.NewLine, "0_1_AccessoryShelf1_ONGtableCounter=1", "0_1_1_AccessoryShelf1_ON=A", "AccessoryShelf1_Options_0=A ")))
                   [Call](f, "Menu_Click", "New")
                   OpenFromList(f, "T1.pty")
                   Assert.Equal("A ", DirectCast([Global]("cBase"), BaseUnit())(0).AccessoryShelf1_Options)
               End Sub)
    End Sub

    <Fact>
    Public Sub NewClearsAPlacedOverheadThatNoBaseHolds()
        Launch(Sub(f)
                   Dim overhead = DirectCast([Global]("cOverhead"), Overhead())(0)
                   ' Placed by hand, with no base holding it.
                   overhead.Placed = True
                   [Call](f, "Menu_Click", "New")
                   Assert.False(overhead.Placed)
               End Sub)
    End Sub

End Class
