''' <summary>
''' The PPU2 builder as 004 opens it: LaunchPanelBuilder on the product INI, then the form's own
''' handlers and methods, run inside its modal loop. Dialogs it opens are answered OK or Yes.
''' </summary>
Public Class BuilderTests

    ''' <summary>
    ''' Every test uses this one fixed root; its "proj", "sif" and "sym" folders receive what the
    ''' builder saves, and several tests expect them to start empty.
    ''' </summary>
    Private Shared ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "PPU2Tests")
    ''' <summary>
    ''' The widths a saved type gets one .sif for, in order; index w lines up with numbers(w) in the
    ''' save test.
    ''' </summary>
    Private Shared ReadOnly Widths() As Integer = {24, 30, 36, 42, 48, 60}

    Public Sub New()
        ' This is reset so that Ready waits for the picture this launch takes on Shown, rather
        ' than seeing the previous test's bitmap still in the shared module field.
        [Global]("bmpPanelType") = Nothing
        ' The last argument "HAW" comes back as MC= in every .sif and as MF= in the .msb.
        WriteProductIni(FreshSettings(Root, "PPU2"), "PPU2", Root, "HAW")
    End Sub

    Private Shared Function Folder(name As String) As String
        Return Path.Combine(Root, name)
    End Function

    ''' <summary>
    ''' Launches the builder registered, as 004 does, runs work once the window is ready, and closes it.
    ''' </summary>
    Private Shared Function Launch(work As Action(Of frmPanelBuilder)) As cPBU2
        Dim launcher As New cPBU2
        ' RunBuilder is given the launch call, Ready as the test for a usable window, the work,
        ' and ClearChanged. ClearChanged resets typeChanged before the window goes, as the tests
        ' also do before each step that replaces the design.
        RunBuilder(Of frmPanelBuilder)(Sub() launcher.LaunchPanelBuilder(True), AddressOf Ready,
            Sub(f)
                ' This is set inside the loop, after the form is up, so the frame option window
                ' stays closed unless a test turns it back on, as the frame-options test does.
                [Global]("ShowOptionWindow") = False
                work(f)
            End Sub, AddressOf ClearChanged)
        ' The launcher is returned after the form has closed, so the caller can check PanelClosed.
        Return launcher
    End Function

    ''' <summary>The window is up once it has taken its type picture on Shown.</summary>
    Private Shared Function Ready(f As frmPanelBuilder) As Boolean
        Return [Global]("bmpPanelType") IsNot Nothing
    End Function

    Private Shared Sub ClearChanged()
        [Global]("typeChanged") = False
    End Sub

    Private Shared Function Field(f As frmPanelBuilder, name As String) As Object
        ' Reads a non-public field of the form by name with Flags; a misspelled name makes
        ' GetField return Nothing, and GetValue then throws.
        Return f.GetType().GetField(name, Flags).GetValue(f)
    End Function

    Private Shared Property [Global](name As String) As Object
        Get
            ' The builder's globals are shared fields of the PPU2.mDeclare module in cPBU2's
            ' assembly, so the target object is Nothing.
            Return GetType(cPBU2).Assembly.GetType("PPU2.mDeclare").GetField(name, Flags).GetValue(Nothing)
        End Get
        Set(value As Object)
            GetType(cPBU2).Assembly.GetType("PPU2.mDeclare").GetField(name, Flags).SetValue(Nothing, value)
        End Set
    End Property

    Private Shared Function Tiles() As U2PAD()
        ' The shared tile array; the tests filter it by Placed and PanelLocation.
        Return DirectCast([Global]("cTile"), U2PAD())
    End Function

    Private Shared Function Panels() As cU2Panel()
        Return DirectCast([Global]("cPanel"), cU2Panel())
    End Function

    Private Shared Function Find(f As frmPanelBuilder, name As String) As Control
        ' Searches every descendant because of the True argument; indexing with (0) throws when no
        ' control has that name, so a renamed control fails at once.
        Return f.Controls.Find(name, True)(0)
    End Function

    ''' <summary>
    ''' Left button, one click, at 0,0 and with no wheel delta; it is shared by every palette press.
    ''' </summary>
    Private Shared ReadOnly LeftClick As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)

    ''' <summary>A mouse down on a frame of the palette, as the user picks a base frame.</summary>
    Private Shared Sub PickFrame(f As frmPanelBuilder, handler As String, label As String)
        ' The handler name is passed separately because palette labels are wired to different
        ' handlers, such as lblFram32_MouseDown and BaseFrame_MouseDown.
        [Call](f, handler, Find(f, label), LeftClick)
    End Sub

    ''' <summary>
    ''' Drags a fabric tile from the palette onto a face, lifted the given pixels above the bottom,
    ''' and drops it there: the mouse down on the palette, a move judged at the spot, the mouse up.
    ''' </summary>
    Private Shared Function DropTile(f As frmPanelBuilder, label As String, faceLeft As String, Optional lift As Integer = 0) As U2PAD
        ' The press on the palette makes the form take a tile and store its index in
        ' intCurrentTile, which is read back on the next line.
        [Call](f, "Ex_Fabric_MouseDown", Find(f, label), LeftClick)
        Dim i As Short = CShort(Field(f, "intCurrentTile"))
        Dim tile As U2PAD = Tiles()(i)
        ' Puts the tile one pixel inside the face's left edge, with its bottom at Tile_Level1 + 30
        ' - lift. Example: Tile_Level1 100 and tile height 30 give Y = 100 for lift 0 and Y = 85
        ' for lift 15.
        tile.Location = New Point(CInt(Field(f, faceLeft)) + 1, CInt([Global]("Tile_Level1")) + 30 - tile.Height - lift)
        ' The move and the release are called with the tile index rather than mouse arguments; the
        ' Placed flag on the returned tile shows whether TileMouseUp accepted the spot.
        [Call](f, "TileMouseMove", i)
        [Call](f, "TileMouseUp", i, False)
        Return tile
    End Function

    ''' <summary>
    ''' A 32 core frame with a 32 fabric base tile on each face, saved through Save As as t1.pty
    ''' (the type T1) once the timer has shown its total height: until then a new type takes that
    ''' height as its name.
    ''' </summary>
    Private Shared Sub SaveCompleteCore(f As frmPanelBuilder)
        PickFrame(f, "lblFram32_MouseDown", "lblFram32_0")
        DropTile(f, "Ex_Fabric_4", "outsidePanelLeft")
        DropTile(f, "Ex_Fabric_4", "insidePanelLeft")
        [Call](f, "Timer_Tick", Nothing, EventArgs.Empty)
        AnswerFileDialog("t1.pty")
        Assert.True([Call](f, "SaveAs"))
    End Sub

    Private Shared Function Types(f As frmPanelBuilder) As ListBox
        Return DirectCast(Find(f, "lstTypeslist"), ListBox)
    End Function

    <Fact>
    Public Sub LaunchOpensTheBuilderOnTheProjectOfTheIniWithItsPictures()
        ' A type file that holds only its section header still has to appear in the list at
        ' launch.
        File.WriteAllLines(Path.Combine(Folder("proj"), "OLD.pty"), {"[PanelBuilder Info]"})
        Dim launcher = Launch(
            Sub(f)
                ' One tick is run before the window title is checked.
                [Call](f, "Timer_Tick", Nothing, EventArgs.Empty)
                Assert.StartsWith("ProjectPanel for UniGroup TOO - Panel Builder [Tests", f.Text)
                Assert.Equal({"OLD.pty"}, Types(f).Items.Cast(Of String)())
                Assert.NotNull(DirectCast(Find(f, "lblFram32_0"), Label).Image)
                Assert.NotNull(f.Icon)
            End Sub)
        ' PanelClosed is read on the launcher after the close; the shared PrintPreviewClosed must
        ' also read True, even though no preview was opened.
        Assert.True(launcher.PanelClosed)
        Assert.True(cPBU2.PrintPreviewClosed)
    End Sub

    <Fact>
    Public Sub PickingAFrameAsksForItsOptionsAndShowsItsPartNumberAndProperties()
        Launch(Sub(f)
                   ' Turned back on so that picking the frame opens the option window, which the
                   ' launch answers with OK.
                   [Global]("ShowOptionWindow") = True
                   PickFrame(f, "lblFram32_MouseDown", "lblFram32_0")
                   Dim faces = DirectCast(Field(f, "Outsidepanel"), Panel())
                   Assert.True(faces(0).Visible)
                   Assert.Equal(60, faces(0).Height)
                   ' With the option window accepted as it stands, the frame keeps
                   ' Non_power_with_raceway.
                   Assert.Equal(cU2Panel.PowerOption.Non_power_with_raceway, Panels()(0).pPowerOption)
                   Assert.Equal("E2BN-330-B", DirectCast(Field(f, "OutsideLabel"), Label())(0).Text)
                   Assert.Equal("32", Find(f, "lblBaseHeight").Text)
                   Dim grid = DirectCast(Find(f, "PanelPropertyGrid"), PropertyGrid)
                   ' While the base frame is selected the grid shows a cPanelFrameProperty;
                   ' selectedPanelIndex 1 has no frame yet, so the next click clears the grid.
                   [Call](f, "mnuCProperties_Click", Nothing, EventArgs.Empty)
                   Assert.IsType(Of cPanelFrameProperty)(grid.SelectedObject)
                   f.GetType().GetField("selectedPanelIndex", Flags).SetValue(f, 1)
                   [Call](f, "mnuCProperties_Click", Nothing, EventArgs.Empty)
                   Assert.Null(grid.SelectedObject)
                   ' Stacks an add-on from StackOn_0 and then right-clicks its label lblOutside_1,
                   ' so the properties shown belong to the add-on.
                   [Call](f, "StackOn_MouseDown", Find(f, "StackOn_0"), LeftClick)
                   [Call](f, "outsidePic_MouseMove", Find(f, "outsidePic_0"), LeftClick) ' the pointer last crossed the base frame's square
                   [Call](f, "lblOutside_MouseDown", Find(f, "lblOutside_1"), New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
                   [Call](f, "mnuCProperties_Click", Nothing, EventArgs.Empty)
                   Assert.Equal("E2AM-316", DirectCast(grid.SelectedObject, cPanelFrameProperty).PartNumber)
                   ' Cleared so that replacing the design is not treated as an unsaved change.
                   [Global]("typeChanged") = False
                   ' A frame picked through the BaseFrame handler replaces the core: the type
                   ' becomes Segmented and the face is 150 pixels high instead of 60.
                   PickFrame(f, "BaseFrame_MouseDown", "lblFram80_2")
                   Assert.Equal(cU2Panel.FrameTypes.Segmented, Panels()(0).pType)
                   Assert.Equal(150, faces(0).Height)
               End Sub)
    End Sub

    <Fact>
    Public Sub ADraggedBaseTileSnapsToTheBottomOfItsFaceWithItsPartNumber()
        Launch(Sub(f)
                   PickFrame(f, "lblFram32_MouseDown", "lblFram32_0")
                   ' Lift 0 puts the tile's bottom exactly on the drop line, so it snaps to the
                   ' bottom of the outside face.
                   Dim tile = DropTile(f, "Ex_Fabric_4", "outsidePanelLeft")
                   Assert.True(tile.Placed)
                   Assert.Equal(PanelLocations.Outside, tile.PanelLocation)
                   Assert.Equal(3, tile.Level)
                   Assert.Equal("E2JF-330", tile.PartNumber)
                   Assert.Equal(U2PAD.TileTypes.Fabric_Base, tile.PlacedType)
               End Sub)
    End Sub

    <Fact>
    Public Sub TilesAreRefusedAboveTheBottomAndOnFramesOtherThanCore()
        Launch(Sub(f)
                   ' On the 48 core frame, the Ex_Fabric_4 tile lifted 15 is refused, the
                   ' Ex_Fabric_2 tile lifted 60 goes in, and after that a tile at the bottom is
                   ' refused, so the order of the drops matters.
                   PickFrame(f, "lblFram48_MouseDown", "lblFram48_0")
                   Assert.False(DropTile(f, "Ex_Fabric_4", "outsidePanelLeft", 15).Placed)
                   Assert.True(DropTile(f, "Ex_Fabric_2", "outsidePanelLeft", 60).Placed)
                   Assert.False(DropTile(f, "Ex_Fabric_2", "outsidePanelLeft").Placed)
                   [Global]("typeChanged") = False
                   ' lblFram48_1 is another 48 frame, and no tile is placed on it.
                   PickFrame(f, "lblFram48_MouseDown", "lblFram48_1")
                   Assert.False(DropTile(f, "Ex_Fabric_5", "outsidePanelLeft").Placed)
               End Sub)
    End Sub

    <Fact>
    Public Sub MatchInsideToOutsideCopiesTheOutsideTiles()
        Launch(Sub(f)
                   PickFrame(f, "lblFram32_MouseDown", "lblFram32_0")
                   DropTile(f, "Ex_Fabric_4", "outsidePanelLeft")
                   ' Match copies the placed outside tile onto the inside face; Single fails if
                   ' the copy is missing or appears twice.
                   [Call](f, "mnuMatch_Click", Nothing, EventArgs.Empty)
                   Dim inside = Tiles().Single(Function(t) t.Placed AndAlso t.PanelLocation = PanelLocations.Inside)
                   Assert.Equal(U2PAD.TileTypes.Fabric_Base, inside.Type)
                   Assert.Equal(3, inside.Level)
               End Sub)
    End Sub

    <Fact>
    Public Sub ASavedTypeOpensAgainAsTheSameDesignAndDeletes()
        Launch(Sub(f)
                   SaveCompleteCore(f)
                   ' New clears every tile, so opening from the list has to rebuild the tiles from
                   ' T1.pty.
                   [Call](f, "mnuNew_Click", Nothing, EventArgs.Empty)
                   Assert.DoesNotContain(Tiles(), Function(t) t.Placed)
                   Types(f).SelectedIndex = 0
                   ' Opening from the list restores the frame, its height, both tiles in
                   ' outside-then-inside order, and the name T1.
                   [Call](f, "OpenPanelTypeSelected")
                   Assert.Equal(cU2Panel.FrameTypes.Core, Panels()(0).pType)
                   Assert.Equal(cU2Panel.PanelHeights.PH_32, Panels()(0).pPanelHeight)
                   Dim placed = Tiles().Where(Function(t) t.Placed).ToList()
                   Assert.Equal({PanelLocations.Outside, PanelLocations.Inside}, placed.Select(Function(t) t.PanelLocation).ToArray())
                   Assert.All(placed, Sub(t) Assert.Equal("E2JF-330", t.PartNumber))
                   Assert.Equal("T1", Find(f, "cboTypes").Text)
                   [Global]("typeChanged") = False
                   [Call](f, "mnuNew_Click", Nothing, EventArgs.Empty)
                   ' The second route is mnuOpen with the file dialog answered T1.pty; afterwards
                   ' the title ends with the file in brackets.
                   AnswerFileDialog("T1.pty")
                   [Call](f, "mnuOpen_Click", Nothing, EventArgs.Empty)
                   [Call](f, "Timer_Tick", Nothing, EventArgs.Empty)
                   Assert.Equal("T1", Find(f, "cboTypes").Text)
                   Assert.EndsWith("[Tests - T1.pty]", f.Text)
                   ' Delete on the list removes the type; the loop below then expects proj, sym
                   ' and sif all to be empty, so the delete takes the .pty, .msb, every width .sif
                   ' and the .Jpeg.
                   [Call](f, "lstTypesList_KeyDown", Types(f), New KeyEventArgs(Keys.Delete))
                   Assert.Empty(Types(f).Items)
               End Sub)
        For Each name As String In {"proj", "sym", "sif"}
            Assert.Empty(Directory.GetFiles(Folder(name)))
        Next
    End Sub

    <Fact>
    Public Sub SaveWritesTheTypeOneSifForEachWidthAndTheSymbol()
        ' The files are checked only after the form has closed.
        Launch(AddressOf SaveCompleteCore)
        Assert.Contains("PanelType=T1", File.ReadAllLines(Path.Combine(Folder("proj"), "T1.pty")))
        ' The expected frame part for each width, in the order of Widths, compared as literal
        ' text.
        Dim numbers = {"E2BN-230-B", "E2BN-3030-B", "E2BN-330-B", "E2BN-4230-B", "E2BN-430-B", "E2BN-530-B"}
        For w As Integer = 0 To 5
            Dim sif = File.ReadAllLines(Path.Combine(Folder("sif"), Widths(w) & "T1.sif"))
            ' Skip(1) passes over the first line; the next five lines are the frame part, empty PD
            ' and PL, the MC given to WriteProductIni, and a quantity of 1.
            Assert.Equal({"PN=" & numbers(w), "PD=", "PL=", "MC=HAW", "QT=1"}, sif.Skip(1).Take(5))
            ' Two fabric lines, one for each face, and TL=0 as the last line.
            Assert.Equal(2, sif.Count(Function(l) l.StartsWith("PN=E2JF-")))
            Assert.Equal("TL=0", sif.Last())
        Next
        Assert.True(File.Exists(Path.Combine(Folder("sif"), "T1.Jpeg")))
        Dim msb = File.ReadAllLines(Path.Combine(Folder("sym"), "T1.msb"))
        ' The first five lines of the .msb are fixed, apart from TY, which carries the type name,
        ' and MF, which carries the code given to WriteProductIni.
        Assert.Equal({"[Global]", "NumSym=12", "IF=PU", "TY=T1", "MF=HAW"}, msb.Take(5))
    End Sub

    <Fact>
    Public Sub ADoorNamesItsSymbolsWithTheHeightJoinedAsEveryOtherFrame()
        Launch(Sub(f)
                   ' The door has its own DoorFrame label, handled by BaseFrame_MouseDown.
                   PickFrame(f, "BaseFrame_MouseDown", "DoorFrame")
                   [Call](f, "Timer_Tick", Nothing, EventArgs.Empty)
                   ' The type is named through cboTypes, so SaveFiles is called directly instead
                   ' of going through Save As.
                   Find(f, "cboTypes").Text = "D1"
                   Assert.True([Call](f, "SaveFiles"))
                   ' The same door swung right is saved as D2; its 36 .sif part ends in R, where
                   ' D1's ends in L.
                   Panels()(0).DoorSwingRight = True
                   Find(f, "cboTypes").Text = "D2"
                   Assert.True([Call](f, "SaveFiles"))
               End Sub)
        Assert.Contains("SN=-U27836DLL3", File.ReadAllLines(Path.Combine(Folder("sym"), "D1.msb")))
        Assert.Contains("PN=E2DS-3678-BHL", File.ReadAllLines(Path.Combine(Folder("sif"), "36D1.sif")))
        Assert.Contains("PN=E2DS-3678-BHR", File.ReadAllLines(Path.Combine(Folder("sif"), "36D2.sif")))
    End Sub

    <Fact>
    Public Sub AnOutletCoverLimitsTheWidthsAndAddsItsCoverPart()
        Launch(Sub(f)
                   PickFrame(f, "lblFram32_MouseDown", "lblFram32_0")
                   ' With no-raceway power and a one-outlet cover, only widths 42, 48 and 60 get a
                   ' .sif, and the 48 file lists the cover part.
                   Panels()(0).pPowerOption = cU2Panel.PowerOption.Non_power_no_raceway
                   Panels()(0).pPortedRaceWayCover = cU2Panel.PortedRaceWayCover.OneOutletInSide
                   DropTile(f, "Ex_Fabric_4", "outsidePanelLeft")
                   DropTile(f, "Ex_Fabric_4", "insidePanelLeft")
                   [Call](f, "Timer_Tick", Nothing, EventArgs.Empty)
                   Find(f, "cboTypes").Text = "T2"
                   [Call](f, "SaveFiles")
               End Sub)
        ' OrderBy is needed because Directory.GetFiles does not promise any order.
        Assert.Equal({"42T2.sif", "48T2.sif", "60T2.sif"}, Directory.GetFiles(Folder("sif"), "*.sif").Select(AddressOf Path.GetFileName).OrderBy(Function(n) n))
        Assert.Contains("PN=E2RC-4-1WI", File.ReadAllLines(Path.Combine(Folder("sif"), "48T2.sif")))
        Assert.Contains("PN=E2BN-430-BE", File.ReadAllLines(Path.Combine(Folder("sif"), "48T2.sif")))
    End Sub

    <Fact>
    Public Sub AGlazedAddOnTakesTheGlassChosenAndComesOffAgain()
        Launch(Sub(f)
                   ' A 64 base takes a glazed add-on from StackOn_1; its default glass is Clear,
                   ' and the total goes from 64 to 80.
                   PickFrame(f, "BaseFrame_MouseDown", "lblFram64_0")
                   [Call](f, "StackOn_MouseDown", Find(f, "StackOn_1"), LeftClick)
                   Assert.Equal(cU2Panel.FrameTypes.AddOn_Glazed, Panels()(1).pType)
                   Assert.Equal(cU2Panel.GlassAddOnSubType.Clear, Panels()(1).pGlassAddOnSub)
                   Assert.Equal("E2AG-316-F", DirectCast(Field(f, "OutsideLabel"), Label())(1).Text)
                   Assert.Equal(80, Panels()(0).pPanelTotalHeight)
                   ' Removing the top hides face 1 and leaves a stack count of 0.
                   [Call](f, "mnuRemoveTop_Click", Nothing, EventArgs.Empty)
                   Assert.False(DirectCast(Field(f, "Outsidepanel"), Panel())(1).Visible)
                   Assert.Equal(0, Panels()(0).StackOnCount)
                   ' Three add-ons are stacked, and Remove All has to bring the count to 0 and the
                   ' shown total back to 64.
                   For i As Integer = 1 To 3
                       [Call](f, "StackOn_MouseDown", Find(f, "StackOn_0"), LeftClick)
                   Next
                   [Call](f, "mnuRemoveAll_Click", Nothing, EventArgs.Empty)
                   Assert.Equal(0, Panels()(0).StackOnCount)
                   Assert.Equal("64", Find(f, "lblTotalHeight").Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub PartNumberViewIsSavedAndShowsTheFrameTypeWhenOff()
        Launch(Sub(f)
                   PickFrame(f, "lblFram32_MouseDown", "lblFram32_0")
                   ' With part numbers turned off the label shows the frame type, and the setting
                   ' is read back from the product ini after the close.
                   [Call](f, "mnuPN_Click", Nothing, EventArgs.Empty)
                   Assert.Equal("Core", DirectCast(Field(f, "OutsideLabel"), Label())(0).Text)
               End Sub)
        Assert.Equal("False", New PBComm.cComm().INI_Read("Options", "Part Number", New PBComm.cComm().iniPath("PPU2")))
    End Sub

    ''' <summary>
    ''' Letters typed into the name box read as typed, upper case; past 20 the warning stays up once
    ''' the key is released (the form sees the key first); an empty name saves nothing.
    ''' </summary>
    <Fact>
    Public Sub TypedNamesReadAsTypedWarnPastTwentyAndAnEmptyOneSavesNothing()
        Launch(Sub(f)
                   PickFrame(f, "lblFram32_MouseDown", "lblFram32_0")
                   Dim box = DirectCast(Find(f, "cboTypes"), ComboBox)
                   box.Text = ""
                   For Each c As Char In "abcdefghijklmnopqrst"
                       ' SelectedText inserts at the caret the way typing does; the box shows the
                       ' letters in upper case.
                       box.SelectedText = c
                   Next
                   Assert.Equal("ABCDEFGHIJKLMNOPQRST", box.Text)
                   ' KeyDown goes to the box and KeyUp to the form, and the warning is read from
                   ' the first item of the status strip.
                   [Call](f, "cboTypes_KeyDown", box, New KeyEventArgs(Keys.U))
                   [Call](f, "frmPanelBuilder_KeyUp", f, New KeyEventArgs(Keys.U))
                   Assert.Equal("Panel type name cannot be longer than 20 characters.", DirectCast(Find(f, "StatusBar"), StatusStrip).Items(0).Text)
                   box.Text = ""
                   ' With the name emptied, SaveFiles returns False, and proj stays empty after
                   ' the close.
                   Assert.False([Call](f, "SaveFiles"))
               End Sub)
        Assert.Empty(Directory.GetFiles(Folder("proj")))
    End Sub

    ''' <summary>
    ''' Print Preview of two saved types from the type list, in demo mode: the builder hides (which
    ''' ends its ShowDialog), the preview has a page a type, and once it closes the builder's timer
    ''' shows the window again with its design and options as they were.
    ''' </summary>
    <Fact>
    Public Sub PreviewOfTwoSavedTypesShowsBothAndTheBuilderComesBackAsItWas()
        Dim builder As frmPanelBuilder = Nothing
        ' LaunchPanelBuilder(False) is the demo mode from the summary; keepOpen leaves the builder
        ' alive after the work so the test can close the preview and then check the form.
        RunBuilder(Of frmPanelBuilder)(Sub() Call New cPBU2().LaunchPanelBuilder(False), AddressOf Ready,
            Sub(f)
                builder = f
                [Global]("ShowOptionWindow") = False
                SaveCompleteCore(builder)
                ' A second type, t2, is saved so the list has two entries, and both are selected
                ' before the preview button is clicked.
                Find(builder, "cboTypes").Text = "t2"
                Assert.True([Call](builder, "SaveFiles"))
                Types(builder).SetSelected(0, True)
                Types(builder).SetSelected(1, True)
                Dim bar = DirectCast(Find(builder, "PanelTypeTooBar"), ToolStrip)
                ' The ItemClicked handler is called with the button looked up in the bar by its
                ' name.
                [Call](builder, "PanelTypeToolBar_ItemClicked", bar, New ToolStripItemClickedEventArgs(bar.Items("btnPreviewPanelType")))
            End Sub, AddressOf ClearChanged, keepOpen:=True)
        ' ClosePreview gets the builder and the expected page count of 2.
        ClosePreview(builder, 2)
        Try
            Assert.True(builder.Visible)
            Assert.Equal(2, Tiles().Count(Function(t) t.Placed))
            ' An option in the product ini has to read True after the hide, preview and show
            ' cycle.
            Assert.Equal("True", New PBComm.cComm().INI_Read("Options", "TAG 5 Is Color", New PBComm.cComm().iniPath("PPU2")))
        Finally
            ' Cleared before closing so that the close does not meet an unsaved change.
            [Global]("typeChanged") = False
            builder.Close()
        End Try
    End Sub

End Class
