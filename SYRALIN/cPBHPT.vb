''' <summary>
''' Reads the project path, project name, symbol, SIF and catalog settings from the PBComm INI file,
''' records the registration flag and file version, then shows frmBuilder modally. All of these
''' values are set before ShowDialog, so the form can rely on them from the moment it opens.
''' </summary>
Public Class cPBHPT
    Public Shared PrintPreviewClosed As Boolean
    Public Sub LaunchPanelBuilder(ByVal registed As Boolean, Optional ByVal ProjectSpec As Boolean = False)
        Dim comm As New PBComm.cComm
        runInsideProjectSpec = ProjectSpec
        ' The INI file's path is resolved first because every INI_Read call below needs it.
        iniPath = comm.iniPath(iniFileName)
        ProjectPath = comm.INI_Read(iniFileName, "Project Path", iniPath, "")
        ProjectName = comm.INI_Read(iniFileName, "Project Name", iniPath, "")
        Symbol3D_Dir = comm.INI_Read(iniFileName, "3DSym Path", iniPath, "")
        SIFFILes_Dir = comm.INI_Read(iniFileName, "SIF Path", iniPath, "")
        CatalogCode = comm.INI_Read(iniFileName, "Catalog Code", iniPath, "")
        boolRegistered = registed
        sVersion = FileVersionNumber()
        Using f As New frmBuilder
            f.ShowDialog()
        End Using

    End Sub
    Public Function VersionNumber() As String
        Dim v As System.Version
        v = System.Reflection.Assembly.GetExecutingAssembly.GetName.Version
        VersionNumber = v.Major.ToString & "." & v.Minor.ToString
    End Function
    Public Function FileVersionNumber() As String
        Dim asm As Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly
        Dim fv As FileVersionInfo = FileVersionInfo.GetVersionInfo(asm.Location)
        FileVersionNumber = fv.FileVersion
    End Function

    Public Sub RefreshPanelBuilder()
        ' Shows a new, non-modal builder form and returns at once, unlike LaunchPanelBuilder,
        ' which waits for the form to close.
        Dim f As New frmBuilder
        f.Show()

    End Sub


    Public ReadOnly Property PanelBuilderIcon() As Icon
        Get

            PanelBuilderIcon = My.Resources.HWPattern

        End Get
    End Property

    Public ReadOnly Property PanelBuilderBitmap() As Bitmap
        Get
            PanelBuilderBitmap = My.Resources.splash
        End Get
    End Property
    Public ReadOnly Property PanelClosed() As Boolean
        Get
            PanelClosed = PanelBuilderClosed
        End Get
    End Property

End Class
