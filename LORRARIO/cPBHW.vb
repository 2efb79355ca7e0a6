' Starts the panel builder window. LaunchPanelBuilder resolves the INI path and reads the project
' path, project name, 3D symbol folder, SIF folder and catalog code into shared settings. It then
' records the registration and project-spec flags and the file version before showing frmBuilder
' modally, while RefreshPanelBuilder opens another builder window without waiting. The remaining
' members expose the version strings, the embedded icon and splash resources, and the closed flag.
Option Explicit On
Imports System.Drawing
Imports PBComm.cComm
Imports System.Windows.Forms
Imports System.Reflection
Imports LORRARIO.mPanelBuilder
Imports PBComm.cSifDataStructure
Imports PBComm



Public Class cPBHW

    Public Shared PrintPreviewClosed As Boolean
    Public Sub LaunchPanelBuilder(ByVal registed As Boolean, Optional ByVal ProjectSpec As Boolean = False)


        Dim objCComm As New PBComm.cComm


        runInsideProjectSpec = ProjectSpec

        ' The path must be resolved first because every INI_Read call below passes it.
        strPathINI = objCComm.iniPath(iniFileName)
        strTheProjectPath = objCComm.INI_Read(iniFileName, "Project Path", strPathINI, "")
        strTheProjectName = objCComm.INI_Read(iniFileName, "Project Name", strPathINI, "")
        strThe3DSym_Dir = objCComm.INI_Read(iniFileName, "3DSym Path", strPathINI, "")
        strTheSIFFiles_Dir = objCComm.INI_Read(iniFileName, "SIF Path", strPathINI, "")

        CatalogCode = objCComm.INI_Read(iniFileName, "Catalog Code", strPathINI, "")

        PMRegistered = registed

        strVersion = FileVersionNumber()

        Dim frm As New frmBuilder
        ' ShowDialog blocks, so LaunchPanelBuilder returns only after the builder window closes.
        frm.ShowDialog()

    End Sub

    Public Function VersionNumber() As String

        Dim vNumObj As System.Version = Assembly.GetExecutingAssembly().GetName().Version
        ' Keeps only the major and minor parts of the assembly version and drops build and
        ' revision.
        Dim vNum As String = vNumObj.Major.ToString & "." & vNumObj.Minor.ToString


        Return vNum
    End Function

    Public Function FileVersionNumber() As String
        ' Get the assembly.
        Dim assem As [Assembly] = System.Reflection.Assembly.GetExecutingAssembly()
        ' Get the version.
        Dim vNumObj As FileVersionInfo = FileVersionInfo.GetVersionInfo(assem.Location)
        ' Access each property.
        Dim vNum As String = vNumObj.FileVersion

        Return vNum
    End Function

    Public Sub RefreshPanelBuilder()
        Dim frm As New frmBuilder
        frm.Show()
    End Sub
    Public ReadOnly Property PanelBuilderIcon() As Icon
        Get
            Return My.Resources.PBHW
        End Get

    End Property
    Public ReadOnly Property PanelBuilderBitmap() As Bitmap
        Get
            Return My.Resources.splash

        End Get

    End Property

    Public ReadOnly Property PanelClosed() As Boolean
        Get
            PanelClosed = PanelBuilderClosed
        End Get

    End Property

End Class
