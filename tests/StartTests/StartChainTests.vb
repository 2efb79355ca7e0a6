Imports Autodesk.AutoCAD.DatabaseServices

''' <summary>
''' The start chain's jobs, run as the host runs them: a typed command starts the product, and the
''' project window's buttons do the work in the drawing. The project window refuses to open while
''' another process of the same name runs, as test hosts do side by side, so each test that opens
''' it runs in a process of its own: this assembly as an exe, under an Xvfb screen of its own.
''' </summary>
Public Class StartChainTests
    Private Shared ReadOnly Shown As New List(Of String)

    ''' <summary>In the test host, runs the calling test in its own process and gives False once it
    ''' passed there; in that process gives True, so the test goes on.</summary>
    Private Shared Function Alone(Optional ByVal screen As String = "1280x1024x24", <CallerMemberName> Optional ByVal test As String = "") As Boolean
        If Process.GetCurrentProcess.ProcessName = "StartTests" Then Return True
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim info As New ProcessStartInfo("xvfb-run", String.Format("-a -s ""-screen 0 {0}"" mono ""{1}"" {2}", screen, Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "StartTests.exe"), test)) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        ' Settings and temp files of its own, and Windir holding the shipped BuildPNL.ini.
        info.EnvironmentVariables("XDG_CONFIG_HOME") = folder
        info.EnvironmentVariables("TMPDIR") = folder
        info.EnvironmentVariables("Windir") = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Windows")
        Using child As Process = Process.Start(info)
            Dim output As String = child.StandardOutput.ReadToEnd()
            child.WaitForExit()
            Directory.Delete(folder, True)
            Assert.True(child.ExitCode = 0, output)
        End Using
        Return False
    End Function

    ''' <summary>The test's own process: it opens an empty drawing, as the host does, and runs the test.</summary>
    Public Shared Sub Main(ByVal args As String())
        Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.Add("")
        Try
            GetType(StartChainTests).GetMethod(args(0)).Invoke(New StartChainTests, Nothing)
        Catch ex As TargetInvocationException
            Console.WriteLine(ex.InnerException.ToString() & vbLf & "Shown: " & String.Join(" | ", Shown))
            Environment.Exit(1)
        End Try
        Environment.Exit(0)
    End Sub

    ''' <summary>Runs the action, answering each message box and dialog it shows (the message, or
    ''' the dialog's class, goes to Shown); gives what it wrote to the host's command line.</summary>
    Private Shared Function Run(ByVal action As Action) As String
        Dim original As TextWriter = Console.Out
        Dim written As New StringWriter
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       ' Not while a window's own code lets events through (DoEvents in its Load or Shown).
                                       If New StackTrace().GetFrames().Any(Function(f) f.GetMethod().Name = "DoEvents") Then Return
                                       For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                           Shown.Add(If(dialog.GetType().Name = "MessageBoxForm", CStr(dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)), dialog.GetType().FullName))
                                           dialog.Close()
                                       Next
                                   End Sub
            timer.Start()
            Console.SetOut(written)
            Try
                action()
            Finally
                Console.SetOut(original)
            End Try
        End Using
        Return written.ToString()
    End Function

    ''' <summary>Types the command as the host does (the plug-in's method of that CommandMethod)
    ''' and gives the project window it opened.</summary>
    Private Shared Function Start(ByVal command As String) As frmProjectBuilt
        Dim method As MethodInfo = GetType(Global.GALTEVAN.GALTEVAN.MyCommands).GetMethods().Single(Function(m) m.GetCustomAttribute(Of Autodesk.AutoCAD.Runtime.CommandMethodAttribute)()?.GlobalName = command)
        Run(Sub() method.Invoke(New Global.GALTEVAN.GALTEVAN.MyCommands, Nothing))
        Return Application.OpenForms.OfType(Of frmProjectBuilt)().Single()
    End Function

    ''' <summary>A project with these files (.msb types in 3DSYM, .sif widths in SIFFILES), named
    ''' in the product INI as the project last used.</summary>
    Private Shared Function NewProject(ByVal product As String, ByVal ParamArray files As String()) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "Project")
        For Each name As String In files
            Directory.CreateDirectory(Path.Combine(folder, If(name.EndsWith(".msb"), "3DSYM", "SIFFILES")))
            File.WriteAllText(Path.Combine(folder, If(name.EndsWith(".msb"), "3DSYM", "SIFFILES"), name), "")
        Next
        Dim cmm As New PBComm.cComm
        cmm.INI_Write(product, "Project Path", folder, cmm.iniPath(product))
        Return folder
    End Function

    ''' <summary>Opens a drawing given in the host's drawing text as the active document.</summary>
    Private Shared Function Drawing(ByVal ParamArray lines As String()) As Database
        Dim file As String = Path.Combine(Path.GetTempPath(), "drawing.txt")
        IO.File.WriteAllLines(file, lines)
        Return Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.Open(file).Database
    End Function

    ''' <summary>The block references in a block as "name x,y,z rotation layer tag=text ...".</summary>
    Private Shared Function References(ByVal db As Database, ByVal blockId As ObjectId) As List(Of String)
        Dim found As New List(Of String)
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            For Each id As ObjectId In DirectCast(tr.GetObject(blockId, OpenMode.ForRead), BlockTableRecord)
                Dim reference As BlockReference = TryCast(tr.GetObject(id, OpenMode.ForRead), BlockReference)
                If reference Is Nothing Then Continue For
                Dim text As String = String.Join(" ", reference.Name, reference.Position, reference.Rotation, reference.Layer)
                For Each attributeId As ObjectId In reference.AttributeCollection
                    Dim attribute As AttributeReference = tr.GetObject(attributeId, OpenMode.ForRead)
                    text &= " " & attribute.Tag & "=" & attribute.TextString
                Next
                found.Add(text)
            Next
        End Using
        Return found
    End Function

    Private Shared Function Project(ByVal window As Form) As PBProject.PBProject
        Return window.Controls.OfType(Of PBProject.PBProject)().Single()
    End Function

    Private Shared Sub Click(ByVal window As Form, ByVal button As String)
        DirectCast(window.Controls(button), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub ARefusedStartLeavesTheCommandsUsable()
        If Not Alone("640x480x24") Then Return
        ' The licence stand-in answers "not registered" (DEMO MODE), then the small screen refuses
        ' the start; the second command must run again.
        Dim commands As New Global.GALTEVAN.GALTEVAN.MyCommands
        Run(Sub()
                commands.ZalvovexUniGroupToo()
                commands.ZalvovexPremise()
            End Sub)
        Assert.Equal(2, Shown.FindAll(Function(title) title.Contains("DEMO MODE")).Count)
        Assert.Empty(Application.OpenForms.OfType(Of frmProjectBuilt)())
        Assert.False(InstanceIsRuning)
    End Sub

    <Fact>
    Public Sub CreateIniFileGivesEachProductItsCatalogCodeAndKeepsAStoredOne()
        Dim ini As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".ini")
        Dim panel As New ProjectPanel.PanelBuilder
        Dim code As String = Nothing
        panel.CreateIniFile("PPU2", "/app/", ini, "PPU2", code)
        Assert.Equal("HAW", code)
        Assert.Equal("ProjectPanel for UniGroup Too", panel.SetFormCaption(code))
        panel.CreateIniFile("OTHER", "/app/", ini, "OTHER", code)
        Assert.Equal("???", code)
        Assert.Equal("???", panel.SetFormCaption(code))
        Dim cmm As New PBComm.cComm
        cmm.INI_Write("PPU2", "Catalog Code", "HPT", ini)
        panel.CreateIniFile("PPU2", "/other/", ini, "PPU2", code)
        Assert.Equal("HPT", code)
        Assert.Equal("/other/", cmm.INI_Read("PPU2", "RootDir", ini, ""))
        File.Delete(ini)
    End Sub

    <Fact>
    Public Sub DesignSavesTheSelectedTypeAndOpensTheBuilderOfTheProduct()
        If Not Alone() Then Return
        ' No project in the INI at the start: the project opened in the window makes Design usable.
        Dim window As frmProjectBuilt = Start("PPU2")
        Assert.False(window.Controls("cmdDesign").Enabled)
        Project(window).OpenProject(NewProject("PPU2", "P1.msb", "P2.msb"))
        For tick As Integer = 1 To 5
            Threading.Thread.Sleep(100)
            Application.DoEvents()
        Next
        Project(window).lstTypesBuilt.SetSelected(1, True)
        Run(Sub() Click(window, "cmdDesign"))
        Assert.Contains("PPU2.frmPanelBuilder", Shown)
        Dim cmm As New PBComm.cComm
        Assert.Equal("P2", cmm.INI_Read("PPU2", "Current Selected Type", cmm.iniPath("PPU2"), ""))
    End Sub

    <Fact>
    Public Sub PlanSendsTheSymbolWithTheSyladsCodeOfTheCatalog()
        If Not Alone() Then Return
        NewProject("PPU2", "P1.msb")
        Click(Start("PPU2"), "cmdPlan")
        Dim plan As frm2Dplan = Application.OpenForms.OfType(Of frm2Dplan)().Single()
        DirectCast(plan.Controls("lstPlan_Name"), ListBox).SelectedIndex = 2
        Assert.Contains("SendStringToExecute: PP -UNG236F- HAW" & vbLf, Run(Sub() Click(plan, "cmdPlace")))
    End Sub

    <Fact>
    Public Sub BuildWritesTheListOfTheSelectedTypesAndSendsIt()
        If Not Alone() Then Return
        Dim folder As String = NewProject("PPU2", "A1.msb", "B2.msb", "C3.msb")
        Dim window As frmProjectBuilt = Start("PPU2")
        Project(window).lstTypesBuilt.SetSelected(0, True)
        Project(window).lstTypesBuilt.SetSelected(2, True)
        Dim list As String = Path.Combine(Path.GetTempPath(), "PPTEMP00.TMP")
        Assert.Contains("SendStringToExecute: BuildMultAssyNew " & list & vbLf, Run(Sub() Click(window, "cmdBuild")))
        Dim cmm As New PBComm.cComm
        Assert.Equal("2", cmm.INI_Read("List", "Count", list, ""))
        Assert.Equal(folder & "\3DSYM\A1.msb", cmm.INI_Read("List", "1", list, ""))
        Assert.Equal(folder & "\3DSYM\C3.msb", cmm.INI_Read("List", "2", list, ""))
    End Sub

    <Fact>
    Public Sub AssignReplacesEachCodedBlockByThePanelBlockOfItsCode()
        If Not Alone() Then Return
        NewProject("PPU2", "P1.msb")
        ' A code of one letter names no block: that block stays, and the others are replaced.
        Dim db As Database = Drawing("BLOCK CODE", "ATTDEF IText", "END", "BLOCK CHAIR", "ATTDEF PartNum", "END",
                                     "BLOCK WXP1", "ATTDEF PartNum UNG236", "ATTDEF IText WX", "ATTDEF Mfg HAW", "ATTDEF Enterprise E1", "END",
                                     "INSERT CODE 70,0,0 0", "ATTRIB IText W",
                                     "INSERT CODE 0,0,0 0", "ATTRIB IText WX12", "INSERT CHAIR 9,9,0 0", "ATTRIB PartNum CH1",
                                     "INSERT CODE 50,0,0 2", "ATTRIB IText wx34")
        Dim window As frmProjectBuilt = Start("PPU2")
        Project(window).lstTypesBuilt.SetSelected(0, True)
        Run(Sub() Click(window, "cmdAssign"))
        Assert.Equal({"CHAIR 9,9,0 0 0 PartNum=CH1", "CODE 70,0,0 0 0 IText=W", "WXP1 0,0,0 0 0 PartNum=UNG236 IText=WX Mfg=HAW Enterprise=E1",
                      "WXP1 50,0,0 2 0 PartNum=UNG236 IText=WX Mfg=HAW Enterprise=E1"},
                     References(db, db.CurrentSpaceId).OrderBy(Function(r) r))
    End Sub

    <Fact>
    Public Sub PlaceSendsPPNForABuiltBlockAndRefusesAMissingOne()
        If Not Alone() Then Return
        NewProject("PPU2", "P1.msb", "P2.msb", "36P1.sif", "48P2.sif")
        Drawing("BLOCK 36P1", "END")
        Dim window As frmProjectBuilt = Start("PPU2")
        Project(window).lstTypesBuilt.SetSelected(0, True)
        Assert.Contains("SendStringToExecute: PPN 36P1 N" & vbLf, Run(Sub() Click(window, "cmdPlace")))
        Project(window).lstTypesBuilt.ClearSelected()
        Project(window).lstTypesBuilt.SetSelected(1, True)
        Shown.Clear()
        Assert.DoesNotContain("SendStringToExecute", Run(Sub() Click(window, "cmdPlace")))
        Assert.StartsWith("Block - (48P2) does not exist.", Shown.Single())
    End Sub

    <Fact>
    Public Sub InTheWorkspaceAssignNestsThe2DAnd3DBlocksAndElevatedSendsWSPPN()
        If Not Alone() Then Return
        NewProject("GALVIREX", "P1.msb")
        Dim db As Database = Drawing("BLOCK CODE", "ATTDEF IText", "END", "BLOCK WXP1", "ATTDEF PartNum HC136", "END",
                                     "BLOCK WXP1-3", "END", "BLOCK P1_ELE", "END", "INSERT CODE 5,5,0 0", "ATTRIB IText WX12")
        Autodesk.AutoCAD.ApplicationServices.Core.Application.SetSystemVariable("PROGRAM", "prjwrksp")
        Dim window As frmProjectBuilt = Start("GALVIREX")
        Project(window).lstTypesBuilt.SetSelected(0, True)
        Run(Sub() Click(window, "cmdAssign"))
        Assert.Equal({"ppb_WXP1 5,5,0 0 0 PartNum=HC136"}, References(db, db.CurrentSpaceId))
        Using tr As Transaction = db.TransactionManager.StartTransaction()
            Dim blocks As BlockTable = tr.GetObject(db.BlockTableId, OpenMode.ForRead)
            Assert.Equal({"WXP1 0,0,0 0 ps2D", "WXP1-3 0,0,0 0 ps3D"}, References(db, blocks("ppb_WXP1")))
            ' The drawing is seen in plan (VIEWDIR 0,0,1): the 3D layer is frozen.
            Dim layers As LayerTable = tr.GetObject(db.LayerTableId, OpenMode.ForRead)
            Assert.True(DirectCast(tr.GetObject(layers("ps3D"), OpenMode.ForRead), LayerTableRecord).IsFrozen)
            Assert.False(DirectCast(tr.GetObject(layers("ps2D"), OpenMode.ForRead), LayerTableRecord).IsFrozen)
        End Using
        Assert.Contains("SendStringToExecute: WSPPN P1_ELE N" & vbLf, Run(Sub() Click(window, "cmdElevated")))
    End Sub
End Class
