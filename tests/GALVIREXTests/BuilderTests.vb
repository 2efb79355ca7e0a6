''' <summary>
''' The GALVIREX builder as 004 opens it: LaunchPanelBuilder on the product INI, then the form's own
''' handlers and methods, run inside its modal loop. Dialogs it opens are answered OK or Yes.
''' </summary>
Public Class BuilderTests

    ''' <summary>
    ''' A fixed temp folder shared by every test here; the proj, sym and sif folders under it hold
    ''' the saved files.
    ''' </summary>
    Private Shared ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "GALVIREXTests")
    ''' <summary>
    ''' One left press at 0,0, reused for every simulated mouse down and move.
    ''' </summary>
    Private Shared ReadOnly LeftClick As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)

    Public Sub New()
        ' Runs before each test, since xUnit builds a new instance for each one; the code HHN
        ' comes back as MC=HHN and MF=HHN in saved files.
        WriteProductIni(FreshSettings(Root, "GALVIREX"), "GALVIREX", Root, "HHN")
    End Sub

    Private Shared Function Folder(name As String) As String
        Return Path.Combine(Root, name)
    End Function

    ''' <summary>Launches the builder as 004 does, runs work once its window is up and closes it.</summary>
    Private Shared Function Launch(work As Action(Of frmBuilder), Optional registered As Boolean = True) As cPBHC
        Dim launcher As New cPBHC
        ' registered False gives the demo-mode copy; work is wrapped so every test starts with
        ' ShowOptionWindow on, and ClearChanged runs after it.
        RunBuilder(Of frmBuilder)(Sub() launcher.LaunchPanelBuilder(registered), AddressOf Ready,
            Sub(f)
                [Global]("ShowOptionWindow") = True
                work(f)
            End Sub, AddressOf ClearChanged)
        Return launcher
    End Function

    ''' <summary>Shown ends by marking the window visible in the INI; its DoEvents runs the launch's timer too.</summary>
    Private Shared Function Ready(f As frmBuilder) As Boolean
        ' Reads the INI path from the builder's own strPathINI field.
        Return ShownInIni([Global]("strPathINI"))
    End Function

    Private Shared Sub ClearChanged()
        [Global]("typeChanged") = False
    End Sub

    ''' <summary>A field of the module mDeclare or mTileInfo.</summary>
    Private Shared Property [Global](name As String) As Object
        Get
            Return ModuleField(name).GetValue(Nothing)
        End Get
        Set(value As Object)
            ModuleField(name).SetValue(Nothing, value)
        End Set
    End Property

    Private Shared Function ModuleField(name As String) As FieldInfo
        ' mDeclare is tried before mTileInfo; a name found in neither makes First throw
        ' InvalidOperationException.
        Return {"mDeclare", "mTileInfo"}.Select(Function(m) GetType(cPBHC).Assembly.GetType("GALVIREX." & m).GetField(name, Flags)).First(Function(m) m IsNot Nothing)
    End Function

    Private Shared Function Tiles() As HCPAD()
        ' These are the product's own arrays, so reads see the live design and element writes
        ' reach the builder.
        Return DirectCast([Global]("cTile"), HCPAD())
    End Function

    Private Shared Function Panels() As cHCPanel()
        Return DirectCast([Global]("cPanel"), cHCPanel())
    End Function

    Private Shared Function Find(f As frmBuilder, name As String) As Control
        Return f.Controls.Find(name, True)(0)
    End Function

    Private Shared Sub Pick(f As frmBuilder, handler As String, picture As String)
        ' The palette picture is passed as the sender, together with a left press.
        [Call](f, handler, Find(f, picture), LeftClick)
    End Sub

    ''' <summary>
    ''' Drags a tile from the palette onto a face, its top the given pixels above the face's bottom,
    ''' and drops it there: the mouse down on the palette, a move judged at the spot, the mouse up.
    ''' </summary>
    Private Shared Function DropTile(f As frmBuilder, handler As String, picture As String, face As String, Optional lift As Integer = 0) As HCPAD
        Pick(f, handler, picture)
        ' The mouse down leaves the index of the tile it took in IntcurrentTile.
        Dim i As Short = CShort([Global]("IntcurrentTile"))
        Dim tile As HCPAD = Tiles()(i)
        Dim target As Control = Find(f, face)
        ' Face and form are related through screen coordinates because Find may return a face
        ' nested inside other containers.
        Dim bottom As Integer = f.PointToClient(target.PointToScreen(New Point(0, target.Height))).Y
        ' The tile goes two pixels in from the face's left. Traced: with the face bottom at 500, a
        ' tile 100 high and lift 200, the top lands at 200; with lift 0 the tile's bottom sits on
        ' the face's bottom.
        tile.Location = New Point(f.PointToClient(target.PointToScreen(Point.Empty)).X + 2, bottom - tile.Height - lift)
        ' The move comes before the up, in the order a drag sends them; the move is where the spot
        ' is judged.
        [Call](f, "TileMouseMove", CInt(i))
        [Call](f, "TileMouseUp", CInt(i), False)
        Return tile
    End Function

    Private Shared Sub Tick(f As frmBuilder)
        [Call](f, "Timer_Tick", Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>A 34 full frame with a 16 fabric tile on the outside face, saved under the name.</summary>
    Private Shared Function SaveFabricType(f As frmBuilder, name As String) As Boolean
        Pick(f, "Ex_BaseFrame_MouseDown", "Ex_BaseFrame_0")
        DropTile(f, "Ex_Fabric_MouseDown", "Ex_Fabric_1", "OutsidePanel_0")
        Find(f, "cboTypes").Text = name
        ' The name is set in both cboTypes and mDeclare.strPanelTypeName, as every save in these
        ' tests does.
        [Global]("strPanelTypeName") = name
        Return CBool([Call](f, "SaveFiles"))
    End Function

    Private Shared Function Types(f As frmBuilder) As ListBox
        Return DirectCast(Find(f, "lstTypesList"), ListBox)
    End Function

    <Fact>
    Public Sub LaunchOpensTheProjectOfTheIniWithItsPicturesAndRemembersTheType()
        ' Written before the launch so the type list already holds it when the window comes up.
        File.WriteAllLines(Path.Combine(Folder("proj"), "OLD.pty"), {"[PanelBuilder Info]"})
        Dim launcher = Launch(
            Sub(f)
                ' The timer's handler is run by hand so the title is set.
                Tick(f)
                Assert.Equal("ProjectPanel for Zalvovex Compose - Panel Builder [Tests - .pty]", f.Text)
                Assert.Equal({"OLD.pty"}, Types(f).Items.Cast(Of String)())
                Assert.NotNull(DirectCast(Find(f, "Ex_BaseFrame_0"), PictureBox).Image)
                Assert.NotNull(DirectCast(Find(f, "Ex_Fabric_1"), PictureBox).Image)
                Assert.NotNull(f.Icon)
                ' The remembered type comes from strPanelTypeName and is read back from the INI
                ' after the window closes.
                [Global]("strPanelTypeName") = "OLD"
            End Sub)
        Assert.True(launcher.PanelClosed)
        Assert.Equal("OLD", New PBComm.cComm().INI_Read("GALVIREX", "Current Selected Type", New PBComm.cComm().iniPath("GALVIREX"), ""))
    End Sub

    <Fact>
    Public Sub AnUnregisteredCopyRunsInDemoMode()
        Launch(Sub(f)
                   Tick(f)
                   Assert.EndsWith("- DEMO MODE", f.Text)
                   ' Flattens the first level of each main menu; Single throws if an item is
                   ' missing or appears twice.
                   Dim menus = DirectCast(Find(f, "mnuMain"), MenuStrip).Items.Cast(Of ToolStripMenuItem)().SelectMany(Function(m) m.DropDownItems.OfType(Of ToolStripMenuItem)())
                   Assert.False(menus.Single(Function(m) m.Name = "mnuSave").Enabled)
                   Assert.False(menus.Single(Function(m) m.Name = "mnuPrint").Enabled)
               End Sub, False)
    End Sub

    <Fact>
    Public Sub EachBaseFrameSetsItsTypeHeightAndPartNumber()
        Launch(Sub(f)
                   Pick(f, "Ex_BaseFrame_MouseDown", "Ex_BaseFrame_0")
                   ' Frame picture 0 gives a full frame whose part number keeps xx; saving
                   ' replaces xx with each width, as the Save test shows.
                   Assert.Equal(cHCPanel.PanelTypes.PT_Full, Panels()(0).Type)
                   Assert.Equal("VZFF-34xx-NNNNNR", Panels()(0).PartNumber)
                   ' A hardwired raceway stays hardwired when its options are opened and kept.
                   Panels()(0).pRacewayPowerType = cHCPanel.BaseRacewayPowerType.Hardwire
                   Panels()(0).pRacewayPower = "C"
                   [Call](f, "ShowPanelOption", False, False)
                   Assert.Equal(cHCPanel.BaseRacewayPowerType.Hardwire, Panels()(0).pRacewayPowerType)
                   ' The Ex_OpenBaseFrame_5 picture gives an open frame of height PH_74.
                   Pick(f, "Ex_OpenBaseFrame_MouseDown", "Ex_OpenBaseFrame_5")
                   Assert.Equal(cHCPanel.PanelTypes.PT_Open, Panels()(0).Type)
                   Assert.Equal(cHCPanel.PanelHeights.PH_74, Panels()(0).pHeight)
                   Pick(f, "Ex_GlassFrame_WithRaceway_MouseDown", "Ex_GlassFrame_RC0")
                   Assert.Equal(cHCPanel.PanelTypes.PT_Glass, Panels()(0).Type)
                   Assert.Equal("VZGF-42xx-NNHH1", Panels()(0).PartNumber)
                   ' The no-raceway glass frame responds to a Click, not to a mouse down.
                   [Call](f, "Ex_GlassFrame_NoRaceway_Click", Find(f, "Ex_GlassFrame_NRC0"), EventArgs.Empty)
                   Assert.Equal(cHCPanel.PanelTypes.PT_Glass_NoRaceway, Panels()(0).Type)
                   Pick(f, "Ex_SlidingDoor_MouseDown", "Ex_SlidingDoor0")
                   Assert.Equal(cHCPanel.PanelTypes.PT_SlidingDoor, Panels()(0).Type)
                   Assert.Equal("VUZF-66xx-XLNZ", Panels()(0).PartNumber)
               End Sub)
    End Sub

    <Fact>
    Public Sub StackFramesGoOnUpTo90InchesAndComeOffAgain()
        Launch(Sub(f)
                   Pick(f, "Ex_BaseFrame_MouseDown", "Ex_BaseFrame_5")
                   ' A Tick follows each pick or stack change, as the running timer would give.
                   Tick(f)
                   Dim stack = Find(f, "Ex_AddFrame_0")
                   ' A move comes before each down, as it would with a real press.
                   [Call](f, "Ex_AddFrame_MouseMove", stack, LeftClick)
                   [Call](f, "Ex_AddFrame_MouseDown", stack, LeftClick)
                   Tick(f)
                   Assert.Equal(1, Panels()(0).StackOnCount)
                   Assert.Equal(cHCPanel.PanelTypes.PT_Stack, Panels()(1).Type)
                   ' With one stack frame, the total height reads 90.
                   Assert.Equal("90", Find(f, "lblTotalHeight").Text)
                   [Call](f, "Ex_AddFrame_MouseMove", stack, LeftClick)
                   [Call](f, "Ex_AddFrame_MouseDown", stack, LeftClick)
                   ' A second stack frame on top is refused, so the count stays at 1.
                   Assert.Equal(1, Panels()(0).StackOnCount)
                   [Call](f, "mnuRemoveTop_Click", Nothing, EventArgs.Empty)
                   Assert.Equal(0, Panels()(0).StackOnCount)
                   Pick(f, "Ex_BaseFrame_MouseDown", "Ex_BaseFrame_0")
                   Tick(f)
                   ' On the shorter frame both glass pictures are tried, and only one goes on, as
                   ' a glass stack.
                   For Each glass As String In {"Ex_AddFrame_1", "Ex_AddFrame_0"}
                       [Call](f, "Ex_AddFrame_MouseMove", Find(f, glass), LeftClick)
                       [Call](f, "Ex_AddFrame_MouseDown", Find(f, glass), LeftClick)
                       Tick(f)
                   Next
                   Assert.Equal(1, Panels()(0).StackOnCount)
                   Assert.Equal(cHCPanel.PanelTypes.PT_GlassStack, Panels()(1).Type)
                   [Call](f, "mnuRemoveAll_Click", Nothing, EventArgs.Empty)
                   Assert.Equal(0, Panels()(0).StackOnCount)
               End Sub)
    End Sub

    <Fact>
    Public Sub ADroppedTileSnapsOntoItsFaceWithItsPartNumberAndIsRefusedWhereItMayNotGo()
        Launch(Sub(f)
                   Pick(f, "Ex_BaseFrame_MouseDown", "Ex_BaseFrame_0")
                   Dim tile = DropTile(f, "Ex_Fabric_MouseDown", "Ex_Fabric_1", "OutsidePanel_0")
                   Assert.True(tile.Placed)
                   Assert.Equal(PanelLocations.Outside, tile.PanelLocation)
                   ' XX in the tile's number becomes the width on save, as in VZTI-1636-FNN for
                   ' the 36 wide file.
                   Assert.Equal("VZTI-16XX-FNN", tile.PartNumber)
                   ' Dropped again on the same spot, over the tile already there, the tile is
                   ' refused.
                   Assert.False(DropTile(f, "Ex_Fabric_MouseDown", "Ex_Fabric_1", "OutsidePanel_0").Placed)
                   ' Lifted 200 pixels from the face's bottom, the drop is refused.
                   Assert.False(DropTile(f, "Ex_Fabric_MouseDown", "Ex_Fabric_1", "OutsidePanel_0", 200).Placed)
                   [Global]("typeChanged") = False
                   Pick(f, "Ex_GlassFrame_WithRaceway_MouseDown", "Ex_GlassFrame_RC0")
                   ' The glass frame's face refuses the fabric tile.
                   Assert.False(DropTile(f, "Ex_Fabric_MouseDown", "Ex_Fabric_1", "OutsidePanel_0").Placed)
                   ' A tall frame's face without raceway cover takes a matched wood set of any height.
                   [Global]("typeChanged") = False
                   Pick(f, "Ex_BaseFrame_MouseDown", "Ex_BaseFrame_5")
                   ' The cover is taken off the outside face before the wood set is dropped.
                   Panels()(0).pRacewayCover_Outside = "N"
                   Assert.True(DropTile(f, "Ex_WoodSet_MouseDown", "Ex_WoodSet_2", "OutsidePanel_0").Placed)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheTileMenusCopyInsertRecolourDeleteAndClearTiles()
        Launch(Sub(f)
                   Pick(f, "Ex_BaseFrame_MouseDown", "Ex_BaseFrame_0")
                   Dim tile = DropTile(f, "Ex_Fabric_MouseDown", "Ex_Fabric_0", "OutsidePanel_0")
                   ' Match copies the outside tile to the inside face with the same part number.
                   [Call](f, "mnuMatch_Click", Nothing, EventArgs.Empty)
                   Dim inside = Tiles().Single(Function(t) t.Placed AndAlso t.PanelLocation = PanelLocations.Inside)
                   Assert.Equal(tile.PartNumber, inside.PartNumber)
                   ' Control is held, sent as a key down to the form; a move and then a press 60
                   ' pixels above the outside face's bottom insert a second outside tile.
                   [Call](f, "frmBuilder_KeyDown", f, New KeyEventArgs(Keys.ControlKey))
                   Dim face = Find(f, "OutsidePanel_0")
                   [Call](f, "OutsidePanel_MouseMove", face, New MouseEventArgs(MouseButtons.None, 0, 2, face.Height - 60, 0))
                   [Call](f, "OutsidePanel_MouseDown", face, LeftClick)
                   Assert.Equal(2, Tiles().Count(Function(t) t.Placed AndAlso t.PanelLocation = PanelLocations.Outside))
                   ' The menu commands act on the tile held in IntcurrentTile.
                   [Global]("IntcurrentTile") = tile.Index
                   DirectCast(f.GetType().GetProperty("picStatusBarColor", Flags).GetValue(f), ToolStripItem).BackColor = Color.Red
                   ' The default colour is taken from the status bar's colour item, so the red set
                   ' there becomes the tile's colour.
                   [Call](f, "mnuTileToDefault_Click", Nothing, EventArgs.Empty)
                   Assert.Equal(Color.Red, tile.ButtonColor)
                   [Call](f, "mnuDeleteTile_Click", Nothing, EventArgs.Empty)
                   Assert.False(tile.Placed)
                   [Call](f, "mnuClearAll_Click", Nothing, EventArgs.Empty)
                   Assert.DoesNotContain(Tiles(), Function(t) t.Placed)
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveWritesTheTypeASifForEachAllowedWidthTheSymbolAndThePicture()
        Launch(Sub(f) Assert.True(SaveFabricType(f, "T1")))
        Assert.Contains("Name=ProjectPanel for  Zalvovex Compose", File.ReadAllLines(Path.Combine(Folder("proj"), "T1.pty")))
        ' There are eight widths, 18 to 60 in steps of 6; for w = 36 the frame line reads
        ' PN=VZFF-3436-NNNNNR and the tile line reads PN=VZTI-1636-FNN.
        For w As Integer = 18 To 60 Step 6
            Dim sif = File.ReadAllLines(Path.Combine(Folder("sif"), w & "T1.sif"))
            ' Of these frames only the 36 wide one is in the catalog data, which prices it.
            Dim priced As Boolean = w = 36
            ' Skip(1) passes over the first line; the next five are part number, description,
            ' price, the HHN code and quantity.
            Assert.Equal({"PN=VZFF-34" & w & "-NNNNNR", If(priced, "PD=Full frame, raceway base, 36W x 34H", "PD="), If(priced, "PL=489.00", "PL="), "MC=HHN", "QT=1"}, sif.Skip(1).Take(5))
            Assert.Contains("PN=VZTI-16" & w & "-FNN", sif)
        Next
        Dim msb = File.ReadAllLines(Path.Combine(Folder("sym"), "T1.msb"))
        ' The symbol file's first five lines include TY=T1 and the HHN code.
        Assert.Equal({"[Global]", "NumSym=17", "IF=HC", "TY=T1", "MF=HHN"}, msb.Take(5))
        Assert.True(File.Exists(Path.Combine(Folder("sif"), "T1.Jpeg")))
    End Sub

    <Fact>
    Public Sub GlassAndSlidingDoorFramesAreSavedOnlyForTheirWidths()
        Launch(Sub(f)
                   [Call](f, "Ex_GlassFrame_NoRaceway_Click", Find(f, "Ex_GlassFrame_NRC0"), EventArgs.Empty)
                   Find(f, "cboTypes").Text = "G1"
                   [Global]("strPanelTypeName") = "G1"
                   [Call](f, "SaveFiles")
                   Pick(f, "Ex_SlidingDoor_MouseDown", "Ex_SlidingDoor0")
                   Find(f, "cboTypes").Text = "D1"
                   [Global]("strPanelTypeName") = "D1"
                   [Call](f, "SaveFiles")
               End Sub)
        Dim written = Directory.GetFiles(Folder("sif"), "*.sif").Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n)
        ' A full frame gives eight width files, but the glass frame gives only six (18 to 48) and
        ' the sliding door two (36 and 42); the names sort as strings.
        Assert.Equal({"18G1.sif", "24G1.sif", "30G1.sif", "36D1.sif", "36G1.sif", "42D1.sif", "42G1.sif", "48G1.sif"}, written)
    End Sub

    <Fact>
    Public Sub ASavedTypeOpensAgainAsTheSameDesignAndDeletes()
        Launch(Sub(f)
                   SaveFabricType(f, "T1")
                   ' The 36 wide specification, kept to compare with a second save.
                   Dim sif As String = Path.Combine(Folder("sif"), "36T1.sif")
                   Dim first = File.ReadAllLines(sif)
                   [Call](f, "mnuNew_Click", Nothing, EventArgs.Empty)
                   Assert.DoesNotContain(Tiles(), Function(t) t.Placed)
                   Types(f).SelectedIndex = 0
                   ' Enter opens the selected type.
                   [Call](f, "lstTypesList_KeyDown", Types(f), New KeyEventArgs(Keys.Enter))
                   Assert.Equal(cHCPanel.PanelTypes.PT_Full, Panels()(0).Type)
                   Assert.Equal("VZFF-34xx-NNNNNR", Panels()(0).PartNumber)
                   Dim placed = Tiles().Single(Function(t) t.Placed)
                   Assert.Equal(PanelLocations.Outside, placed.PanelLocation)
                   Assert.Equal("VZTI-16XX-FNN", placed.PartNumber)
                   ' Saved again, the reopened type's options, none chosen, give the same records.
                   [Call](f, "SaveFiles")
                   Assert.Equal(first, File.ReadAllLines(sif))
                   File.Copy(Path.Combine(Folder("proj"), "T1.pty"), Path.Combine(Folder("proj"), "T2.pty"))
                   AnswerFileDialog("T2.pty")
                   ' The Open menu, with its dialog answered T2.pty, switches the shared type name
                   ' to T2.
                   [Call](f, "mnuOpen_Click", Nothing, EventArgs.Empty)
                   Assert.Equal("T2", [Global]("strPanelTypeName"))
                   File.Delete(Path.Combine(Folder("proj"), "T2.pty"))
                   ' With T2.pty gone from disk, the Delete key empties the list; the check after
                   ' the run finds no file left in proj, sym or sif, so T1's type, symbol, eight
                   ' specifications and picture were all removed.
                   [Call](f, "lstTypesList_KeyDown", Types(f), New KeyEventArgs(Keys.Delete))
                   Assert.Empty(Types(f).Items)
               End Sub)
        For Each name As String In {"proj", "sym", "sif"}
            Assert.Empty(Directory.GetFiles(Folder(name)))
        Next
    End Sub

    <Fact>
    Public Sub ATypeIsSavedOnlyUnderANameAFileCanHold()
        Launch(Sub(f)
                   ' An empty name saves nothing.
                   Assert.False(SaveFabricType(f, ""))
                   Assert.Empty(Directory.GetFiles(Folder("proj")))
                   ' The name T/1: saves as T1.pty, with the slash and colon dropped, as the
                   ' folder check after the run shows.
                   Assert.True(SaveFabricType(f, "T/1:"))
                   Dim box = DirectCast(Find(f, "cboTypes"), ComboBox)
                   box.Text = ""
                   For Each typed As String In {"a", "b", "c"}
                       ' Typed in lower case as three inserts, the letters are held by the box in
                       ' upper case as ABC.
                       box.SelectedText = typed
                   Next
                   Assert.Equal("ABC", box.Text)
               End Sub)
        Assert.Equal({"T1.pty"}, Directory.GetFiles(Folder("proj")).Select(Function(p) Path.GetFileName(p)))
    End Sub

    <Fact>
    Public Sub TheViewTogglesAreKeptInTheIni()
        Launch(Sub(f)
                   [Call](f, "mnuPN_Click", Nothing, EventArgs.Empty)
                   [Call](f, "mnuSIFTag5SideLevel_Click", Nothing, EventArgs.Empty)
               End Sub)
        Dim ini = File.ReadAllLines(New PBComm.cComm().iniPath("GALVIREX"))
        ' Each menu click stores its toggle in the product INI, which is found through
        ' cComm.iniPath.
        Assert.Contains("Part Number=False", ini)
        Assert.Contains("TAG 5 Is Color=False", ini)
    End Sub


    <Fact>
    Public Sub AnOldTypeOpensAndIsRewrittenInTheCurrentFormat()
        Dim file2 As String = Path.Combine(Folder("proj"), "OLD2.pty")
        File.WriteAllLines(file2, {"[PanelBuilder Info]", "Name=ProjectPanel for  Zalvovex Compose", "Version=2.1", "Panel Type=OLD2",
                                   "[Panels]", "Base Height=42", "Total Height=42", "Total Stack Height=0", "pTopTrim=N", "pRacewayPower=N",
                                   "pRacewayCover_Inside=N", "pRacewayCover_Outside=N", "pAcousticalLevel=R", "0_Visible=True", "0_pType=1", "0_pHeightSTR=42"})
        Launch(Sub(f)
                   Types(f).SelectedIndex = 0
                   ' Enter opens the old-format type, and its 0_pHeightSTR=42 comes back as PH_42.
                   [Call](f, "lstTypesList_KeyDown", Types(f), New KeyEventArgs(Keys.Enter))
                   Assert.Equal(cHCPanel.PanelHeights.PH_42, Panels()(0).pHeight)
                   ' The option window flag set on at launch is still on after the open.
                   Assert.True(CBool([Global]("ShowOptionWindow")))
                   ' A type that fails to load for the preview leaves the option window on and no preview.
                   [Call](f, "SetPrintVariables", 0, New String() {"NONE.pty"})
                   Assert.True(CBool([Global]("ShowOptionWindow")))
                   Assert.False(CBool(f.GetType().GetField("PrintPreview", Flags).GetValue(f)))
               End Sub)
        ' Closing leaves the old file rewritten with the Version line of the current format.
        Assert.Contains("Version=5.3.0.0", File.ReadAllLines(file2))
    End Sub

    <Fact>
    Public Sub TopTrimOptionsComeBackFromTheSavedTypeWithTheirDescriptions()
        Launch(Sub(f)
                   Pick(f, "Ex_BaseFrame_MouseDown", "Ex_BaseFrame_0")
                   With Panels()(0)
                       .TopCap = "HS"
                       .TopTrim_Gtable_Counter = 1
                       .TopTrimON_Counter = 1
                       .TopTrimON_Level = {0, 1}
                       ' New String(1, 1) {} makes 2 by 2 arrays with bounds 0 to 1, so index (1,
                       ' 1) is valid; the level array likewise starts at 0.
                       .TopTrimOption.ONs = New String(1, 1) {}
                       .TopTrimOption.ODs = New String(1, 1) {}
                       .TopTrimOption.OGs = New String(1, 1) {}
                       .TopTrimOption.OLs = New String(1, 1) {}
                       .TopTrimOption.ONs(1, 1) = "P1"
                       .TopTrimOption.ODs(1, 1) = "Paint"
                   End With
                   Find(f, "cboTypes").Text = "T3"
                   [Global]("strPanelTypeName") = "T3"
                   ' Saved, cleared with New, then reopened through Enter, so the trim codes must
                   ' come from the file.
                   [Call](f, "SaveFiles")
                   [Call](f, "mnuNew_Click", Nothing, EventArgs.Empty)
                   Types(f).SelectedIndex = 0
                   [Call](f, "lstTypesList_KeyDown", Types(f), New KeyEventArgs(Keys.Enter))
                   Assert.Equal("P1", Panels()(0).TopTrimOption.ONs(1, 1))
                   Assert.Equal("Paint", Panels()(0).TopTrimOption.ODs(1, 1))
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingAChangedTypeOffersToSaveIt()
        Launch(Sub(f)
                   Pick(f, "Ex_BaseFrame_MouseDown", "Ex_BaseFrame_0")
                   Find(f, "cboTypes").Text = "C1"
                   [Global]("strPanelTypeName") = "C1"
                   [Global]("typeChanged") = True
                   ' For a named, changed type, the prompt saves it under C1 and returns False,
                   ' letting the close go on.
                   Assert.False(CBool([Call](f, "PromptForSaving")))
                   ' With no name, the save goes through SaveAs, whose file dialog is answered
                   ' N1.pty; the box then reads N1 and sym gets N1.msb.
                   [Global]("strPanelTypeName") = ""
                   AnswerFileDialog("N1.pty")
                   Assert.True(CBool([Call](f, "SaveAs")))
                   Assert.Equal("N1", Find(f, "cboTypes").Text)
                   ' Cancelling the Save As the prompt opens keeps the window and its changes.
                   [Global]("strPanelTypeName") = ""
                   [Global]("typeChanged") = True
                   Using cancel As New Timer With {.Interval = 100}
                       ' Finds the open dialog titled Save As and presses its Cancel button; the
                       ' ?. operator skips the click until the button exists.
                       AddHandler cancel.Tick, Sub() Application.OpenForms.Cast(Of Form)().Where(Function(d) d.Text = "Save As").SelectMany(AddressOf All).OfType(Of Button)().FirstOrDefault(Function(b) b.Text = "Cancel")?.PerformClick()
                       ' Started before the blocking prompt, so the Cancel press comes from inside
                       ' the dialog's loop.
                       cancel.Start()
                       Assert.True(CBool([Call](f, "PromptForSaving")))
                   End Using
               End Sub)
        Assert.True(File.Exists(Path.Combine(Folder("proj"), "C1.pty")))
        Assert.True(File.Exists(Path.Combine(Folder("sym"), "N1.msb")))
    End Sub

    ''' <summary>
    ''' Print Preview of two saved types from the type list, in demo mode: the builder hides (which
    ''' ends its ShowDialog), the preview has a page a type, and once it closes the builder's timer
    ''' shows the window again with its design and options as they were.
    ''' </summary>
    <Fact>
    Public Sub PreviewOfTwoSavedTypesShowsBothAndTheBuilderComesBackAsItWas()
        ' Kept outside the work so the window can be checked and closed after RunBuilder returns
        ' with keepOpen.
        Dim builder As frmBuilder = Nothing
        RunBuilder(Of frmBuilder)(Sub() Call New cPBHC().LaunchPanelBuilder(False), AddressOf Ready,
            Sub(f)
                builder = f
                ' Set off, the opposite of what Launch sets.
                [Global]("ShowOptionWindow") = False
                Assert.True(SaveFabricType(builder, "A"))
                Find(builder, "cboTypes").Text = "B"
                [Global]("strPanelTypeName") = "B"
                ' B is the same design as A under another name.
                Assert.True([Call](builder, "SaveFiles"))
                Types(builder).SetSelected(0, True)
                ' Both saved types are selected for the preview.
                Types(builder).SetSelected(1, True)
                Dim bar = DirectCast(Find(builder, "PanelTypeTooBar"), ToolStrip)
                [Call](builder, "PanelTypeToolBar_ItemClicked", bar, New ToolStripItemClickedEventArgs(bar.Items("btnPreviewPanelType")))
            End Sub, AddressOf ClearChanged, keepOpen:=True)
        ClosePreview(builder, 2)
        Try
            ' Once the preview closes, the builder is visible again with its one placed tile, and
            ' the INI's TAG 5 Is Color still reads True.
            Assert.True(builder.Visible)
            Assert.Equal(1, Tiles().Count(Function(t) t.Placed))
            Assert.Equal("True", New PBComm.cComm().INI_Read("Options", "TAG 5 Is Color", [Global]("strPathINI")))
        Finally
            ' Cleared first, as ClearChanged does for the other tests; the window that keepOpen
            ' left open is then closed here.
            [Global]("typeChanged") = False
            builder.Close()
        End Try
    End Sub

End Class
