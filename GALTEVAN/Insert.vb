'' Filters all the block attributes and provides an opportunity to add them to the
'' AttributeCollection.  Block table is processed in a transaction.  Block must already
'' be built in order to process attributes.
''
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.ApplicationServices.Core
Imports Autodesk.AutoCAD.Colors
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.Geometry
Imports Autodesk.AutoCAD.Runtime
Imports Autodesk.AutoCAD.Windows
Imports System.Runtime.InteropServices

Imports GALTEVAN.BlockToolsMethods


Public Class Insert


    ''' <summary>
    ''' The block reference must already be in the database and in this transaction, because
    ''' attribute references are appended to it.
    ''' </summary>
    Private Shared Sub ApplyAttibutes(ByRef db As Database, ByRef tr As Transaction,
        ByVal bref As BlockReference, ByVal listTags As List(Of String),
                     ByVal listValues As List(Of String))
        Dim btr As BlockTableRecord =
            tr.GetObject(bref.BlockTableRecord, OpenMode.ForRead)
        For Each id As ObjectId In btr
            Dim dbo As Entity =
            tr.GetObject(id, OpenMode.ForRead)
            'Is filtering the entities in the block to only
            'process the attributes
            '
            If TypeOf dbo Is AttributeDefinition Then
                Dim ad As AttributeDefinition =
                    DirectCast(dbo, AttributeDefinition)
                'Create Attribute refeference containing attributes defined in block
                Dim ar As New AttributeReference
                'Set attribute properties from block
                ar.SetAttributeFromBlock(ad, bref.BlockTransform)
                'Append to block reference attribute collection
                bref.AttributeCollection.AppendAttribute(ar)
                tr.AddNewlyCreatedDBObject(ar, True)
                'Index of tag in listTags applied to index in listValues
                If listTags.Contains(ad.Tag) Then
                    Dim Index As Integer = listTags.BinarySearch(ad.Tag)
                    If Index >= 0 Then
                        ar.TextString = listValues(Index)
                        ' Recomputes the placement of text that is not left-justified after its
                        ' string changes.
                        ar.AdjustAlignment(db)
                    End If
                End If
            End If
        Next
    End Sub

    Public Shared Sub AttributedBlockInsert(ByVal pnlType As String)
        '
        'Insert a block with attributes
        '

        Dim doc As Document = Application.DocumentManager.MdiActiveDocument
        Dim ed As Editor = doc.Editor
        Dim blkNameDraft As String

        Select Case pnlType
            Case ""
                MsgBox("You must select a panel type first", 48, "  No Panel Type Selected")
                Exit Sub
            Case Else
                ' Drops the last four characters, so pnlType must be at least four long. Example:
                ' "PNL01.dwg" gives block "PNL01_ELE".
                pnlType = pnlType.Remove(Len(pnlType) - 4)
                blkNameDraft = pnlType & "_ELE"
        End Select

        'Save UCS
        '
        Dim saveUcs As Matrix3d = ed.CurrentUserCoordinateSystem

        Try


            Using doc.LockDocument
                Dim db As Database _
                    = doc.Database

                Using tr As Transaction =
                db.TransactionManager.StartTransaction()

                    doc.TransactionManager.EnableGraphicsFlush(True)

                    Dim bt As BlockTable =
                        DirectCast(tr.GetObject(db.BlockTableId,
                                            OpenMode.ForWrite),
                                BlockTable)

                    ' Leaving here disposes the transaction without Commit, so nothing is written.
                    If Not bt.Has(blkNameDraft) Then
                        Application.ShowAlertDialog("Block " & blkNameDraft & " does not exist." & Chr(13) & "Please Build it first.")
                        Exit Sub
                    End If

                    Dim ppr As PromptPointResult =
                    ed.GetPoint(vbLf & "Specify insertion point: ")
                    If ppr.Status <> PromptStatus.OK Then
                        ed.WriteMessage(vbLf & "Failed to insert block")

                        Exit Sub
                    End If

                    Dim curSpc As BlockTableRecord =
                        DirectCast(tr.GetObject(db.CurrentSpaceId,
                                            OpenMode.ForWrite),
                                BlockTableRecord)

                    Dim SclCtx As ObjectContextCollection =
                        db.ObjectContextManager.GetContextCollection("ACDB_ANNOTATIONSCALES")

                    Dim insertionPoint As Point3d = ppr.Value
                    Dim br As New BlockReference(insertionPoint, bt(blkNameDraft))


                    ' Applied after construction so both the UCS point and the UCS orientation end
                    ' up in world coordinates.
                    br.TransformBy(saveUcs)
                    br.AddContext(SclCtx.CurrentContext)
                    ' The reference is appended and added to the transaction before
                    ' ApplyAttibutes, which needs it database-resident.
                    curSpc.AppendEntity(br)
                    tr.AddNewlyCreatedDBObject(br, True)
                    ApplyAttibutes(db, tr, br, New List(Of String)(
                        New String() {"TAG1", "TAG2", "TAG3", "TAG4"}),
                                                        New List(Of String)(
                        New String() {"Value #1", "Value #2", "Value #3", "Value #4"}))
                    ' Together with the graphics flush enabled above, this lets the new reference
                    ' display before the command ends.
                    br.RecordGraphicsModified(True)
                    tr.TransactionManager.QueueForGraphicsFlush()
                    tr.Commit()


                End Using

            End Using

        Catch ex As Autodesk.AutoCAD.Runtime.Exception
            Application.ShowAlertDialog(ex.Message)

        Finally

        End Try

    End Sub

    Public Shared Sub InsertDwg(ByVal dwgName As String) 'no insert angle, but could

        Dim doc As Document = Application.DocumentManager.MdiActiveDocument
        Dim ed As Editor = doc.Editor

        Dim dwgID As ObjectId


        Using doclock As DocumentLock = doc.LockDocument()
            Dim curDwg As Database = doc.Database
            Using tx2 As Transaction =
            curDwg.TransactionManager.StartTransaction()

                ' Get the block table to add the dwgs and
                ' model space to put them in
                '
                Dim bt As BlockTable =
                TryCast(curDwg.BlockTableId.GetObject(OpenMode.ForRead), BlockTable)

                Dim ms As BlockTableRecord =
                TryCast(bt(BlockTableRecord.ModelSpace).GetObject(OpenMode.ForWrite), BlockTableRecord)

                ' Load the intended dwg (we'll load as many as we like really,
                ' but we'll just do one at a time)
                '
                Using sourceDb As New Database(False, True)

                    sourceDb.ReadDwgFile(dwgName, FileOpenMode.OpenForReadAndAllShare, True, String.Empty)
                    ' Creates a block definition from the file under the file's base name and
                    ' returns its id.
                    dwgID = curDwg.Insert(System.IO.Path.GetFileNameWithoutExtension(dwgName), sourceDb, True)

                End Using

                ' Create some prompts to get the position
                ' and rotation for the insert - just a point,
                ' as it's a block and not a dwg with an origin

                Dim ppo As New PromptPointOptions(vbLf & "Insertion Point")
                Dim pao As New PromptAngleOptions(vbLf & "Insert Rotation")
                Dim ppr As PromptPointResult
                Dim PAngle As PromptDoubleResult
                ppr = ed.GetPoint(ppo)
                ' Both prompts are shown before the point result is checked.
                PAngle = ed.GetAngle(pao)

                ' If the selected position is ok, add it to the drawing
                ' NOTE: a block always inserts with no rotation, it is
                ' done on the insert that is applied to the block. So it
                ' should be that this code should get the angle,
                ' then insert the block with no rotation
                '
                If ppr.Status = PromptStatus.OK Then
                    Dim pos As Point3d = ppr.Value

                    Dim br As New BlockReference(pos, dwgID)
                    ms.AppendEntity(br)
                    tx2.AddNewlyCreatedDBObject(br, True)
                    tx2.Commit()

                End If
            End Using
        End Using
    End Sub

End Class
