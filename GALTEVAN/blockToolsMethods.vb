Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.ApplicationServices.Core
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.Geometry

Public Class blockToolsMethods


    ' Check if the specified block exists in the block table of the specified database
    '
    Public Shared Function existBlock(ByVal blockName As String) As Boolean
        ' A missing name comes back as ObjectId.Null, so this is False without an exception.
        Return (Not blockToolsMethods.getBlockTableRecordId(blockName, Nothing) =
            ObjectId.Null)
    End Function

    ' Get the block with the given name from the given database (or the current one)
    '
    Public Shared Function getBlockTableRecordId(ByVal blockName As String, ByVal db As Database) As ObjectId
        Dim selectedDb As Database
        If db Is Nothing Then
            Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
            selectedDb = doc.Database
        Else
            selectedDb = db
        End If

        ' Starts as ObjectId.Null and stays so unless the lookup below succeeds.
        Dim btrId As New ObjectId

        ' We will look for the block in the database's block table
        Using tr As Transaction = selectedDb.TransactionManager.StartTransaction()
            Try
                Dim bt As BlockTable
                bt = tr.GetObject(
                    selectedDb.BlockTableId, OpenMode.ForRead)

                ' We want to check if the block table record is there
                ' by looking for the name in the block table
                '
                Dim btr As BlockTableRecord
                ' The block table indexer throws when the name is absent. The Catch then aborts
                ' and the method returns the Null id.
                btr = TryCast(tr.GetObject(
                    bt(blockName), OpenMode.ForRead), BlockTableRecord)

                If btr IsNot Nothing Then
                    ' If it is, then we return the ObjectId
                    ' of the block table record
                    '
                    btrId = btr.ObjectId
                End If

                tr.Commit()

            Catch
                tr.Abort()
            End Try
        End Using

        Return btrId
    End Function


    ' Get the nodes of the block column for the block found
    '
    Public Shared Function getBlockReferenceNodeVectors(ByVal btr As BlockTableRecord, ByVal acTrans As Transaction, ByVal firstVector As Vector3d) As Vector3d()
        ' Slot 0 always exists. It holds firstVector, or the zero vector when none was given.
        Dim listOfVectors(0) As Vector3d

        ' If there is a vector, add it to our collection
        '
        If firstVector <> Nothing Then
            listOfVectors(0) = firstVector
        End If

        ' go through the block and find all points
        '
        For Each id As ObjectId In btr
            ' Determine the type of the entity and
            ' process the supported types
            '
            Dim ent As Entity =
                acTrans.GetObject(id, OpenMode.ForRead)
            Dim typ As String =
                ent.GetRXClass().DxfName

            If Not typ = "POINT" Then Continue For

            ' Cast both entities to the relevant types
            '
            Dim dbp As DBPoint = TryCast(ent, DBPoint)

            ' Check that the "downcasts" actually succeeded
            '
            If dbp Is Nothing OrElse Not (TypeOf dbp Is DBPoint) Then Continue For

            ' Get the line's vector
            '
            Dim vector As New Vector3d(-dbp.Position.X, -dbp.Position.Y,
                -dbp.Position.Z)

            ' First ensure it is not already in the collection
            '
            If listOfVectors.Contains(vector) Then Continue For

            ' Every new vector reallocates and copies the array.
            listOfVectors = CommonMethods.ResizeArray(listOfVectors, listOfVectors.Length + 1)
            listOfVectors(listOfVectors.Count - 1) = vector
        Next

        Return listOfVectors

    End Function

    ' Gets all block references in the given database (of course, this includes Xrefs)
    '
    Public Shared Function getAllBlockReferences(ByVal db As Database, ByVal onlyMS As Boolean, ByVal onlyWithAttributes As Boolean, ByVal blockName As String) As ObjectIdCollection
        ' A Nothing db means the active document's database.
        Dim selectedDb As Database
        If db Is Nothing Then
            Dim doc As Document = Core.Application.DocumentManager.MdiActiveDocument
            selectedDb = doc.Database
        Else
            selectedDb = db
        End If

        Dim idc As New ObjectIdCollection


        ' Loop through the layouts in the database tab
        ' We need to include model space if onlyMS is False
        '
        Using tr As Transaction = selectedDb.TransactionManager.StartTransaction()
            Dim lays As DBDictionary = tr.GetObject(
                selectedDb.LayoutDictionaryId, OpenMode.ForRead)

            ' Every layout is visited, model space included. Only entities owned directly by each
            ' layout are examined, so references nested inside other blocks are never returned.
            For Each de As DBDictionaryEntry In lays

                Dim l As Layout =
                    tr.GetObject(de.Value, OpenMode.ForRead)

                ' We don't process these as entities in paper space
                '
                Dim btr As BlockTableRecord =
                    tr.GetObject(l.BlockTableRecordId, _
                        OpenMode.ForRead, False)

                ' We don't want to process this space if onlyMS is True and the name
                ' of the BTR is not ModelSpace
                '
                If onlyMS AndAlso Not btr.Name = "*Model_Space" Then Continue For

                For Each id As ObjectId In btr
                    Dim fnd As BlockReference =
                        TryCast(tr.GetObject(id, OpenMode.ForRead), BlockReference)

                    If fnd IsNot Nothing Then
                        'Add to collection if either we are not filtering
                        'by attribute presence or if the block reference
                        'has any attributes
                        '
                        'if onlywith attribute = true and the block contains attributes, then
                        'add the bref to the collection
                        '
                        If onlyWithAttributes AndAlso fnd.AttributeCollection.Count > 0 AndAlso blockName Is Nothing Then
                            idc.Add(fnd.ObjectId)
                            'if onlyattribute = true and the block = blockName and it has attributes, then
                            'add the bref to the collection
                        ElseIf onlyWithAttributes AndAlso fnd.AttributeCollection.Count > 0 AndAlso blockName = fnd.Name Then
                            idc.Add(fnd.ObjectId)
                            'if onlywith attribute = false and the block = blockname, then add the bref to the collection
                        ElseIf Not onlyWithAttributes AndAlso blockName = fnd.Name Then
                            idc.Add(fnd.ObjectId)
                        ElseIf Not onlyWithAttributes AndAlso blockName Is Nothing Then
                            idc.Add(fnd.ObjectId)
                        End If
                    End If
                Next
            Next

            tr.Commit()

        End Using

        ' An empty result is returned as Nothing, not as an empty collection, so callers must test
        ' for Nothing.
        If idc.Count > 0 Then
            Return idc
        Else
            Return Nothing
        End If

    End Function


End Class
