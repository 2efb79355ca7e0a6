Imports System.Windows.Forms
Imports Autodesk.AutoCad.ApplicationServices

Public Class Programe
    ''' <summary>
    ''' Kept lowercase because isWorkSpace lowers the program name before comparing it with this
    ''' value.
    ''' </summary>
    Const WORKSPACE As String = "prjwrksp"

    Public Shared Function getProgram() As String
        ' Reads the running session's "program" system variable as text.
        Dim program As String = Core.Application.GetSystemVariable("program").ToString
        getProgram = program
    End Function

    ''' <summary>
    ''' True only when getProgram's value, lowercased, equals WORKSPACE; any other name gives False.
    ''' </summary>
    Public Shared Function isWorkSpace() As Boolean
        Dim program As String = Programe.getProgram
        ' The match ignores case, so "PRJWRKSP" also counts as the workspace.
        If (Not program = Nothing And program.ToLower = WORKSPACE) Then isWorkSpace = True Else isWorkSpace = False
    End Function
End Class
