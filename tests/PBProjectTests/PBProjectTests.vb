''' <summary>
''' Exercises the PBProject control against a product ini in a per-instance temp folder, which
''' Dispose deletes recursively. Opened makes a fresh control and calls LoadProject with that ini
''' and "PPU2", so each Using block stands for one start of the program; between blocks, state
''' carries over only through the ini and the folders on disk. NewProject is expected to create
''' 3DSYM, DRAWINGS and SIFFILES under the project folder and to record the SIF and drawing paths in
''' the ini, where the section name is read back in any case. UpdateTypeList counts the .msb symbols
''' as the types. UpdateUI fills the width list from the .sif files named as a width followed by the
''' type, ignoring case, and makes the first width LastWidthSelected; 66A.sif and X66A.sif give no
''' width. Closing the project clears the name and the type count, and this is remembered in the ini
''' for the next start.
''' </summary>
Public Class PBProjectTests
    Implements IDisposable

    Private ReadOnly root As String = Path.Combine(Path.GetTempPath(), "pbproject" & Guid.NewGuid().ToString("N"))
    Private ReadOnly ini As String
    Private ReadOnly cmm As New PBComm.cComm

    Public Sub New()
        Directory.CreateDirectory(root)
        ini = Path.Combine(root, "PPU2.ini")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(root, True)
    End Sub

    Private Function Opened() As PBProject.PBProject
        Dim control As New PBProject.PBProject
        control.LoadProject(ini, "PPU2", Nothing)
        Return control
    End Function

    <Fact>
    Public Sub NewProjectMakesItsFoldersAndIsOpenedAgainFromTheIni()
        Dim folder As String = Path.Combine(root, "Lobby")
        Using control = Opened()
            Assert.Equal("", control.ProjectName)
            control.NewProject(folder)
        End Using
        Using control = Opened()
            Assert.Equal("Lobby", control.ProjectName)
            Assert.Equal(folder & "\3DSYM", control.the3DSym_Dir)
            Assert.True(Directory.Exists(Path.Combine(folder, "3DSYM")))
            Assert.True(Directory.Exists(Path.Combine(folder, "DRAWINGS")))
            Assert.True(Directory.Exists(Path.Combine(folder, "SIFFILES")))
            Assert.Equal(folder & "\SIFFILES", cmm.INI_Read("ppu2", "SIF Path", ini, ""))
            Assert.Equal(folder & "\DRAWINGS", cmm.INI_Read("PPU2", "Drawing Path", ini, ""))
        End Using
    End Sub

    <Fact>
    Public Sub SavedTypesAreListedWithTheirWidths()
        Dim folder As String = Path.Combine(root, "Lobby")
        Using control = Opened()
            control.NewProject(folder)
            For Each file As String In {"3DSYM/66A.msb", "3DSYM/80B.msb", "SIFFILES/66A.sif", "SIFFILES/3666A.sif",
                                        "SIFFILES/2466A.sif", "SIFFILES/4880B.sif", "SIFFILES/X66A.sif"}
                IO.File.WriteAllText(Path.Combine(folder, file), "")
            Next
            control.UpdateTypeList()
            Assert.Equal(2, control.PanelTypes)
            Assert.Equal({"66A.msb", "80B.msb"}, control.lstTypesBuilt.Items.Cast(Of String)())
            control.UpdateUI("66a")
            Assert.Equal({"24", "36"}, control.lstTypeWidths.Items.Cast(Of String)())
            Assert.Equal("24", control.LastWidthSelected)
            control.UpdateUI("80B")
            Assert.Equal({"48"}, control.lstTypeWidths.Items.Cast(Of String)())
            Assert.Equal("80B", control.CurrentSelectedType)
        End Using
    End Sub

    <Fact>
    Public Sub CloseProjectLeavesNoProjectNowOrAtTheNextStart()
        Using control = Opened()
            control.NewProject(Path.Combine(root, "Lobby"))
            control.cmdCloseProject.PerformClick()
            Assert.Equal("", control.ProjectName)
            Assert.Equal(0, control.PanelTypes)
        End Using
        Using control = Opened()
            Assert.Equal("", control.ProjectName)
            Assert.Equal("", control.the3DSym_Dir)
        End Using
    End Sub

End Class
