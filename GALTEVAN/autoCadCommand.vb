' Drives AutoCAD by queueing command text on the active document's command line, with wrappers
' that build particular command strings. The panel command is sent only when the named block
' exists in the current drawing, and Programe.isWorkSpace decides which command name is used.
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.EditorInput

Public Class autoCadCommand


    Public Sub acadCommand(ByRef Cmd As String)
        'Send command to the active document as if you had typed it
        'on the command line and pressed RETURN
        '
        Dim doc As Document = Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument

        ' vbCr acts as pressing Enter. SendStringToExecute queues the text, so it runs after the
        ' calling code returns, not immediately.
        doc.SendStringToExecute(Cmd & vbCr, True, False, False)

    End Sub

    Public Sub sendPpnCommand(ByVal blkName As String)
        If blockExist(blkName) Then
            If Programe.isWorkSpace() Then
                acadCommand("WSPPN " & blkName & " N")
            Else
                acadCommand("PPN " & blkName & " N")
            End If
        Else
            ' When the block is missing, no command is queued and the user only sees this message.
            MsgBox("Block - (" & blkName & ") does not exist." & Chr(13) & "Please build panel type first.", MsgBoxStyle.Information, "ProjectPanel")
        End If
    End Sub


    Public Sub sendBuildMultAssyNewCommand(ByVal FilePath As String)
        acadCommand("BuildMultAssyNew " & FilePath)
    End Sub
    Public Sub sendPPCommand(ByVal symbol As String)
        acadCommand("PP " & symbol)
    End Sub

    Public Sub sendClipboardCommand(ByVal clip As String)
        acadCommand(clip)
    End Sub


    Public Function blockExist(ByVal blkName As String) As Boolean

        Dim doc As Document = Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument

        Dim db As Database = doc.Database
        Dim ed As Editor = doc.Editor

        Dim result As Boolean

        ' A read-only look-up; result stays False unless the block table has the name.
        Using trans As Transaction = db.TransactionManager.StartTransaction()

            Dim blkTbl As BlockTable

            blkTbl = trans.GetObject(db.BlockTableId, OpenMode.ForRead)

            If blkTbl.Has(blkName) Then
                result = True
            End If

            ' The Using block disposes the transaction again on exit.
            trans.Commit()
            trans.Dispose()
        End Using

        Return result

    End Function


End Class
