' Wraps the running AutoCAD application, through its COM interop object, so code can send text
' commands to the drawing. The constructor captures the application and its active document.
' acadCommand tries to bring AutoCAD's window forward with App_Activate, then appends a carriage
' return so the string runs as if typed and followed by Enter. The PP, PPN and BuildMultAssyNew
' senders only build a command string and pass it to acadCommand, and PPN first checks that the
' block exists.
Imports Autodesk.AutoCAD.Interop
Imports System

''' -----------------------------------------------------------------------------
''' Project	 : PanelBuilder
''' Class	 : AutoCAD_COM
''' 
''' -----------------------------------------------------------------------------
''' <summary>
''' This class could be used to do AutoCAD commands outsite AutoCAD active window
''' </summary>
''' -----------------------------------------------------------------------------
Public Class AutoCAD_COM
    Public objACAD As AcadApplication
    ''' <summary>
    ''' Fixed at construction, whereas acadCommand reads objACAD.ActiveDocument, so commands go to
    ''' whichever document is active when they are sent.
    ''' </summary>
    Public objACADDoc As AcadDocument

    ''' <summary>
    ''' Passed as nCmdShow to ShowWindow when App_Activate is asked to restore the window.
    ''' </summary>
    Public Const SW_RESTORE As Short = 9
    Public Const SW_SHOW As Short = 5
    Public Declare Function FindWindow Lib "user32.dll" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer
    Public Declare Function GetForegroundWindow Lib "user32.dll" () As Integer
    Public Declare Function ShowWindow Lib "user32.dll" (ByVal hwnd As Integer, ByVal nCmdShow As Integer) As Integer
    Public Declare Function SetForegroundWindow Lib "user32.dll" (ByVal hwnd As Integer) As Integer

    Public Sub New()
        objACAD = Autodesk.AutoCAD.ApplicationServices.Application.AcadApplication
        objACADDoc = objACAD.ActiveDocument
    End Sub

    Public Sub acadCommand(ByVal ACADCmd As String)
        Try
            ' The Boolean from App_Activate is ignored, so the command is sent even when the
            ' window could not be found or brought forward.
            App_Activate(objACAD.Caption)
            objACAD.ActiveDocument.SendCommand(ACADCmd & vbCr)
        Catch ex As Exception
            ' Any failure is shown in a message box and not rethrown, so callers cannot tell that
            ' the send failed.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Send Command to ACAD - Error")
        End Try
    End Sub

    Public Sub sendPPCommand(ByVal symbol As String)
        Me.acadCommand("PP " & symbol)
    End Sub

    Public Sub sendPpnCommand(ByVal blkName As String)
        Dim aCadCmd As New autoCadCommand
        If aCadCmd.blockExist(blkName) = True Then
            ' For example, blkName "A1" sends "PPN A1 N" followed by a carriage return.
            Me.acadCommand("PPN " & blkName & " N")
        Else
            MsgBox("Block - (" & blkName & ") does not exist." & Chr(13) & _
                    "Please build panel type first.", MsgBoxStyle.Information, "ProjectPanel")
        End If
    End Sub

    Public Sub sendBuildMultAssyNewCommand(ByVal FilePath As String)
        Me.acadCommand("BuildMultAssyNew " & FilePath)
    End Sub

    ''' <summary>
    ''' A ClassName lookup is tried first and falls back to Title. With neither given, the result is
    ''' False.
    ''' </summary>
    Public Function App_Activate(Optional ByVal Title As String = "", Optional ByVal ClassName As String = "", Optional ByVal RestoreWindow As Boolean = False) As Boolean
        Dim Res As Integer

        Try
            If ClassName <> "" Then
                Res = FindWindow(ClassName, vbNullString)

                ' A handle of 0 or 1 is treated as not found.
                If (Res = 0 Or Res = 1) And Title = "" Then
                    Return False
                ElseIf (Res = 0 Or Res = 1) And Title <> "" Then
                    Res = FindWindow(vbNullString, Title)
                    If Res = 0 Or Res = 1 Then
                        Return False
                    End If
                End If
            ElseIf Title <> "" Then
                Res = FindWindow(vbNullString, Title)
                If Res = 0 Or Res = 1 Then
                    Return False
                End If
            Else
                Return False
            End If

            If RestoreWindow = True Then
                ShowWindow(Res, SW_SHOW)    'Show App
                ShowWindow(Res, SW_RESTORE) 'Restore App Window
            End If
            ' Lets pending window messages run before the foreground switch.
            System.Windows.Forms.Application.DoEvents()

            Res = SetForegroundWindow(Res)
            If Res = 0 Then
                Return False
            End If

            Return True
        Catch
            ' Any exception turns into a False result.
            Err.Clear()
            Return False
        End Try
    End Function

End Class
