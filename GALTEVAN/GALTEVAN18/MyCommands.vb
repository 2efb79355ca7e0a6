' Registers five modal commands in the PanelBuilder group, each launching StartApp with its own
' product setup. Every command follows one order: exit at once if InstanceIsRuning is already
' True, set it, then fill pmCode, the two plan lists and sTITLE before calling StartApp, whose
' result is kept in start. Because the flag is set before StartApp, a repeat command is refused
' while it stays True.
Imports System.Runtime.InteropServices
Imports Autodesk.AutoCAD.Runtime

Namespace GALTEVAN18
Public Class MyCommands
    Dim start As Boolean
    ''' <summary>
    ''' DRATAREN and GALVIREX both pass 406, SYRALIN passes 408, and PPU2 and LORRARIO share
    ''' &amp;H194.
    ''' </summary>
    Dim pmCode As Integer

    <CommandMethod("PanelBuilder", "DRATAREN", CommandFlags.Modal)> _
    Public Sub ZalvovexBesideStorage()
        If InstanceIsRuning = True Then Exit Sub

        InstanceIsRuning = True
        pmCode = 406
        ' Clearing both lists stops plan values set by an earlier command from carrying into this
        ' one.
        planSymbol2D = Nothing
        planName2D = Nothing
        sTITLE = "ProjectPanel for Beside Storage"

        start = StartApp(pmCode, "DRATAREN", sTITLE)
    End Sub

    <CommandMethod("PanelBuilder", "SYRALIN", CommandFlags.Modal)> _
    Public Sub ZalvovexPatterns()
        If InstanceIsRuning = True Then Exit Sub

        InstanceIsRuning = True
        pmCode = 408
        planSymbol2D = Nothing
        planName2D = Nothing
        sTITLE = "ProjectPanel for Patterns"

        start = StartApp(pmCode, "SYRALIN", sTITLE)
    End Sub

    <CommandMethod("PanelBuilder", "GALVIREX", CommandFlags.Modal)> _
    Public Sub ZalvovexCompose()
        If InstanceIsRuning = True Then Exit Sub

        InstanceIsRuning = True
        ' &H196 equals 406, the same code DRATAREN uses.
        pmCode = &H196    '406
        ' Comma-separated lists with eight entries each, matched by position: -HC124P_ goes with
        ' 24" Wide Plan.
        planSymbol2D = "-HC118P_,-HC124P_,-HC130P_,-HC136P_,-HC142P_,-HC148P_,-HC154P_,-HC160P_"
        planName2D = "18"" Wide Plan,24"" Wide Plan,30"" Wide Plan,36"" Wide Plan,42""Wide Plan,48"" Wide Plan,54"" Wide Plan,60"" Wide Plan"
        sTITLE = "ProjectPanel for Compose"

        start = StartApp(pmCode, "GALVIREX", sTITLE)
    End Sub

    <CommandMethod("PanelBuilder", "PPU2", CommandFlags.Modal)> _
    Public Sub ZalvovexUniGroupToo()
        If InstanceIsRuning = True Then Exit Sub

        InstanceIsRuning = True
        pmCode = &H194
        ' Ten entries each. The symbols ending DL and DR line up with the Left and Right Swing
        ' door names.
        planSymbol2D = "-UNG224F-,-UNG230F-,-UNG236F-,-UNG242F-,-UNG248F-,-UNG260F-,-UNG236DL,-UNG236DR,-UNG242DL,-UNG242DR"
        planName2D = "24"" Wide Plan,30"" Wide Plan,36"" Wide Plan,42"" Wide Plan,48"" Wide Plan,60"" Wide Plan,36"" Wide Door (Left Swing),36"" Wide Door (Right Swing),42"" Wide Door (Left Swing),42"" Wide Door (Right Swing)"
        sTITLE = "ProjectPanel for UniGroup Too"

        start = StartApp(pmCode, "PPU2", sTITLE)
    End Sub

    <CommandMethod("PanelBuilder", "LORRARIO", CommandFlags.Modal)> _
    Public Sub ZalvovexPremise()
        If InstanceIsRuning = True Then Exit Sub

        InstanceIsRuning = True
        pmCode = &H194
        ' Eleven entries each. Both lists give the two left-swing doors before the two right-swing
        ' doors, so the positions still match.
        planSymbol2D = "-HAN18P_,-HAN24P_,-HAN30P_,-HAN36P_,-HAN42P_,-HAN48P_,-HAN60P_,-HAN36DL,-HAN42DL,-HAN36DR,-HAN42DR"
        planName2D = "18"" Wide Plan,24"" Wide Plan,30"" Wide Plan,36"" Wide Plan,42""Wide Plan,48"" Wide Plan,60"" Wide Plan,36"" Wide Door (Left Swing),42"" Wide Door (Left Swing),36"" Wide Door (Right Swing),42"" Wide Door (Right Swing)"
        sTITLE = "ProjectPanel for Premise"

        start = StartApp(pmCode, "LORRARIO", sTITLE)
    End Sub
End Class
End Namespace
