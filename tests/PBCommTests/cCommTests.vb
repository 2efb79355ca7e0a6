Imports PBComm

Public Class cCommTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own temp folder, named with a GUID in "N" format (32 hex digits,
    ''' no hyphens), so repeated or parallel runs never share files; the constructor creates it and
    ''' Dispose removes it.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath, "PBCommTests" & Guid.NewGuid.ToString("N"))
    ''' <summary>
    ''' xUnit builds a new instance of the test class for each test, so this cComm and the folder
    ''' carry nothing from one test to the next.
    ''' </summary>
    Private ReadOnly cmm As New cComm

    Public Sub New()
        Directory.CreateDirectory(folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The recursive delete also removes the subfolders and ini files the tests wrote.
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub IniValueWrittenIsReadBackWhateverTheCaseAndOtherLinesStay()
        ' The "new" subfolder does not exist yet, so the first INI_Write has to create it; the
        ' backslash is swapped for the platform separator so the path is built correctly on any
        ' OS.
        Dim ini As String = Path.Combine(folder, "new\PRODUCT.ini".Replace("\"c, Path.DirectorySeparatorChar))
        cmm.INI_Write("Panel Info", "Working on side", "2", ini)
        cmm.INI_Write("Other", "Key", "A", ini)
        ' Section and key are written in a different case; the last assertion expects the existing
        ' line to be updated in place, with the header spelled "Panel Info" as first written and
        ' the key spelled as in this write.
        cmm.INI_Write("PANEL INFO", "working ON side", "3", ini)
        ' A Boolean value is passed here, and it is read back as the text "True".
        cmm.INI_Write("panel info", "Complete", True, ini)
        Assert.Equal("3", cmm.INI_Read("panel info", "WORKING ON SIDE", ini, ""))
        ' With no fourth argument the default is optional.
        Assert.Equal("True", cmm.INI_Read("Panel Info", "Complete", ini))
        Assert.Equal("A", cmm.INI_Read("other", "key", ini, ""))
        ' The exact layout expected: sections in the order first written, keys in write order
        ' within each, and a single blank line between sections.
        Assert.Equal({"[Panel Info]", "working ON side=3", "Complete=True", "", "[Other]", "Key=A"}, File.ReadAllLines(ini))
    End Sub

    <Fact>
    Public Sub MissingFileSectionOrKeyGivesTheDefault()
        Dim ini As String = Path.Combine(folder, "a.pty")
        ' Before any write the file does not exist, and the given default "x" comes back.
        Assert.Equal("x", cmm.INI_Read("S", "K", ini, "x"))
        cmm.INI_Write("S", "K", "1", ini)
        Assert.Equal("x", cmm.INI_Read("S", "Other", ini, "x"))
        ' A missing section with no default argument gives an empty string.
        Assert.Equal("", cmm.INI_Read("T", "K", ini))
    End Sub

    <Fact>
    Public Sub ConversionsGiveZeroOrFalseOnEmptyAndBadText()
        Assert.Equal(0, cmm.ConvertStrToInt(""))
        Assert.Equal(0, cmm.ConvertStrToInt(Nothing))
        Assert.Equal(0, cmm.ConvertStrToInt("abc"))
        ' Surrounding spaces are accepted, but "1.2.3" at the next line gives 0.0 rather than
        ' throwing, while the thousands comma in "1,234.50" is accepted.
        Assert.Equal(42, cmm.ConvertStrToInt(" 42 "))
        Assert.Equal(0.0, cmm.ConvertStrToDbl("1.2.3"))
        Assert.Equal(1234.5, cmm.ConvertStrToDbl("1,234.50"))
        ' Empty and unrecognised text fall back to False; lower-case "true" is accepted.
        Assert.False(cmm.ConvertStrToBool(""))
        Assert.False(cmm.ConvertStrToBool("maybe"))
        Assert.True(cmm.ConvertStrToBool("true"))
        Assert.False(cmm.ConvertStrToBool("False"))
    End Sub

    <Fact>
    Public Sub DeletingATypeRemovesItsFilesFromAllThreeFoldersAndNoOtherType()
        Dim project As String = Directory.CreateDirectory(Path.Combine(folder, "project")).FullName
        Dim sym3D As String = Directory.CreateDirectory(Path.Combine(project, "3DSym")).FullName
        Dim sif As String = Directory.CreateDirectory(Path.Combine(project, "SIF")).FullName
        ' Files that belong to type B1: its .pty in the project, its .msb in 3DSym, and in SIF the
        ' width-prefixed 24B1 and 30B1, the bare B1.sif and B1.Jpeg.
        Dim files() As String = {Path.Combine(project, "B1.pty"), Path.Combine(sym3D, "B1.msb"), Path.Combine(sif, "24B1.sif"), Path.Combine(sif, "30B1.sif"), Path.Combine(sif, "B1.sif"), Path.Combine(sif, "B1.Jpeg")}
        ' These decoys contain B1 at the end of the name or after a width prefix (AB1, 24AB1), so
        ' deleting B1 by suffix alone would wrongly take them.
        Dim others() As String = {Path.Combine(project, "AB1.pty"), Path.Combine(sif, "24AB1.sif"), Path.Combine(sif, "AB1.Jpeg")}
        For Each f As String In files.Concat(others)
            File.WriteAllText(f, "")
        Next
        ' The type is passed with its .pty extension, and all three folders are passed explicitly.
        cmm.Delete_PanelType("B1.pty", project, sym3D, sif)
        Assert.All(files, Sub(f) Assert.False(File.Exists(f)))
        Assert.All(others, Sub(f) Assert.True(File.Exists(f)))
    End Sub

    <Fact>
    Public Sub TypeNamesLoseWhatAFileNameCantHold()
        ' Outer spaces are trimmed, while the inner space and the hyphen are kept.
        Assert.Equal("B-12 Left", cValidation.ValidPanelTypeName(" B-12 Left "))
        ' Slash, colon, asterisk, question mark and dot are all dropped, which leaves "AB".
        Assert.Equal("AB", cValidation.ValidPanelTypeName("A/B:*?."))
        Assert.False(cValidation.InvalidKeyChar(New KeyPressEventArgs("A"c)))
        ' ChrW(8) is backspace, which has to stay allowed so the user can still edit the name.
        Assert.False(cValidation.InvalidKeyChar(New KeyPressEventArgs(ChrW(8))))
        Assert.True(cValidation.InvalidKeyChar(New KeyPressEventArgs("\"c)))
        Assert.True(cValidation.InvalidKeyChar(New KeyPressEventArgs("?"c)))
    End Sub

End Class
