''' <summary>
''' The builder as ProjectPanel starts it: the product INI is written where cPBHW reads it, then
''' LaunchPanelBuilder opens frmBuilder, and each test drives the form's own handlers once it is up.
''' Dialogs and message boxes are answered by a timer (OK, Yes).
''' </summary>
Public Class BuilderTests
    Implements IDisposable
    Private ReadOnly root As String = Path.Combine(Path.GetTempPath(), "lorrario-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly cmm As New PBComm.cComm

    Public Sub Dispose() Implements IDisposable.Dispose
        If Directory.Exists(root) Then Directory.Delete(root, True)
    End Sub

    Private Function Folder(name As String) As String
        Return Path.Combine(root, name)
    End Function

    ''' <summary>
    ''' Run writes the product INI with this test's root and "HAN" before the builder is launched,
    ''' since the launch reads it. The Shown check, the test steps and the reset of
    ''' mDeclare.typeChanged are then handed to RunBuilder. On return, every Run asserts that the
    ''' launcher reports the panel closed, so each test also checks that the builder shut down.
    ''' </summary>
    Private Sub Run(steps As Action(Of Form), Optional projectSpec As Boolean = False, Optional remembered As String = "")
        Dim ini As String = cmm.iniPath("LORRARIO")
        WriteProductIni(ini, "LORRARIO", root, "HAN")
        ' An empty remembered name leaves "Current Selected Type" as WriteProductIni wrote it. A
        ' name such as "T1" is stored so that the builder reopens that type when it starts.
        If remembered <> "" Then cmm.INI_Write("LORRARIO", "Current Selected Type", remembered, ini)
        Dim launcher As New cPBHW
        ' Shown ends by marking the window visible in the INI; Load's DoEvents runs the launch's timer too.
        RunBuilder(Of frmBuilder)(Sub() launcher.LaunchPanelBuilder(True, projectSpec), Function(b) ShownInIni(ini), steps, Sub() SetModule("typeChanged", False))
        Assert.True(launcher.PanelClosed)
    End Sub

    ''' <summary>Calls a member of the form, or of a module when target is its name.</summary>
    Private Shared Function Invoke(target As Object, name As String, ParamArray args() As Object) As Object
        ' A string target names a type in the LORRARIO namespace of the assembly holding cPBHW,
        ' and the method is called statically with Nothing as the instance. For example,
        ' Invoke("mTileInfo", "FindAvailableTileIndex") calls
        ' LORRARIO.mTileInfo.FindAvailableTileIndex(). An unknown type name makes GetType return
        ' Nothing, and the call then fails with NullReferenceException.
        If TypeOf target Is String Then
            Return GetType(cPBHW).Assembly.GetType("LORRARIO." & CStr(target)).GetMethod(name, Flags).Invoke(Nothing, args)
        End If
        Return [Call](target, name, args)
    End Function

    Private Shared Function Member(target As Object, name As String) As Object
        ' A property of that name is preferred over a field. A name that is neither makes GetField
        ' return Nothing, so GetValue throws rather than returning Nothing.
        Dim p As PropertyInfo = target.GetType().GetProperty(name, Flags)
        If p IsNot Nothing Then Return p.GetValue(target)
        Return target.GetType().GetField(name, Flags).GetValue(target)
    End Function

    Private Shared Function ModuleField(name As String) As Object
        ' Every type in the assembly is scanned, and the first static field with that name wins. A
        ' name must therefore be unique among static fields, or whichever type GetTypes yields
        ' first is read.
        Return GetType(cPBHW).Assembly.GetTypes().Select(Function(t) t.GetField(name, Flags)).First(Function(f) f IsNot Nothing AndAlso f.IsStatic).GetValue(Nothing)
    End Function

    Private Shared Sub SetModule(name As String, value As Object)
        ' Unlike ModuleField, writes go only to mDeclare, so SetModule can set only fields
        ' declared there.
        GetType(cPBHW).Assembly.GetType("LORRARIO.mDeclare").GetField(name, Flags).SetValue(Nothing, value)
    End Sub

    Private Shared Function Panel(index As Integer) As cHWPanel
        ' Slot 0 is the base frame; the stack-on test reads slot 1 for the first stack-on.
        Return CType(ModuleField("cPanel"), cHWPanel())(index)
    End Function

    Private Shared Function Tile(index As Integer) As HWPAD
        Return CType(ModuleField("cTile"), HWPAD())(index)
    End Function

    Private Shared Function Mouse() As MouseEventArgs
        ' This is a left-button single click at client point (1,1) with no wheel delta, which is
        ' enough for the MouseDown and MouseMove handlers driven here.
        Return New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)
    End Function

    ''' <summary>The user clicks a base frame picture; the options dialog is answered OK.</summary>
    Private Shared Sub ChooseBase(builder As Form, picture As String)
        ' Only picSuperBase32 has its own handler, and every other picture goes to the monolithic
        ' one. The picture control is passed as sender, so that handler can tell
        ' picMonolithicBase48 apart and give the 48 inch height.
        Dim handler As String = If(picture = "picSuperBase32", "picSuperBase32_MouseDown", "picMonolithicBase_MouseDown")
        Invoke(builder, handler, Member(builder, picture), Mouse())
    End Sub

    ''' <summary>The user drags a catalog pad onto a face of the base panel and lets go.</summary>
    Private Shared Function DropPad(builder As Form, padType As HWPAD.TileTypes, height As HWPAD.TileHeights, inside As Boolean) As Integer
        ' The pad takes the next free tile slot. TileMouseDown receives that index as a Short,
        ' while TileMouseUp takes it as an Integer.
        Dim index As Integer = CInt(Invoke("mTileInfo", "FindAvailableTileIndex"))
        Invoke(builder, "TileMouseDown", CShort(index), padType, height, Mouse(), False)
        Dim face As Control = CType(Member(builder, If(inside, "Insidepanel", "Outsidepanel")), Control())(0)
        ' The real system cursor is moved to one pixel above and left of the face's client origin,
        ' in screen coordinates, so the move handlers see it there.
        Cursor.Position = face.PointToScreen(New Point(-1, -1))
        ' Each move judges where the pad was, and the first one stops at the status bar.
        For moves As Integer = 1 To 3
            Invoke(builder, "TileMouseMove", CShort(index))
        Next
        Invoke(builder, "TileMouseUp", index, False)
        Return index
    End Function

    <Fact>
    Public Sub LaunchOpensTheBuilderWithItsPicturesToolBarAndTypeList()
        ' The proj folder must exist before the launch, because the type list is filled from it at
        ' load. An empty Kept.pty is enough to be listed, and it is shown with its extension.
        Directory.CreateDirectory(Folder("proj"))
        File.WriteAllText(Path.Combine(Folder("proj"), "Kept.pty"), "")
        Run(Sub(builder)
                Assert.Equal({"Kept.pty"}, CType(Member(builder, "lstTypesList"), ListBox).Items.Cast(Of String)())
                Assert.NotNull(CType(Member(builder, "picSuperBase32"), PictureBox).Image)
                Assert.NotNull(builder.Icon)
                Dim tags = CType(Member(builder, "MnuToolBar"), ToolStrip).Items.OfType(Of ToolStripButton)().Select(Function(b) CStr(b.Tag))
                ' The order matters, because Assert.Equal compares sequences, so these fourteen
                ' tags must match the toolbar's buttons in order.
                Assert.Equal({"New", "Open", "Save", "Print", "Preview", "PN", "Catalog", "Graph", "Kit", "OnTop", "Status", "ToolTip", "Help", "Exit"}, tags)
                Assert.Equal(5, CType(Member(builder, "StatusBar"), StatusStrip).Items.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingABaseFrameSetsItsHeightAndPartNumber()
        Run(Sub(builder)
                ' Any picture name other than picSuperBase32 goes to the monolithic handler.
                ChooseBase(builder, "picMonolithicBase48")
                Assert.Equal(cHWPanel.PanelTypes.PT_Monolithic, Panel(0).Type)
                Assert.Equal(cHWPanel.PanelHeights.PH_48, Panel(0).pHeight)
                Assert.True(CType(Member(builder, "Outsidepanel"), Control())(0).Visible)
                Assert.Equal(Panel(0).PartNumber, CType(Member(builder, "lblFrame0PN"), Label).Text)
                ' A monolithic base part number starts with "NM", whereas the super base yields
                ' "NJ", as PartNumbersFollow... checks.
                Assert.StartsWith("NM", Panel(0).PartNumber)
            End Sub)
    End Sub

    <Fact>
    Public Sub AStackOnIsAddedOnlyOnceABaseIsChosen()
        Run(Sub(builder)
                Dim icon = Member(builder, "Expl_Stackon1")
                Invoke(builder, "Expl_Stackon_MouseMove", icon, Mouse())
                Invoke(builder, "Expl_Stackon_MouseDown", icon, Mouse())
                ' Before any base is chosen, the stack-on click adds nothing, and the count stays
                ' 0.
                Assert.Equal(0, Panel(0).StackOnCount)
                ChooseBase(builder, "picSuperBase32")
                Invoke(builder, "Expl_Stackon_MouseMove", icon, Mouse())
                Invoke(builder, "Expl_Stackon_MouseDown", icon, Mouse())
                Assert.Equal(1, Panel(0).StackOnCount)
                ' The first stack-on on a 32 inch super base lands in slot 1 with the 16 inch
                ' height.
                Assert.Equal(cHWPanel.PanelHeights.PH_16, Panel(1).pHeight)
                Assert.Equal("(1)", CType(Member(builder, "lblNumberOfStack"), Label).Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub APadDroppedOnAFaceIsPlacedAndASecondPadOverItIsRefused()
        Run(Sub(builder)
                ChooseBase(builder, "picSuperBase32")
                Dim first As Integer = DropPad(builder, HWPAD.TileTypes.Fabric, HWPAD.TileHeights.height_32in, False)
                Assert.True(Tile(first).Placed)
                Assert.Equal(DragButton.PBDragButton.PanelLocations.Outside, Tile(first).PanelLocation)
                Assert.Equal(1S, Tile(first).Level)
                ' The second pad goes to the same face and height as the first, so it overlaps it
                ' and is refused. It ends neither placed nor visible.
                Dim second As Integer = DropPad(builder, HWPAD.TileTypes.Wood, HWPAD.TileHeights.height_32in, False)
                Assert.False(Tile(second).Placed)
                Assert.False(Tile(second).Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub PartNumbersFollowTheFrameAndThePadsOnBothFaces()
        Run(Sub(builder)
                ChooseBase(builder, "picSuperBase32")
                ' Before any pads the part number is NJNN-32xx-SN. Fabric outside and wood inside
                ' then change the third and fourth letters to F and W, giving NJFW.
                Assert.Equal("NJNN-32xx-SN", Panel(0).PartNumber)
                DropPad(builder, HWPAD.TileTypes.Fabric, HWPAD.TileHeights.height_32in, False)
                DropPad(builder, HWPAD.TileTypes.Wood, HWPAD.TileHeights.height_32in, True)
                Assert.Equal("NJFW-32xx-SN", Invoke(builder, "FindPartNumber_Panel"))
            End Sub)
        ' Off-modular perforated and painted pads, on a grooved top cap, get labels of their own.
        Run(Sub(builder)
                ' The dialog answer is set before ChooseBase, so the options dialog ticks the
                ' painted grooved top cap before it is accepted.
                Answer = Sub(d) All(d).OfType(Of RadioButton)().Single(Function(c) c.Name = "optTopCap_PaintedGrooved").Checked = True
                ChooseBase(builder, "picSuperBase32")
                Dim perforated As Integer = DropPad(builder, HWPAD.TileTypes.Off_Mdl_Perforated, HWPAD.TileHeights.height_32in, False)
                Dim painted As Integer = DropPad(builder, HWPAD.TileTypes.Off_Mdl_Painted, HWPAD.TileHeights.height_32in, True)
                ' Each tile index is passed with Color.Empty to FindColorLabel: the perforated pad
                ' must give Off_MDH and the painted one Off_MDP.
                Assert.Equal({"Off_MDH", "Off_MDP"}, {perforated, painted}.Select(Function(i) CStr(Invoke(builder, "FindColorLabel", Color.Empty, i))))
            End Sub)
    End Sub

    ''' <summary>A finished super base with fabric on both faces, saved through Save As as "T1.pty".</summary>
    Private Function SaveFinishedType(builder As Form) As Boolean
        ChooseBase(builder, "picSuperBase32")
        DropPad(builder, HWPAD.TileTypes.Fabric, HWPAD.TileHeights.height_32in, False)
        DropPad(builder, HWPAD.TileTypes.Fabric, HWPAD.TileHeights.height_32in, True)
        ' The file dialog answer is queued before SaveAs, because SaveAs opens the dialog itself.
        AnswerFileDialog("T1.pty")
        Return CBool(Invoke(builder, "SaveAs"))
    End Function

    <Fact>
    Public Sub SavingAFinishedTypeWritesItsPtySifPerAllowedWidthMsbAndPicture()
        Run(Sub(builder)
                Assert.True(SaveFinishedType(builder))
                Assert.True(File.Exists(Path.Combine(Folder("proj"), "T1.pty")))
                Assert.True(File.Exists(Path.Combine(Folder("sif"), "T1.Jpeg")))
                ' One sif file is expected per allowed width, named width plus type, for example
                ' 36T1.sif. Its PN line replaces "xx" with the width, giving NJFF-3236-SN. Width
                ' 54 is absent from the list and is checked not to exist.
                For Each width In {18, 24, 30, 36, 42, 48, 60}
                    Dim lines = File.ReadAllLines(Path.Combine(Folder("sif"), width & "T1.sif"))
                    Assert.StartsWith("ST=", lines(0))
                    Assert.Equal("PN=NJFF-32" & width & "-SN", lines(1))
                    Assert.StartsWith("TL=", lines.Last())
                Next
                Assert.False(File.Exists(Path.Combine(Folder("sif"), "54T1.sif")))
                ' NumSym=14 is twice the seven widths, seven of its lines are ST=2D, and the
                ' symbol entry for width 36 points at 36T1.SIF in upper case.
                Dim msb = File.ReadAllLines(Path.Combine(Folder("sym"), "T1.msb"))
                Assert.Equal("[Global]", msb(0))
                Assert.Contains("NumSym=14", msb)
                Assert.Equal(7, msb.Count(Function(line) line = "ST=2D"))
                Assert.Contains("AV=36T1.SIF", msb)
            End Sub)
        ' The type the builder reopens on start (kit part numbers not yet read, as in a new run)
        ' saves again with one record a part.
        GetType(cPBHW).Assembly.GetType("LORRARIO.mPanelInfo").GetField("bool_ShowKitPartNumbers", Flags).SetValue(Nothing, False)
        ' With remembered "T1" the builder opens that type at launch, so SaveFiles can save
        ' without a file dialog. It then writes 36T1.sif with no PN= line.
        Run(Sub(builder) Assert.True(CBool(Invoke(builder, "SaveFiles"))), remembered:="T1")
        Assert.DoesNotContain("PN=", File.ReadAllLines(Path.Combine(Folder("sif"), "36T1.sif")))
    End Sub

    <Fact>
    Public Sub ASavedTypeOpensAgainIntoTheSameDesign()
        Run(Sub(builder)
                ' The base's options dialog takes Hardwire power, whose letter "C" the base rail shows.
                Answer = Sub(d) All(d).OfType(Of ComboBox)().Single(Function(c) c.Name = "cboBaseRacewayPower").Text = "Hardwire"
                Assert.True(SaveFinishedType(builder))
                ' The snapshot takes placed tiles among the first 15 slots as tuples. Tuples
                ' compare by value, so the list after reopening must match in order and content.
                Dim before = Enumerable.Range(0, 15).Where(Function(i) Tile(i).Placed).Select(Function(i) (Tile(i).Type, Tile(i).PanelLocation, Tile(i).Level, Tile(i).PartNumber)).ToList()
                Invoke(builder, "Menu_Click", "NEW")
                Assert.False(Tile(0).Placed)
                ' A copy under another name opens through the dialog under the file's own name.
                File.Copy(Path.Combine(Folder("proj"), "T1.pty"), Path.Combine(Folder("proj"), "T2.pty"))
                AnswerFileDialog("T2.pty")
                Invoke(builder, "Menu_Click", "Open")
                ' The tick is called by hand after Open; the title and panel checks that follow
                ' come after it.
                Invoke(builder, "Timer_Tick", Nothing, EventArgs.Empty)
                Assert.EndsWith("[Tests - T2.pty]", builder.Text)
                Assert.Equal(cHWPanel.PanelTypes.PT_Super, Panel(0).Type)
                Assert.Equal("NJFF-32xx-SC", Panel(0).PartNumber)
                Assert.Equal("C", CType(Member(builder, "lblPowerIndicator_Inside"), Label).Text)
                Dim after = Enumerable.Range(0, 15).Where(Function(i) Tile(i).Placed).Select(Function(i) (Tile(i).Type, Tile(i).PanelLocation, Tile(i).Level, Tile(i).PartNumber)).ToList()
                Assert.Equal(before, after)
                ' A file saved before the inside and outside colour keys existed opens too.
                File.WriteAllLines(Path.Combine(Folder("proj"), "T3.pty"), File.ReadAllLines(Path.Combine(Folder("proj"), "T1.pty")).Where(Function(l) Not l.Contains("_pColorIn=") AndAlso Not l.Contains("_pColorOut=")))
                AnswerFileDialog("T3.pty")
                Invoke(builder, "Menu_Click", "Open")
                Invoke(builder, "Timer_Tick", Nothing, EventArgs.Empty)
                Assert.EndsWith("[Tests - T3.pty]", builder.Text)
                ' An old-format file opened over it, a 48 inch monolithic base, shows its own part number and colour.
                File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "..", "shared", "samples", "LORRARIO-old-format.pty"), Path.Combine(Folder("proj"), "Old.pty"))
                AnswerFileDialog("Old.pty")
                Invoke(builder, "Menu_Click", "Open")
                Assert.Equal("NMFF-48xx-GN", Panel(0).PartNumber)
                Assert.Equal(Panel(0).PartNumber, CType(Member(builder, "lblFrame0PN"), Label).Text)
                ' The face colour is compared through ColorTranslator.FromOle, which reads the
                ' integer as an OLE colour.
                Assert.Equal(ColorTranslator.FromOle(6723942), CType(Member(builder, "Outsidepanel"), Control())(0).BackColor)
                ' Both rail labels show the file's power letter (Base Power N), not the Hardwire "C" shown before.
                Assert.Equal({"N", "N"}, {"lblPowerIndicator_Inside", "lblPowerIndicator_Outside"}.Select(Function(n) CType(Member(builder, n), Label).Text))
            End Sub)
    End Sub

    <Fact>
    Public Sub DeletingTheOpenTypeRemovesItsFilesAndClearsTheDesign()
        Run(Sub(builder)
                Assert.True(SaveFinishedType(builder))
                Dim list = CType(Member(builder, "lstTypesList"), ListBox)
                ' The type is selected in the list first; the delete item is then clicked through
                ' the toolbar's ItemClicked handler, with the item's owner as sender.
                list.SelectedItem = "T1.pty"
                Dim delete = CType(Member(builder, "mnuDeleteType"), ToolStripItem)
                Invoke(builder, "PanelTypeTooBar_ItemClicked", delete.Owner, New ToolStripItemClickedEventArgs(delete))
                Assert.Empty(list.Items)
                ' The search runs over the whole root, so the sif, jpeg and msb files written by
                ' the save must be gone as well as the pty.
                Assert.Empty(Directory.GetFiles(root, "*", SearchOption.AllDirectories))
                Assert.False(Tile(0).Placed)
            End Sub)
    End Sub

    <Fact>
    Public Sub PreviewForTheProjectSpecFillsThePreviewAndWaitsForThePrintWindow()
        Run(Sub(builder)
                Assert.True(SaveFinishedType(builder))
                ' With projectSpec True, DoPrintPreview hides the builder and fills the preview
                ' fields with the type's full path and a bitmap.
                Invoke(builder, "DoPrintPreview")
                Assert.False(builder.Visible)
                Assert.Equal({Folder("proj") & "\T1.pty"}, CType(ModuleField("PreviewPanelType"), String()))
                Assert.NotNull(CType(ModuleField("PanelTypeBitmap"), Bitmap())(0))
                ' The print window's closed flag is written as "False" to the same INI that Run
                ' prepared.
                Assert.Equal("False", cmm.INI_Read("Print", "PrintClosed", cmm.iniPath("LORRARIO"), ""))
            End Sub, projectSpec:=True)
        ' This is checked after Run returns, once the builder has closed.
        Assert.False(cPBHW.PrintPreviewClosed)
    End Sub

    <Fact>
    Public Sub AnEmptyTypeNameIsNotSavedAndTheHeightIsOffered()
        Run(Sub(builder)
                ChooseBase(builder, "picSuperBase32")
                ' With an empty type name, SaveFiles returns False and writes nothing, and the
                ' combo is refilled with the base height, "32".
                CType(Member(builder, "cboTypes"), ComboBox).Text = ""
                Assert.False(CBool(Invoke(builder, "SaveFiles")))
                Assert.Empty(Directory.GetFiles(Folder("proj")))
                Assert.Equal("32", CType(Member(builder, "cboTypes"), ComboBox).Text)
                ' Closing asks to save the change; a save that fails keeps the builder open.
                DropPad(builder, HWPAD.TileTypes.Fabric, HWPAD.TileHeights.height_32in, False)
                ' A non-recursive Delete works here only because the folder was shown empty above.
                ' With proj gone, the save offered on close fails.
                Directory.Delete(Folder("proj"))
                Dim closing As New FormClosingEventArgs(CloseReason.UserClosing, False)
                Invoke(builder, "frmBuilder_FormClosing", builder, closing)
                ' Cancel set to True means the failed save kept the form from closing.
                Assert.True(closing.Cancel)
            End Sub)
    End Sub
End Class
