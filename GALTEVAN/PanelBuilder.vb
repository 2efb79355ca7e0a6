' Starts the panel builder after a series of gate checks. It loads plan symbol names for the given
' INI file and runs the access-code check unless the session is already registered. It then
' records the Windows and application paths and stops if the font or screen-resolution check
' reports a problem. Finally it shows a splash and opens the main project form. Its results go
' into shared variables that the forms read later: strPathWin locates BuildPNL.ini for frm2Dplan,
' and iconicon becomes a form icon.
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.Interaction
Imports ProjectPanel
Imports PBComm
Imports PBProject
Public Class PanelBuilder

    Public Shared PrintPreview As Boolean

    Friend Shared DesignPanel As Boolean
    Friend Shared ClosePanelBuilder As Boolean

    ''' <summary>
    ''' Returns False without opening any form when the access check throws or returns anything
    ''' other than 2 or 3, or when either display check returns True. Returns True only after
    ''' frmProjectBuilt is shown.
    ''' </summary>
    Friend Shared Function StartApp(ByVal PMCode As Integer, ByVal iniName As String, ByVal Title As String) As Boolean
        Dim cSplash As cComm
        Dim cPlan As c2DPlan
        Dim PanelBuild As cPanelBuilder
        Dim check As Integer
        Dim cPanel As ProjectPanel.PanelBuilder
        Dim cFrmMain As frmProjectBuilt
        Dim fontCheck As cFont
        Dim cRes As cResolution
        cSplash = New cComm
        cPlan = New c2DPlan
        iniFileName = iniName
        ' The 2D plan object is used only for this initialisation call and is released straight
        ' after it.
        cPlan.Initialize2DPlanSymbolName(iniFileName)
        cPlan = Nothing
        If Not boolRegistered Then
            Try
                ' Chooses the 32-bit or 64-bit access checker to match the operating system.
                If cWindows.Is64BitOperatingSystem = True Then
                    check = cPmAccess64.CheckAccessCodeVB(PMCode)
                Else
                    check = cPmAccess32.CheckAccessCodeVB(PMCode)
                End If


            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Check PMAccess")
                StartApp = False
                Exit Function
            End Try
            ' Only 2 sets boolRegistered, so later calls skip the check. Code 3 shows the demo
            ' notice and carries on with boolRegistered still False, so the next call checks
            ' again.
            If check = 2 Then
                boolRegistered = True
            ElseIf check = 3 Then
                boolRegistered = False
                MsgBox("ProjectPanelBuilder is now in DEMO MODE." & vbCr _
                       & "The following are unavailable until you register your copy of" _
                       & " ProjectPanel :" & vbCr & vbCr _
                       & "- Save" & vbCr _
                       & "- Print" & vbCr _
                       & "- Print Preview" & vbCr _
                       & "- Paste To AutoCAD" & vbCr _
                       & "- Plan   (AutoCAD)" & vbCr _
                       & "- Build   (AutoCAD)" & vbCr _
                       & "- Assign   (AutoCAD)" & vbCr & vbCr _
                       & "Click OK to continue.", MsgBoxStyle.Information, "  ProjectPanelBuilder - DEMO MODE")
            ElseIf check = 4 Then
                StartApp = False
                Exit Function
            Else
                StartApp = False
                Exit Function
            End If

        End If

        ' The Windows directory is kept for later INI lookups, such as BuildPNL.ini in frm2Dplan.
        strPathWin = Environ("Windir")   'find the Windows Directory path
        strPathWinHelp = strPathWin & "\Help"
        strPathWinSys = strPathWin & "\System"

        strINIPath = cSplash.iniPath(iniFileName)
        strAPPPath = AppDomain.CurrentDomain.BaseDirectory

        fontCheck = New cFont
        ' A True result from this check or from the resolution check stops startup before any
        ' splash or form appears.
        If fontCheck.UsingLargFont = True Then
            StartApp = False
            Exit Function
        End If

        cRes = New cResolution
        If cRes.CheckScreenResolution = True Then
            StartApp = False
            Exit Function
        End If

        cPanel = New ProjectPanel.PanelBuilder
        iconicon = cPanel.PanelBuilderIcon(iniName)
        cPanel.CreateIniFile(iniFileName, strAPPPath, strINIPath, iniName, CatalogCode)
        PanelBuild = New cPanelBuilder 'CUSTOM CLASS FILE IN PBCOMM DLL
        PanelBuild.PanelIcon = iconicon 'INICIALIZO EL ICONO DE VENTANAS
        PanelBuild.PanelBitmap = cPanel.PanelBuilderBitmap(iniName)
        cSplash.ShowSplash(False, PanelBuild.PanelBitmap, "", "")

        cPanel = Nothing

        ' The short pause gives the splash time to be seen before the main form opens.
        Threading.Thread.Sleep(300)
        cSplash = Nothing

        PanelBuild = Nothing
        cFrmMain = New frmProjectBuilt
        cFrmMain.Show()

        StartApp = True
    End Function

End Class
