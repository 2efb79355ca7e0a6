Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices

''' <summary>
''' Linetype lookup in the active document's database, in its own transaction.
''' </summary>
Public Class aCommLinetypes
    ''' <summary>
    ''' The linetype record of that name, or Nothing when the drawing has no such linetype.
    ''' </summary>
    Public Shared Function getLinetype(ByVal linetypeName As String) As LinetypeTableRecord
        Dim adoc As Document = Core.Application.DocumentManager.MdiActiveDocument
        Dim adb As Database = adoc.Database
        Dim linetypeTr As LinetypeTableRecord = Nothing

        Using aTrans As Transaction = adb.TransactionManager.StartTransaction
            Dim aLtTbl As LinetypeTable = aTrans.GetObject(adb.LinetypeTableId, OpenMode.ForRead)
            If aLtTbl.Has(linetypeName) Then
                linetypeTr = aTrans.GetObject(aLtTbl.Item(linetypeName), OpenMode.ForRead)
            End If
            aTrans.Commit()
        End Using

        getLinetype = linetypeTr
    End Function
End Class
