Imports System.Reflection
Imports PBComm
Imports GALVIREX

''' <summary>
''' Exercises the catalog reader's window and its answer file, GALVIREX's reading of that answer
''' into a frame or tile, cPriceLine's catalog lookup, and GetCatalogReader running the reader named
''' in BuildPNL.ini.
''' </summary>
Public Class cCatalogTests

    ''' <summary>Presses a button of the catalog reader's window once it shows.</summary>
    Private Shared Sub PressOnReader(ByVal button As Func(Of CatalogReader.frmCatalog, Button))
        ' A Windows Forms timer ticks on this thread's message loop, so it is started before the
        ' call that shows the reader and then polls every 200 ms until the reader's window exists.
        Dim press As New Timer With {.Interval = 200}
        AddHandler press.Tick, Sub()
                                   Dim reader As CatalogReader.frmCatalog = Application.OpenForms.OfType(Of CatalogReader.frmCatalog)().FirstOrDefault()
                                   If reader Is Nothing Then Exit Sub
                                   ' Stopped before the click, so a later tick cannot press the
                                   ' button a second time while the click's handlers run.
                                   press.Stop()
                                   button(reader).PerformClick()
                               End Sub
        press.Start()
    End Sub

    ''' <summary>Runs GALVIREX's own mReadCatalog.ReadCatalogTempFile on the reader's answer.</summary>
    Private Shared Sub ReadAnswer(ByVal xFile As String, ByVal yFile As String, ByVal isFrame As Boolean)
        Dim builder As Assembly = GetType(cHCPanel).Assembly
        ' The method belongs to a module, so the target is Nothing; the leading 0 matches element
        ' 0, which each test seeds in cPanel or cTile before calling.
        builder.GetType("GALVIREX.mReadCatalog").GetMethod("ReadCatalogTempFile").Invoke(Nothing, {0, xFile, yFile, isFrame, False, False})
    End Sub

    Private Shared Function Declared(ByVal name As String) As Object
        ' Only public shared fields of GALVIREX.mDeclare are found here; for the arrays the test
        ' gets the very array object the product code indexes, so writing an element is seen by
        ' ReadAnswer.
        Return GetType(cHCPanel).Assembly.GetType("GALVIREX.mDeclare").GetField(name).GetValue(Nothing)
    End Function

    <Fact>
    Public Sub TheReadersAnswerForAPartWithTwoGroupsFillsTheFramesOptions()
        Dim xFile As String = Path.GetTempFileName()
        Dim yFile As String = Path.GetTempFileName()
        ' The reader's option file holds each code followed by a non-breaking space; the
        ' FrameOptions check below shows them coming back as "1K SM " with ordinary spaces.
        cCatalogReader.WriteOptionToTempFile("1K" & ChrW(160) & "SM" & ChrW(160), yFile)
        ' Queued before Main, because the OK press has to happen while Main is showing the reader.
        PressOnReader(Function(reader) reader.btnOK)
        CatalogReader.Program.Main({"HHN", "VZFF-4236-NNNNNR", xFile, yFile})
        ' Element 0 of the product's own panel array is replaced with a fresh cHCPanel, so nothing
        ' left by an earlier test can satisfy the checks.
        Dim frames() As cHCPanel = Declared("cPanel")
        frames(0) = New cHCPanel
        ReadAnswer(xFile, yFile, True)
        With frames(0)
            Assert.Equal("Full frame, raceway base, 36W x 42H", .sifData.PD)
            Assert.Equal("541.00", .sifData.PL)
            Assert.Equal(2, .FrameON_Counter)
            Assert.Equal(2, .GTable_Counter)
            Assert.Equal({0, 1, 1}, .FrameON_Level)
            ' The frame's option arrays are indexed from 1, by position and then level: position 1
            ' holds 1K, and position 2 holds SM's description, group and price.
            Assert.Equal("1K", .sifData.ONs(1, 1))
            Assert.Equal("Seismic leveler", .sifData.ODs(2, 1))
            Assert.Equal("Leveler", .sifData.OGs(2, 1))
            Assert.Equal("24.00", .sifData.OLs(2, 1))
            Assert.Equal("1K SM ", .FrameOptions)
            Assert.True(.Complete)
        End With
        ' Reading the answer deletes the answer file.
        Assert.False(File.Exists(xFile))
    End Sub

    <Fact>
    Public Sub ACancelledPickLeavesTheAnswerEmptyAndClearsTheTile()
        Dim xFile As String = Path.GetTempFileName()
        Dim yFile As String = Path.GetTempFileName()
        PressOnReader(Function(reader) reader.btnCancel)
        CatalogReader.Program.Main({"HAW", "E2BN-346-B", xFile, yFile})
        ' A cancelled pick writes nothing, so the file GetTempFileName created stays at zero
        ' bytes.
        Assert.Equal(0, New FileInfo(xFile).Length)
        Dim tiles() As HCPAD = Declared("cTile")
        ' The tile is seeded as placed and given a part number, so the checks below prove that the
        ' empty answer clears both.
        tiles(0) = New HCPAD With {.PartNumber = "VZTI-1636-FNN", .Placed = True}
        ReadAnswer(xFile, yFile, False)
        Assert.True(CBool(Declared("Cancel")))
        Assert.Equal("", tiles(0).PartNumber)
        Assert.False(tiles(0).Placed)
    End Sub

    <Fact>
    Public Sub PriceLineInfoPricesThePartAndEachChosenOptionFromTheCatalog()
        Dim options As String = "2G SM "
        cPriceLine.OptionsPassIntoPriceLineInfo(options, 2)
        cPriceLine.PriceLineInfo("E2BN-346-B", "HAW", options, False)
        Dim line As cPriceLineInfoStructure.PriceLine = cPriceLine.getPL()
        Assert.Equal("Core panel, non-powered with raceway, 36W x 46H", line.PD)
        Assert.Equal("612.00", line.PL)
        Assert.Equal(2, line.ON_Count)
        ' Unlike cHCPanel's two-dimensional arrays, the price line's option arrays are flat and
        ' start at 0, with one entry per chosen code in the order given.
        Assert.Equal({"2G", "SM"}, line.ONs)
        Assert.Equal({"Grey trim", "Seismic leveler"}, line.ODs)
        Assert.Equal({"Trim finish", "Leveler"}, line.OGs)
        Assert.Equal({"15.00", "24.00"}, line.OLs)

        ' An unchosen group ("??") keeps its place with a blank code, so the next code is priced in
        ' the next group.
        cPriceLine.PriceLineInfo("E2BN-346-B", "HAW", "?? SM", False)
        line = cPriceLine.getPL()
        Assert.Equal({"", "SM"}, line.ONs)
        ' For the blank group, ONs holds an empty string but OGs holds Nothing.
        Assert.Equal({Nothing, "Leveler"}, line.OGs)

        ' A part the catalog lacks gives an empty line.
        cPriceLine.PriceLineInfo("E2BN-999-B", "HAW", "2G", False)
        line = cPriceLine.getPL()
        Assert.Equal("", line.PD)
        Assert.Equal("", line.PL)
        Assert.Equal(0, line.ON_Count)
    End Sub

    <Fact>
    Public Sub GetCatalogReaderRunsTheReaderSetInBuildPnlIniAndWaitsForItsAnswer()
        Dim windir As String = Environment.GetEnvironmentVariable("WINDIR")
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim reader As String = Path.Combine(folder, "reader.sh")
        ' The script sleeps one second, writes its first two arguments as CC= and PN= lines into
        ' its third, then appends the fourth file's contents. Because of the sleep, the check
        ' after GetCatalogReader passes only if that call waited for the process to end.
        File.WriteAllText(reader, "#!/bin/sh" & vbLf & "sleep 1" & vbLf & "printf 'CC=%s\nPN=%s\n' ""$1"" ""$2"" > ""$3""" & vbLf & "cat ""$4"" >> ""$3""" & vbLf)
        Process.Start("chmod", "+x " & reader).WaitForExit()
        Try
            ' WINDIR now points at the folder that receives BuildPNL.ini, whose HAW section names
            ' the script as the Catalog Reader.
            Environment.SetEnvironmentVariable("WINDIR", folder)
            Call New cComm().INI_Write("HAW", "Catalog Reader", reader, folder & "\BuildPNL.ini")
            Dim xFile As String = Path.GetTempFileName()
            Dim yFile As String = Path.GetTempFileName()
            cCatalogReader.WriteOptionToTempFile("2G" & ChrW(160) & "SM" & ChrW(160), yFile)
            cCatalogReader.GetCatalogReader("HAW", "E2BN-346-B", xFile, yFile, False)
            ' Traced: $1 is HAW, $2 is the part number, $3 is xFile and $4 is yFile, whose
            ' non-breaking-space option line is copied through unchanged.
            Assert.Equal({"CC=HAW", "PN=E2BN-346-B", "2G" & ChrW(160) & "SM" & ChrW(160)}, File.ReadAllLines(xFile))
        Finally
            ' Restored even when an assertion throws, so later tests see the real WINDIR.
            Environment.SetEnvironmentVariable("WINDIR", windir)
        End Try
    End Sub

End Class
