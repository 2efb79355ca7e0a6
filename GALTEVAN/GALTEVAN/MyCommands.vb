' Five modal AutoCAD commands in the PanelBuilder group set shared values and then call
' PanelBuilder.StartApp. Each command checks and sets InstanceIsRuning first, then fills
' planSymbol2D, planName2D and sTITLE before the StartApp call. The flag is cleared here only when
' StartApp returns False. After a successful start it stays set, so later commands exit at once
' until it is cleared elsewhere.
Imports System.Runtime
Imports Autodesk.AutoCAD
Imports Autodesk.AutoCAD.Runtime

Namespace GALTEVAN
Public Class MyCommands
    Private pmCode As Integer
    ''' <summary>
    ''' Holds the result of the latest StartApp call, which decides whether the running flag is
    ''' released.
    ''' </summary>
    Private start As Boolean

    <CommandMethod("PanelBuilder", "DRATAREN", CommandFlags.Modal)> _
    Public Sub ZalvovexBesideStorage()

        ' Returning early keeps a second command from overwriting the shared values of a session
        ' that has already started.
        If InstanceIsRuning Then
            Exit Sub
        End If

        InstanceIsRuning = True
        pmCode = 406
        ' Clearing both lists keeps symbols left by an earlier command, such as GALVIREX, from
        ' carrying into this session.
        planSymbol2D = Nothing
        planName2D = Nothing
        sTITLE = "ProjectPanel for Beside Storage"

        start = PanelBuilder.StartApp(pmCode, "DRATAREN", sTITLE)
        If Not start Then InstanceIsRuning = False
    End Sub

    <CommandMethod("PanelBuilder", "SYRALIN", CommandFlags.Modal)> _
    Public Sub ZalvovexPatterns()

        If InstanceIsRuning Then
            Exit Sub
        End If

        InstanceIsRuning = True
        pmCode = 406
        planSymbol2D = Nothing
        planName2D = Nothing
        sTITLE = "ProjectPanel for Patterns"

        start = PanelBuilder.StartApp(pmCode, "SYRALIN", sTITLE)
        If Not start Then InstanceIsRuning = False
    End Sub

    <CommandMethod("PanelBuilder", "GALVIREX", CommandFlags.Modal)> _
    Public Sub ZalvovexCompose()

        If InstanceIsRuning Then
            Exit Sub
        End If

        InstanceIsRuning = True
        pmCode = 406
        ' Symbols and names line up by position, nine of each: "-HC118P_" sits beside "18"" Wide
        ' Plan" and "-HC172P_" beside "72"" Wide Plan".
        planSymbol2D = "-HC118P_,-HC124P_,-HC130P_,-HC136P_,-HC142P_,-HC148P_,-HC154P_,-HC160P_,-HC172P_"
        planName2D = "18"" Wide Plan,24"" Wide Plan,30"" Wide Plan,36"" Wide Plan,42""Wide Plan,48"" Wide Plan,54"" Wide Plan,60"" Wide Plan,72"" Wide Plan"
        sTITLE = "ProjectPanel for Compose"

        start = PanelBuilder.StartApp(pmCode, "GALVIREX", sTITLE)
        If Not start Then InstanceIsRuning = False
    End Sub

    <CommandMethod("PanelBuilder", "PPU2", CommandFlags.Modal)> _
    Public Sub ZalvovexUniGroupToo()

        If InstanceIsRuning Then
            Exit Sub
        End If

        InstanceIsRuning = True
        pmCode = 406
        ' Ten symbols match ten names, and the DL and DR entries are in the same places as the
        ' left-swing and right-swing doors.
        planSymbol2D = "-UNG224F-,-UNG230F-,-UNG236F-,-UNG242F-,-UNG248F-,-UNG260F-,-UNG236DL,-UNG236DR,-UNG242DL,-UNG242DR"
        planName2D = "24"" Wide Plan,30"" Wide Plan,36"" Wide Plan,42"" Wide Plan,48"" Wide Plan,60"" Wide Plan,36"" Wide Door (Left Swing),36"" Wide Door (Right Swing),42"" Wide Door (Left Swing),42"" Wide Door (Right Swing)"
        sTITLE = "ProjectPanel for UniGroup Too"

        start = PanelBuilder.StartApp(pmCode, "PPU2", sTITLE)
        If Not start Then InstanceIsRuning = False
    End Sub


    <CommandMethod("PanelBuilder", "LORRARIO", CommandFlags.Modal)> _
    Public Sub ZalvovexPremise()

        If InstanceIsRuning Then
            Exit Sub
        End If

        InstanceIsRuning = True
        pmCode = 401
        ' Left-swing doors come before right-swing ones here, and the names keep that order across
        ' all eleven entries.
        planSymbol2D = "-HAN18P_,-HAN24P_,-HAN30P_,-HAN36P_,-HAN42P_,-HAN48P_,-HAN60P_,-HAN36DL,-HAN42DL,-HAN36DR,-HAN42DR"
        planName2D = "18"" Wide Plan,24"" Wide Plan,30"" Wide Plan,36"" Wide Plan,42""Wide Plan,48"" Wide Plan,60"" Wide Plan,36"" Wide Door (Left Swing),42"" Wide Door (Left Swing),36"" Wide Door (Right Swing),42"" Wide Door (Right Swing)"
        sTITLE = "ProjectPanel for Premise"

        start = PanelBuilder.StartApp(pmCode, "LORRARIO", sTITLE)
        If Not start Then InstanceIsRuning = False
    End Sub

End Class
End Namespace
