''' <summary>
''' Starts the panel builder window. LaunchPanelBuilder first resolves the INI file path through
''' PBComm.cComm, reads the project path, project name, 3D symbol path, SIF path and catalog code
''' from that file, and stores them together with the registration flag and the assembly's file
''' version. It then shows a new frmPanelBuilder modally. RefreshPanelBuilder opens another builder
''' without blocking. The read-only properties hand out the embedded icon and splash bitmap and
''' report the PanelBuilderClosed flag.
''' </summary>
Public Class cPBU2

    Public Shared PrintPreviewClosed As Boolean

    Public Sub LaunchPanelBuilder(ByVal registed As Boolean, Optional ByVal ProjectSpec As Boolean = False)

        Dim comm As New PBComm.cComm

        runInsideProjectSpec = ProjectSpec
        ' The INI path is resolved before any read because every INI_Read call below passes it
        ' along with the file name.
        strPathINI = comm.iniPath(iniFileName)
        strTheProjectPath = comm.INI_Read(iniFileName, "Project Path", strPathINI, "")
        strTheProjectName = comm.INI_Read(iniFileName, "Project Name", strPathINI, "")
        strThe3DSym_Dir = comm.INI_Read(iniFileName, "3DSym Path", strPathINI, "")
        strTheSIFFiles_Dir = comm.INI_Read(iniFileName, "SIF Path", strPathINI, "")
        CatalogCode = comm.INI_Read(iniFileName, "Catalog Code", strPathINI, "")

        PMRegistered = registed
        ' The full file version string from the assembly file is kept here, which is more detailed
        ' than the Major.Minor text from VersionNumber.
        strVersion = FileVersionNumber()

        Dim builder As New frmPanelBuilder
        ' ShowDialog blocks until the builder closes or hides, so the check below sees the flag
        ' the form left behind.
        builder.ShowDialog()
        ' A window that hid for a print preview shows itself again; a closed one is released.
        If PanelBuilderClosed Then builder.Dispose()

    End Sub

    Public Function VersionNumber() As String

        Dim version As System.Version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version
        Return version.Major.ToString + "." + version.Minor.ToString
    End Function

    Public Function FileVersionNumber() As String
        Dim assembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
        ' Reads the version resource from the assembly file on disk at its Location, not the
        ' AssemblyVersion used by VersionNumber.
        Dim fVers As FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(assembly.Location)
        Return fVers.FileVersion
    End Function

    Public Sub RefreshPanelBuilder()
        Dim builder As New frmPanelBuilder
        ' Show returns at once, and each call creates a separate form instance rather than reusing
        ' the one from LaunchPanelBuilder.
        builder.Show()
    End Sub

    Public ReadOnly Property PanelBuilderIcon() As System.Drawing.Icon
        Get
            Return My.Resources.HU
        End Get
    End Property

    Public ReadOnly Property PanelBuilderBitmap() As System.Drawing.Bitmap
        Get
            Return My.Resources.Splash
        End Get
    End Property

    Public ReadOnly Property PanelClosed() As Boolean
        Get
            PanelClosed = PanelBuilderClosed
        End Get

    End Property

End Class
