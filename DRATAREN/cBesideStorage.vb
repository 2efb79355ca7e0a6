' Sets up and opens the panel builder. LaunchPanelBuilder copies the caller's flags and the
' project settings from the program's ini file into shared variables, records the file version,
' and then shows frmBuilder modally. The shared values must be filled before the form opens, so
' the order inside LaunchPanelBuilder matters. The other members return the PanelBuilderClosed
' flag, the version strings, a non-modal builder and the form's icon and splash image.
Imports PBComm
Public Class cBesideStorage
    Public Shared PrintPreviewClosed As Boolean
    Public Sub LaunchPanelBuilder(ByVal registed As Boolean, Optional ByVal ProjectSpec As Boolean = False)
        Dim cc As New cComm

        runInsideProjectSpec = ProjectSpec

        'assign the ini file path and name
        strPathINI = cc.iniPath(iniFileName)
        'read the ini file for this program
        strTheProjectPath = cc.INI_Read(iniFileName, "Project Path", strPathINI, "")
        strTheProjectName = cc.INI_Read(iniFileName, "Project Name", strPathINI, "")
        strThe3DSym_Dir = cc.INI_Read(iniFileName, "3DSym Path", strPathINI, "")
        strTheSIFFiles_Dir = cc.INI_Read(iniFileName, "SIF Path", strPathINI, "")
        CatalogCode = cc.INI_Read(iniFileName, "Catalog Code", strPathINI, "")

        PMRegistered = registed
        
        ' This uses the full file version string, not VersionNumber's shorter Major.Minor text.
        strVersion = FileVersionNumber()

        Dim builder As New frmBuilder
        ' ShowDialog blocks, so LaunchPanelBuilder returns only after the builder closes; anything
        ' the form reads from the shared settings must already be set above.
        builder.ShowDialog()

    End Sub
    Public ReadOnly Property PanelClosed() As Boolean
        Get
            Return PanelBuilderClosed
        End Get
    End Property
    Public Function VersionNumber() As String
        Dim VN As Version = System.Reflection.Assembly.GetExecutingAssembly.GetName.Version
        Dim strVersionNumber As String = ([VN].Major.ToString() & "." & [VN].[Minor].ToString())
        Return strVersionNumber
    End Function
    Public Function FileVersionNumber() As String
        Dim VN As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
        ' This reads the version resource of the assembly file on disk at Location, which can
        ' differ from the assembly version; FileVersion is Nothing when the file has no version
        ' resource.
        Dim versionInfo As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo([VN].Location)
        Dim strVersionNumber As String = versionInfo.FileVersion
        Return strVersionNumber
    End Function
    Public Sub RefreshPanelBuilder()
        Dim builder As New frmBuilder
        ' Show is non-modal and returns at once; each call makes a new form, and the ini settings
        ' are not read again.
        builder.Show()
    End Sub
    Public ReadOnly Property PanelBuilderIcon() As Icon
        Get
            Return My.Resources.Storage
        End Get
    End Property
    Public ReadOnly Property PanelBuilderBitmap() As Bitmap
        Get
            Return My.Resources.Splash
        End Get
    End Property
End Class
