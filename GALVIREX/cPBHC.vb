' Starts the panel builder. LaunchPanelBuilder reads project paths and the catalog code from an
' INI file into shared settings, records the registration flag and file version, then opens
' frmBuilder modally. RefreshPanelBuilder opens another frmBuilder without rereading the INI, so
' it relies on values loaded by an earlier launch.
Imports PBComm

Public Class cPBHC
    Public Shared PrintPreviewClosed As Boolean

    Public Sub LaunchPanelBuilder(ByVal registed As Boolean, Optional ByVal ProjectSpec As Boolean = False)
        Dim comm As New PBComm.cComm
        ' Every setting is stored before the form is created, so frmBuilder can read them while it
        ' loads. Missing INI keys fall back to an empty string.
        runInsideProjectSpec = ProjectSpec
        strPathINI = comm.iniPath(iniFileName)
        strTheProjectPath = comm.INI_Read(iniFileName, "Project Path", strPathINI, "")
        strTheProjectName = comm.INI_Read(iniFileName, "Project Name", strPathINI, "")
        strThe3DSym_Dir = comm.INI_Read(iniFileName, "3DSym Path", strPathINI, "")
        strTheSIFFiles_Dir = comm.INI_Read(iniFileName, "SIF Path", strPathINI, "")
        CatalogCode = comm.INI_Read(iniFileName, "Catalog Code", strPathINI, "")
        PMRegistered = registed
        strVersion = FileVersionNumber()
        Dim builder As New frmBuilder
        ' ShowDialog blocks until the builder closes.
        builder.ShowDialog()
    End Sub

    Public Function VersionNumber() As String
        Dim ver As Version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version
        ' Keeps only the major and minor parts, e.g. 3.2 for assembly version 3.2.1.0.
        ' FileVersionNumber reads the file version resource instead, which can differ.
        Return ver.Major.ToString() & "." & ver.Minor.ToString()
    End Function

    Public Function FileVersionNumber() As String
        Dim asm As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
        Dim info As FileVersionInfo = FileVersionInfo.GetVersionInfo(asm.Location)
        Return info.FileVersion
    End Function

    Public Sub RefreshPanelBuilder()
        Dim builder As New frmBuilder
        builder.Show()
    End Sub

    Public ReadOnly Property PanelBuilderIcon As System.Drawing.Icon
        Get
            Return My.Resources.GALVIREX
        End Get
    End Property

    Public ReadOnly Property PanelBuilderBitmap As System.Drawing.Bitmap
        Get
            Return My.Resources.Splash
        End Get
    End Property

    Public ReadOnly Property PanelClosed As Boolean
        Get
            Return PanelBuilderClosed
        End Get
    End Property
End Class
