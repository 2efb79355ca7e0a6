Imports PBComm
Imports PBPrint

Public Class cPanelTypePreviewTests

    ''' <summary>
    ''' Builds a two-type preview through LoadPrintPreview, with every array indexed by type. It
    ''' returns the frmPrintPreview that this call opened, which is the last form of that type in
    ''' Application.OpenForms.
    ''' </summary>
    Private Shared Function OpenPreview(ByVal iniPath As String) As frmPrintPreview
        ' options(1) has indexes 0 and 1, one per type; each row pair uses i so that the pages
        ' differ, with F0 and Fabric 0 on page 1 and F1 and Fabric 1 on page 2.
        Dim options(1) As cPanelBuilder.PanelOptionPreviewType
        For i As Integer = 0 To 1
            options(i).ItemCount = 1
            options(i).PN = {"E2BN-346-B", "E2TF-308"}
            ' Values that contain Environment.NewLine are expected to break into separate page
            ' lines; the first test finds "Seismic leveler" as a line of its own.
            options(i).OC = {"2G" & Environment.NewLine & "SM", "F" & i}
            options(i).OD = {"Grey trim" & Environment.NewLine & "Seismic leveler", "Fabric " & i}
            options(i).UL = {"15.00" & Environment.NewLine & "24.00", "0.00"}
            options(i).Side = {" ", "O"}
            options(i).IndexLevel = {10, 0}
        Next
        ' legend(type, row) is filled only for type 0; its comma puts "F=Color6" on its own line,
        ' and the test expects that line on page 1 but not on page 2.
        Dim legend(1, 1) As String
        legend(0, 0) = "A=Color1    B=Color2,F=Color6"
        legend(0, 1) = legend(0, 0)
        ' notes(type, row) has text only at type 1, row 2, and that text appears on the second
        ' page.
        Dim notes(1, 2) As String
        notes(1, 2) = "Ship with the second lot"
        Dim picture As New Bitmap(280, 380)
        Dim preview As New cPanelTypePreview
        ' In "A,B|;C|" a semicolon separates types and a comma separates items, giving A and B on
        ' page 1 and only C on page 2. Each page's "Panel Type:" comes from its bitmap file name
        ' without folder or extension (ONE, TWO).
        Assert.True(preview.LoadPrintPreview({picture, picture}, "40,100|;70|", "A,B|;C|", {"C:\p\ONE.bmp", "C:\p\TWO.bmp"}, legend, 760, picture,
            notes, 9, 2, {"First type", "Second type"}, options, Nothing, iniPath, False, 530, False))
        Return Application.OpenForms.OfType(Of frmPrintPreview)().Last()
    End Function

    <Fact>
    Public Sub PreviewDrawsOnePagePerTypeFromTheArraysPassed()
        ' GetTempFileName creates an empty file, so the preview is given an ini path that already
        ' exists.
        Dim preview As frmPrintPreview = OpenPreview(Path.GetTempFileName())
        Try
            ' PageText holds one list of text items per page, in the order they are drawn, so
            ' Take(6) checks the heading block of each page.
            Assert.Equal(2, preview.PageText.Count)
            Assert.Equal({"Panel Type: ONE", "First type", "A", "B", "A=Color1    B=Color2", "F=Color6"}, preview.PageText(0).Take(6))
            Assert.Contains("Seismic leveler", preview.PageText(0))
            Assert.Contains("F0", preview.PageText(0))
            Assert.Contains("Page 1 of 2", preview.PageText(0))
            Assert.Equal({"Panel Type: TWO", "Second type", "C"}, preview.PageText(1).Take(3))
            Assert.Contains("Ship with the second lot", preview.PageText(1))
            Assert.Contains("Fabric 1", preview.PageText(1))
            Assert.DoesNotContain("F=Color6", preview.PageText(1))
        Finally
            ' Closing in Finally keeps a failed assertion from leaving the form open for later
            ' tests.
            preview.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ClosingThePreviewTellsTheBuilderThroughTheIni()
        Dim ini As String = Path.GetTempFileName()
        Dim cmm As New cComm
        ' The flag is seeded with False so the test can watch it change.
        cmm.INI_Write("Print", "PrintClosed", "False", ini)
        Dim preview As frmPrintPreview = OpenPreview(ini)
        ' The flag is still False while the form is open, so it is written on close and not on
        ' load.
        Assert.Equal("False", cmm.INI_Read("Print", "PrintClosed", ini, ""))
        preview.Close()
        Assert.Equal("True", cmm.INI_Read("Print", "PrintClosed", ini, ""))
    End Sub

    <Fact>
    Public Sub DoPrintListsTheSavedTypesAndReturnsTheChosenOnes()
        ' A random folder name keeps each run separate from earlier ones.
        Dim project As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(project)
        ' The files are written out of order and include a .sif; the dialog is expected to list
        ' only the .pty files, sorted by name.
        For Each name As String In {"B.pty", "A.pty", "C.pty", "A.sif"}
            File.WriteAllText(Path.Combine(project, name), "")
        Next
        Dim listed As String() = Nothing
        ' DoPrint shows its dialog modally, so a WinForms timer, whose Tick runs on the UI thread
        ' inside that modal loop, answers it. It polls every 200 ms until "Print Panel Types" is
        ' open.
        Dim pick As New Timer With {.Interval = 200}
        AddHandler pick.Tick, Sub()
                                  Dim dlg As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Text = "Print Panel Types")
                                  If dlg Is Nothing Then Exit Sub
                                  ' The timer is stopped before acting, so a second Tick cannot
                                  ' click again while the dialog is closing.
                                  pick.Stop()
                                  Dim list As CheckedListBox = dlg.Controls.OfType(Of CheckedListBox)().Single()
                                  listed = list.Items.Cast(Of String)().ToArray()
                                  ' Checks the first and third items, A.pty and C.pty, and leaves
                                  ' B.pty unchecked.
                                  list.SetItemChecked(0, True)
                                  list.SetItemChecked(2, True)
                                  dlg.AcceptButton.PerformClick()
                              End Sub
        pick.Start()
        Dim print As New cPanelTypePreview
        ' DoPrint returns the number of checked types.
        Assert.Equal(2, print.DoPrint(project, Nothing))
        Assert.Equal({"A.pty", "B.pty", "C.pty"}, listed)
        Assert.Equal(2, print.TotalPanelTypeToPrint)
        ' SelectedTypesToPrint keeps the positions in the list: the unchecked middle entry stays
        ' Nothing instead of being removed.
        Assert.Equal({"A.pty", Nothing, "C.pty"}, print.SelectedTypesToPrint)
    End Sub

End Class
