' Replaces selected block references with panel symbol blocks chosen from an item code and a panel
' type, then fills in the new references' attributes. Place2D3DSymbol and Place2DSymbol take the
' first two letters of each selected block's IText attribute and append the panel type to get a
' block name. They erase the selected block and insert the named block at the same position and
' rotation. The 2D-and-3D path first builds a combined block if none exists; it nests the 2d
' symbol and its "-3" twin on separate layers and carries copies of the 2d symbol's attribute
' definitions. Default attribute values are read from the 2d symbol into an 18-slot array, which
' AssignAttiributeValue writes back to the new reference by tag, and manageLayers then sets layer
' freeze state and attribute visibility to suit the current view.
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.Runtime
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.Geometry

Imports AcadApp = Autodesk.AutoCAD.ApplicationServices.Application
Imports System.Runtime.InteropServices ' To access DllImport Attribute

''' <summary>
''' The two Place methods run each replacement inside one transaction on the active document. The
''' helpers they call start their own transactions on the same database, and these nest inside the
''' outer one.
''' </summary>
Public Class AssignSymbol
    ''' <summary>
    ''' Attribute tags are tested against these strings with String.Contains. A match is therefore
    ''' case-sensitive, and it holds whenever the tag is a substring of the field text; for example
    ''' a tag "Part" matches attDefsPartNum.
    ''' </summary>
    Private attDefsPartNum As String = "PartNum"
    Private attDefsEnterpriseCode As String = "Enterprise Code"
    Private attDefsCatalogCode As String = "Mfg"
    Private attDefsQty As String = "Qty"
    Private attDefsOptions As String = "Options"
    Private attDefsTag1 As String = "Tag1"
    Private attDefsTag2 As String = "Tag2"
    Private attDefsTag3 As String = "Tag3"
    Private attDefsTag4 As String = "Tag4"
    Private attDefsTag5 As String = "Tag5"
    Private attDefsDescrip As String = "Descrip"
    Private attDefsIText As String = "IText"
    Private attDefsIText2 As String = "IText2"
    Private attDefsIText3 As String = "IText3"
    Private attDefsIText4 As String = "IText4"
    Private attDefsIText5 As String = "IText5"
    Private attDefsIText6 As String = "IText6"
    Private attDefsConn1 As String = "Conn1"
    Private attDefsConn2 As String = "Conn2"
    Private attDefsConn3 As String = "Conn3"
    Private attDefsConn4 As String = "Conn4"

    ''' <summary>
    ''' Binds the native acedCmd export of accore.dll, which runs a command described by a linked
    ''' result buffer. runBlockIconCommand passes it the buffer's unmanaged pointer.
    ''' </summary>
    <DllImport("accore.dll", CallingConvention:=CallingConvention.Cdecl, EntryPoint:="acedCmd")> _
    Private Shared Function acedCmd(ByVal resbuf As IntPtr) As Integer
    End Function


    ''' <summary>
    ''' Returns True only when VIEWDIR equals (0,0,1), the top-down plan direction. A zero vector
    ''' and every other direction give False.
    ''' </summary>
    Private Function isPlanView() As Boolean
        If CType(Autodesk.AutoCAD.ApplicationServices.Core.Application.GetSystemVariable("VIEWDIR"), Autodesk.AutoCAD.Geometry.Point3d) <> New Autodesk.AutoCAD.Geometry.Point3d(0, 0, 0) Then
            If CType(Autodesk.AutoCAD.ApplicationServices.Core.Application.GetSystemVariable("VIEWDIR"), Autodesk.AutoCAD.Geometry.Point3d) = New Autodesk.AutoCAD.Geometry.Point3d(0, 0, 1) Then
                Return True
            Else
                Return False
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' Switches between plan and non-plan presentation. In plan view the 2d layer is thawed and the
    ''' 3d layer frozen, otherwise the reverse, and each layer is touched only if existLayer reports
    ''' it.
    ''' </summary>
    Private Sub manageLayers()
        Dim acDoc As Document = Autodesk.AutoCAD.ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument

        Dim acCurDb As Database = acDoc.Database
        Dim acEd As Editor = acDoc.Editor

        Dim pplayer2dstr, pplayer3dstr As String
        Dim playerexists2d, playerexists3d As Boolean

        pplayer2dstr = LayerManager.pp2dLayerName
        pplayer3dstr = LayerManager.pp3dLayerName
        playerexists2d = layerToolsMethods.existLayer(pplayer2dstr)
        playerexists3d = layerToolsMethods.existLayer(pplayer3dstr)
        If isPlanView() Then
            If playerexists2d Then
                LayerManager.thaw2dLayer()
            End If
            If playerexists3d Then
                LayerManager.freeze3dLayer()
            End If
        Else
            If playerexists2d Then
                LayerManager.freeze2dLayer()
            End If
            If playerexists3d Then
                LayerManager.thaw3dLayer()
            End If
        End If
        ' A regen makes the freeze changes show on screen. It is skipped when neither layer
        ' exists, since no layer state was touched.
        If playerexists2d Or playerexists3d Then
            acEd.Regen()
        End If


        ' Every block reference gathered here has all its attributes shown in plan view and hidden
        ' otherwise. Attribute text therefore appears only together with the 2d presentation.
        Dim exBlkRefs As ObjectIdCollection
        exBlkRefs = blockToolsMethods.getAllBlockReferences(Nothing, True, True, Nothing)

        Dim acBlkRef As BlockReference
        Dim acBlkRefId As ObjectId
        Dim acBlkCol As AttributeCollection
        Dim acAttRef As AttributeReference
        Dim acBlTagId As ObjectId
        Using trx As Transaction = acCurDb.TransactionManager.StartTransaction
            For Each acBlkRefId In exBlkRefs
                acBlkRef = TryCast(trx.GetObject(acBlkRefId, OpenMode.ForRead), BlockReference)
                If Not acBlkRef Is Nothing Then
                    With acBlkRef
                        acBlkCol = .AttributeCollection
                        If acBlkCol.Count > 0 Then
                            For Each acBlTagId In acBlkCol
                                acAttRef = TryCast(trx.GetObject(acBlTagId, OpenMode.ForRead), AttributeReference)
                                If isPlanView() Then
                                    ' UpgradeOpen is called only when Visible has to change, so
                                    ' attributes already in the wanted state stay open for read
                                    ' and are not modified.
                                    If acAttRef.Visible = False Then
                                        acAttRef.UpgradeOpen()
                                        acAttRef.Visible = True
                                    End If
                                Else
                                    If acAttRef.Visible = True Then
                                        acAttRef.UpgradeOpen()
                                        acAttRef.Visible = False
                                    End If
                                End If
                            Next
                        End If
                    End With
                End If
            Next
            ' Without this commit, disposing the transaction would abort the visibility changes.
            trx.Commit()
        End Using

    End Sub

    ''' <summary>
    ''' Gives br one AttributeReference for each non-constant definition in btr, placed through
    ''' br.BlockTransform. Returns a map from each new reference id to the definition's
    ''' untransformed position, its alignment point and a flag that Justify is not 10. Returns
    ''' Nothing when btr has no definitions, and br then gains no attributes.
    ''' </summary>
    Private Function getDictionaryAttributeInformation(ByVal acTrans As Transaction, ByVal btr As BlockTableRecord, ByVal br As BlockReference) As Dictionary(Of ObjectId, cAttributeInfo)

        If btr.HasAttributeDefinitions Then

            Dim attinfos As New Dictionary(Of ObjectId, cAttributeInfo)
            Dim att As AttributeDefinition
            Dim attId As ObjectId
            Dim ent As DBObject
            For Each attId In btr
                ent = acTrans.GetObject(attId, OpenMode.ForRead)
                att = TryCast(ent, AttributeDefinition)
                If Not att Is Nothing Then
                    If Not att.Constant Then
                        Dim attref As New AttributeReference
                        ' SetAttributeFromBlock copies the definition's tag, default text and
                        ' style. A value that AssignAttiributeValue later declines to write
                        ' therefore leaves the definition's default text showing.
                        attref.SetAttributeFromBlock(att, br.BlockTransform)
                        ' Position is moved by the reference's transform. For example, a
                        ' definition at (1,0,0) inside a reference at (10,5,0) with no rotation or
                        ' scale ends at (11,5,0).
                        attref.Position = att.Position.TransformBy(br.BlockTransform)
                        ' The alignment point is moved as well unless Justify is 10. The same test
                        ' becomes the last cAttributeInfo argument.
                        If att.Justify <> 10 Then
                            attref.AlignmentPoint = att.AlignmentPoint.TransformBy(br.BlockTransform)
                        End If
                        ' Multiline attributes need UpdateMTextAttribute so that their MText
                        ' content follows the new placement.
                        If attref.IsMTextAttribute Then
                            attref.UpdateMTextAttribute()
                        End If

                        Dim acActiveDbDoc As Document = AcadApp.DocumentManager.MdiActiveDocument
                        ' AppendAttribute makes br the owner of the new reference. Registering it
                        ' with acTrans lets a commit keep it and an abort drop it.
                        Dim acAttId2d As ObjectId = br.AttributeCollection.AppendAttribute(attref)
                        acTrans.AddNewlyCreatedDBObject(attref, True)
                        attinfos.Add(acAttId2d, New cAttributeInfo(att.Position, att.AlignmentPoint,
                         Not att.Justify = 10))
                    End If
                End If
            Next
            Return attinfos
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' First appends a reference to br for each non-constant definition of btr, then writes
    ''' values into the references by tag. values must hold at least 18 entries in the layout of
    ''' getAllAttributeValues, since indexes up to 17 are read. The Enterprise Code tag takes
    ''' psEnterpriseCode rather than an entry of values, and the Mfg tag takes values(0).
    ''' </summary>
    Public Sub AssignAttiributeValue(ByVal psEnterpriseCode As String, ByVal values() As String, ByVal btr As BlockTableRecord, ByVal br As BlockReference)
        ' Get the current document and database, and start a transaction
        Dim acDoc As Document = AcadApp.DocumentManager.MdiActiveDocument
        Dim ed As Editor = acDoc.Editor
        Dim acCurDb As Database = acDoc.Database
        Dim btrId3d As ObjectId = New ObjectId()

        Dim ilFCode As String
        Dim psTrim As String
        Dim psPartNumber As String
        Dim psBlockCode As String
        Dim psOptions As String
        Dim psEnterpriseCodeItem As String
        Dim psDescrip As String
        Dim psIText As String
        Dim psIText2 As String
        Dim psIText3 As String
        Dim psIText4 As String
        Dim psIText5 As String
        Dim psIText6 As String
        Dim psQty As String
        Dim psConn1 As String
        Dim psConn2 As String
        Dim psConn3 As String
        Dim psConn4 As String

        ' Slot layout matches getAllAttributeValues: 0 Mfg, 1 PartNum, 5 Options, 6 to 11 IText to
        ' IText6, 12 Qty, 13 Descrip, 14 to 17 Conn1 to Conn4. Slots 2 and 3 carry the 2d and 3d
        ' symbol names placed there by getAttributeValues.
        psPartNumber = values(1)
        psQty = values(12)
        psBlockCode = values(2)
        psEnterpriseCodeItem = values(3)
        psTrim = values(0)
        psOptions = values(5)
        psIText = values(6)
        psIText2 = values(7)
        psIText3 = values(8)
        psIText4 = values(9)
        psIText5 = values(10)
        psIText6 = values(11)
        psDescrip = values(13)
        psConn1 = values(14)
        psConn2 = values(15)
        psConn3 = values(16)
        psConn4 = values(17)
        ' Both symbol layers are thawed before the attributes are written. In Place2D3DSymbol,
        ' manageLayers runs afterwards and sets the final freeze state for the view.
        LayerManager.thaw2dLayer()
        LayerManager.thaw3dLayer()

        Using trx As Transaction = acCurDb.TransactionManager.StartTransaction()

            ' This call appends br's attribute references, and those are what the loop below
            ' walks. Both Place methods create br without attributes, so every reference the loop
            ' visits was appended here.
            Dim attDefDict As Dictionary(Of ObjectId, cAttributeInfo) = getDictionaryAttributeInformation(trx, btr, br)
            Dim acBlkCol As AttributeCollection
            Dim acAttRef As AttributeReference
            Dim acBlTagId As ObjectId

            acBlkCol = br.AttributeCollection
            ' Each reference is opened for write and takes the value of the first field in the
            ' chain whose text contains its tag. A tag that matches no field keeps its default
            ' text, and so does a value that CommonValid.str rejects.
            For Each acBlTagId In acBlkCol
                acAttRef = TryCast(trx.GetObject(acBlTagId, OpenMode.ForWrite), AttributeReference)
                If Not acAttRef Is Nothing Then
                    With acAttRef
                        If (attDefsPartNum.Contains(acAttRef.Tag)) Then
                            If CommonValid.str(psPartNumber) Then
                                acAttRef.TextString = psPartNumber
                            End If
                        ElseIf (attDefsEnterpriseCode.Contains(acAttRef.Tag)) Then
                            If CommonValid.str(psEnterpriseCode) Then
                                acAttRef.TextString = psEnterpriseCode
                            End If
                        ElseIf (attDefsCatalogCode.Contains(acAttRef.Tag)) Then
                            If CommonValid.str(psTrim) Then
                                acAttRef.TextString = psTrim
                            End If
                        ElseIf (attDefsQty.Contains(acAttRef.Tag)) Then
                            If CommonValid.str(psQty) Then
                                acAttRef.TextString = psQty
                            End If
                        ElseIf (attDefsOptions.Contains(acAttRef.Tag)) Then
                            If CommonValid.str(psOptions) Then
                                acAttRef.TextString = psOptions
                            End If
                        ElseIf (attDefsDescrip.Contains(acAttRef.Tag)) Then
                            If CommonValid.str(psDescrip) Then
                                acAttRef.TextString = psDescrip
                            End If
                        ElseIf (attDefsIText.Contains(acAttRef.Tag)) Then
                            If CommonValid.str(psIText) Then
                                acAttRef.TextString = psIText
                            End If
                        ElseIf (attDefsIText2.Contains(acAttRef.Tag)) Then
                            If CommonValid.str(psIText2) Then
                                acAttRef.TextString = psIText2
                            End If
                        ElseIf (attDefsIText3.Contains(acAttRef.Tag)) Then
                            If CommonValid.str(psIText3) Then
                                acAttRef.TextString = psIText3
                            End If
                        ElseIf (attDefsIText4.Contains(acAttRef.Tag)) Then
                            If CommonValid.str(psIText4) Then
                                acAttRef.TextString = psIText4
                            End If
                        ElseIf (attDefsIText5.Contains(acAttRef.Tag)) Then
                            If CommonValid.str(psIText5) Then
                                acAttRef.TextString = psIText5
                            End If
                        ElseIf (attDefsIText6.Contains(acAttRef.Tag)) Then
                            If CommonValid.str(psIText6) Then
                                acAttRef.TextString = psIText6
                            End If
                        ElseIf (attDefsConn1.Contains(acAttRef.Tag)) Then
                            If CommonValid.str(psConn1) Then
                                acAttRef.TextString = psConn1
                            End If
                        ElseIf (attDefsConn2.Contains(acAttRef.Tag)) Then
                            If CommonValid.str(psConn2) Then
                                acAttRef.TextString = psConn2
                            End If
                        ElseIf (attDefsConn3.Contains(acAttRef.Tag)) Then
                            If CommonValid.str(psConn3) Then
                                acAttRef.TextString = psConn3
                            End If
                        ElseIf (attDefsConn4.Contains(acAttRef.Tag)) Then
                            If CommonValid.str(psConn4) Then
                                acAttRef.TextString = psConn4
                            End If
                        End If

                    End With
                End If
            Next

            ' Commit this tranaction
            trx.Commit()
        End Using
    End Sub

    ''' <summary>
    ''' Derives the 3d symbol name by appending "-3"; for example, "ABP1" gives "ABP1-3". An empty
    ''' name gives Nothing.
    ''' </summary>
    Private Function makeUniqueSymbol3d(ByVal symbol3d As String) As String
        If symbol3d <> "" Then
            Return String.Format("{0}-3", symbol3d)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Creates a block named blockName that nests a reference to the 2d symbol on the 2d layer and
    ''' a reference to the 3d symbol on the 3d layer. It also gets its own copies of the 2d symbol's
    ''' attribute definitions. acBlkTbl must already be open for write because the new record is
    ''' added to it; Place2D3DSymbol opens it that way.
    ''' </summary>
    Private Sub makeBlockDef(ByVal acCurDb As Database, ByVal acBlkTbl As BlockTable, ByVal symbol2d As String, ByVal symbol3d As String, ByVal blockName As String)
        ' The layers are created first so that the existLayer checks below can find them and the
        ' nested references can be placed on them.
        LayerManager.create2dLayer()
        LayerManager.create3dLayer()
        Dim pplayer2dstr As String = LayerManager.pp2dLayerName
        Dim pplayer3dstr As String = LayerManager.pp3dLayerName

        ' An empty name takes the other name, so a symbol that has only a 2d or only a 3d block
        ' still fills both slots. If both names are empty, the Substring below fails because it
        ' needs at least two characters.
        If symbol3d = "" Then
            symbol3d = symbol2d
        End If
        If symbol2d = "" Then
            symbol2d = symbol3d
        End If

        Dim symbol3dSuffix As String

        ' Appends "-3" unless the name already ends with it. "ABP1" becomes "ABP1-3", while
        ' "ABP1-3" stays as it is, so the 3d name from Place2D3DSymbol passes through unchanged.
        If symbol3d.Substring(symbol3d.Length - 2) <> "-3" Then
            symbol3dSuffix = makeUniqueSymbol3d(symbol3d)
        Else
            symbol3dSuffix = symbol3d
        End If

        ' Declare the BlockReference and BlockTableRecord variables
        Dim acTransBlkRef2d As BlockReference
        Dim acTransBlkRef3d As BlockReference
        Dim acCurSpaceBlkTblRec2d As BlockTableRecord
        Dim acCurSpaceBlkTblRec3d As BlockTableRecord

        Using acTrans As Transaction = acCurDb.TransactionManager.StartTransaction()
            ' now define the block in storing as a graphic
            ' then add the attributes as data
            Dim acBlkTblRec As New BlockTableRecord()
            ' The record's origin and both nested references sit at (0,0,0), so the two symbols
            ' overlay each other wherever the block is inserted.
            acBlkTblRec.Name = blockName
            acBlkTblRec.Origin = New Point3d(0, 0, 0)
            ' Add the new block to the block table
            ' and to the transaction
            acBlkTbl.Add(acBlkTblRec)
            acTrans.AddNewlyCreatedDBObject(acBlkTblRec, True)

            Dim blockObjectsColl As New ObjectIdCollection
            Dim newGraphics As New ObjectIdCollection
            Dim newObjId As ObjectId
            Dim newEnt As Entity
            ' collect the attribute definitions of the 2d symbol
            ' so they can be copied into the new block
            If acBlkTbl.Has(symbol2d) Then
                Dim acBlkTblExists As BlockTableRecord
                acBlkTblExists = acTrans.GetObject(acBlkTbl.Item(symbol2d), OpenMode.ForRead)
                acTransBlkRef2d = New BlockReference(New Point3d(), acBlkTblExists.ObjectId)
                If layerToolsMethods.existLayer(pplayer2dstr) Then
                    acTransBlkRef2d.Layer = pplayer2dstr
                End If

                acBlkTblRec.AppendEntity(acTransBlkRef2d)
                acTrans.AddNewlyCreatedDBObject(acTransBlkRef2d, True)

                Dim entId2d As ObjectId
                Dim acEnt2d As Entity
                Dim att As AttributeDefinition
                Dim sObjTyp As String
                ' Entities are filtered by the DXF class name ATTDEF and then cast, so only
                ' AttributeDefinition objects enter blockObjectsColl.
                For Each entId2d In acBlkTblExists
                    acEnt2d = acTrans.GetObject(entId2d, OpenMode.ForRead)
                    sObjTyp = acEnt2d.GetRXClass.DxfName

                    If sObjTyp.ToUpper = "ATTDEF" Then
                        att = TryCast(acEnt2d, AttributeDefinition)
                        If Not (att Is Nothing) Then
                            blockObjectsColl.Add(entId2d)
                        End If
                    End If
                Next
            End If

            ' The 3d reference adds geometry only. Its definitions are not copied, so attributes
            ' come from the 2d symbol alone.
            If acBlkTbl.Has(symbol3dSuffix) Then

                Dim acBlkTblExists As BlockTableRecord
                acBlkTblExists = acTrans.GetObject(acBlkTbl.Item(symbol3dSuffix), OpenMode.ForRead)
                acTransBlkRef3d = New BlockReference(New Point3d(), acBlkTblExists.ObjectId)
                If layerToolsMethods.existLayer(pplayer3dstr) Then
                    acTransBlkRef3d.Layer = pplayer3dstr
                End If

                acBlkTblRec.AppendEntity(acTransBlkRef3d)
                acTrans.AddNewlyCreatedDBObject(acTransBlkRef3d, True)

            End If

            Dim idMap As New IdMapping()
            ' The clones are first placed in the current space and then moved into the new block
            ' by AssumeOwnershipOf. idMap pairs each source id with its clone.
            acCurDb.DeepCloneObjects(blockObjectsColl, acCurDb.CurrentSpaceId, idMap, False)

            Dim pair As IdPair
            Dim ent As Autodesk.AutoCAD.DatabaseServices.Entity
            For Each pair In idMap
                ' Only primary pairs, the clones of the ids named in blockObjectsColl, are
                ' collected for the move.
                If pair.IsPrimary Then
                    ent = acTrans.GetObject(pair.Value, OpenMode.ForRead)
                    If ent IsNot Nothing Then
                        newGraphics.Add(ent.ObjectId)
                    End If
                End If
            Next

            ' After this the copied definitions belong to the new block.
            ' getDictionaryAttributeInformation later reads them to create attributes when the
            ' block is inserted.
            acBlkTblRec.AssumeOwnershipOf(newGraphics)

            ' The icon command is sent before the commit, while the new record exists only inside
            ' this open transaction.
            runBlockIconCommand(blockName)


            If acBlkTbl.Has(blockName) Then
                AcadApp.DocumentManager.MdiActiveDocument.Editor.WriteMessage(vbLf + "Block built.")
            End If

            ' Save the new object to the database
            acTrans.Commit()
        End Using
    End Sub


    ''' <summary>
    ''' Builds a result buffer holding the command name followed by the block name and hands its
    ''' native pointer to acedCmd. The "._" prefix selects the built-in, English-named BLOCKICON
    ''' command even where it is localized or redefined.
    ''' </summary>
    Private Sub runBlockIconCommand(ByVal blockName As String)
        Using param As New ResultBuffer()
            param.Add(New TypedValue(CInt(LispDataType.Text), "._BLOCKICON"))
            param.Add(New TypedValue(CInt(LispDataType.Text), blockName))
            acedCmd(param.UnmanagedObject)
        End Using
    End Sub
    ''' <summary>
    ''' Inserts a reference to nameOfBlock at pos in model space and returns its id, which is read
    ''' before the commit. The block must already exist, because the BlockTable indexer throws for
    ''' an unknown name. Unlike the rest of the class, this method uses the working database.
    ''' </summary>
    Private Function CreateBlock(ByVal nameOfBlock As String, ByVal pos As Point3d) As ObjectId
        Dim db As Database = HostApplicationServices.WorkingDatabase
        Dim tx As Transaction = db.TransactionManager.StartTransaction
        Dim btab As BlockTable = CType(tx.GetObject(db.BlockTableId, OpenMode.ForRead), BlockTable)

        ' Open model space for write
        Dim btr As BlockTableRecord = CType(tx.GetObject(btab.Item(BlockTableRecord.ModelSpace), OpenMode.ForWrite), BlockTableRecord)

        ' Get a reference to the block
        Dim br As BlockReference

        ' Create the block reference
        br = New BlockReference(pos, btab(nameOfBlock))

        ' Add br to database
        btr.AppendEntity(br)

        ' Add br to transaction
        tx.AddNewlyCreatedDBObject(br, True)

        ' Commit transaction
        Dim bid As ObjectId
        bid = br.ObjectId
        tx.Commit()
        tx.Dispose()

        ' Return object id of the block
        Return bid
    End Function

    ''' <summary>
    ''' Reads the default attribute values of the 2d symbol record and then stores the 2d and 3d
    ''' symbol names in slots 2 and 3, which no tag fills.
    ''' </summary>
    Private Function getAttributeValues(ByVal acActiveDoc As Document, ByVal btrId2d As ObjectId, ByVal symbol2d As String, ByVal symbol3d As String) As String()
        Dim attdefs(0) As String

        Using trx As Transaction = acActiveDoc.TransactionManager.StartTransaction
            Dim acBlRec As BlockTableRecord = trx.GetObject(btrId2d, OpenMode.ForRead)

            If Not acBlRec Is Nothing Then
                attdefs = getAllAttributeValues(trx, acBlRec)
            End If

            trx.Commit()
        End Using

        ' getAllAttributeValues always returns 18 entries, so once it has run this test holds and
        ' slots 2 and 3 exist.
        If attdefs.Count > 0 Then
            attdefs(2) = symbol2d
            attdefs(3) = symbol3d
        End If

        Return attdefs

    End Function


    ''' <summary>
    ''' Collects the default TextString of each attribute definition in btr into a fixed 18-slot
    ''' array, ordered by tag. Layout: 0 Mfg, 1 PartNum, 4 Enterprise Code, 5 Options, 6 to 11 IText
    ''' to IText6, 12 Qty, 13 Descrip, 14 to 17 Conn1 to Conn4. Slots for absent tags, along with
    ''' slots 2 and 3, stay Nothing, and a block with no definitions returns an array that is
    ''' Nothing throughout.
    ''' </summary>
    Private Function getAllAttributeValues(ByVal acTrans As Transaction, ByVal btr As BlockTableRecord) As String()
        Dim attvaldefs(17) As String
        If btr.HasAttributeDefinitions Then
            Dim acBlkTblRecObjIdr As BlockTableRecordEnumerator
            Dim acBlkTblRecId As ObjectId
            Dim att As AttributeDefinition

            acBlkTblRecObjIdr = btr.GetEnumerator
            While acBlkTblRecObjIdr.MoveNext
                acBlkTblRecId = acBlkTblRecObjIdr.Current
                ' From this point, an error in any statement of the method moves on to the next
                ' statement instead of reaching the caller.
                On Error Resume Next
                att = TryCast(acTrans.GetObject(acBlkTblRecId, OpenMode.ForRead), AttributeDefinition)

                If Not att Is Nothing Then
                    ' The chain is tested from top to bottom and the first field that contains the
                    ' tag wins. If a tag appears twice, the later definition's text overwrites the
                    ' slot.
                    If (attDefsCatalogCode.Contains(att.Tag)) Then
                        attvaldefs(0) = att.TextString
                    ElseIf (attDefsPartNum.Contains(att.Tag)) Then
                        attvaldefs(1) = att.TextString
                    ElseIf (attDefsEnterpriseCode.Contains(att.Tag)) Then
                        attvaldefs(4) = att.TextString
                    ElseIf (attDefsOptions.Contains(att.Tag)) Then
                        attvaldefs(5) = att.TextString
                    ElseIf (attDefsIText.Contains(att.Tag)) Then
                        attvaldefs(6) = att.TextString
                    ElseIf (attDefsIText2.Contains(att.Tag)) Then
                        attvaldefs(7) = att.TextString
                    ElseIf (attDefsIText3.Contains(att.Tag)) Then
                        attvaldefs(8) = att.TextString
                    ElseIf (attDefsIText4.Contains(att.Tag)) Then
                        attvaldefs(9) = att.TextString
                    ElseIf (attDefsIText5.Contains(att.Tag)) Then
                        attvaldefs(10) = att.TextString
                    ElseIf (attDefsIText6.Contains(att.Tag)) Then
                        attvaldefs(11) = att.TextString
                    ElseIf (attDefsQty.Contains(att.Tag)) Then
                        attvaldefs(12) = att.TextString
                    ElseIf (attDefsDescrip.Contains(att.Tag)) Then
                        attvaldefs(13) = att.TextString
                    ElseIf (attDefsConn1.Contains(att.Tag)) Then
                        attvaldefs(14) = att.TextString
                    ElseIf (attDefsConn2.Contains(att.Tag)) Then
                        attvaldefs(15) = att.TextString
                    ElseIf (attDefsConn3.Contains(att.Tag)) Then
                        attvaldefs(16) = att.TextString
                    ElseIf (attDefsConn4.Contains(att.Tag)) Then
                        attvaldefs(17) = att.TextString
                    End If
                End If
            End While
            ' The enumerator is driven by hand rather than by For Each, so it is disposed here
            ' explicitly.
            If Not acBlkTblRecObjIdr Is Nothing Then
                acBlkTblRecObjIdr.Dispose()
            End If
        End If
        Return attvaldefs
    End Function
    ''' <summary>
    ''' Returns the id of the block table record named blockName, or ObjectId.Null when the name is
    ''' absent. A Nothing db falls back to the active document's database.
    ''' </summary>
    Private Function getBlockTableRecordId(ByVal blockName As String, ByVal db As Database) As ObjectId
        Dim bid As ObjectId
        Dim acCurDb As Database
        If db Is Nothing Then
            acCurDb = AcadApp.DocumentManager.MdiActiveDocument.Database
        Else
            acCurDb = db
        End If

        bid = New ObjectId
        'Start a info transaction
        Using acTrans As Transaction = acCurDb.TransactionManager.StartTransaction
            Try

                'Open the Block table
                Dim bt As BlockTable
                bt = CType(acTrans.GetObject(acCurDb.BlockTableId, OpenMode.ForRead), BlockTable)

                'Open the Block table record
                Dim btr As BlockTableRecord
                ' bt.Item throws for a missing name. Control then lands in the Catch, the
                ' transaction is aborted, and bid keeps the Null id set above.
                btr = TryCast(acTrans.GetObject(bt.Item(blockName), OpenMode.ForRead), BlockTableRecord)
                If Not btr Is Nothing Then

                    bid = btr.ObjectId
                End If

                'Comit any changes
                acTrans.Commit()
            Catch
                'Abort any changes
                acTrans.Abort()
            End Try
        End Using
        Return bid
    End Function

    ''' <summary>
    ''' Replaces each selected block reference that has an IText attribute with a reference to the
    ''' combined block "ppb_" + code + strPanelType, building that block on first use. For example,
    ''' IText "ab-100" with strPanelType "P1" gives "ABP1", "ABP1-3" and "ppb_ABP1". A reference is
    ''' replaced only when both the 2d and the 3d symbol blocks exist; otherwise it is left as it
    ''' is.
    ''' </summary>
    Public Sub Place2D3DSymbol(ByVal strPanelType As String)
        Dim acBlkTbl As BlockTable
        Dim btrId2d As ObjectId

        ' Get the current document and database, and start a transaction
        Dim acDoc As Document = AcadApp.DocumentManager.MdiActiveDocument
        Dim acCurDb As Database = acDoc.Database
        Dim acDocLock As DocumentLock
        Dim ilFCode As String = ""
        ' The lock is taken before the transaction starts and released in Finally, so it is freed
        ' even if the replacement throws.
        acDocLock = acDoc.LockDocument()
        Try
        Using trx As Transaction = acCurDb.TransactionManager.StartTransaction()
            ' Requests all block reference objects in existing model
            Dim selResPr As PromptSelectionResult = acDoc.Editor.GetSelection()

            ' Opened for write because makeBlockDef adds new records to this table inside the same
            ' transaction.
            acBlkTbl = DirectCast(trx.GetObject(acCurDb.BlockTableId, OpenMode.ForWrite), BlockTable)
            If selResPr.Status = PromptStatus.OK Then
                ' Loops through all entities in the selection set
                ' and replaces each block reference that carries
                ' an item code with the matching panel symbol
                Dim selSet As SelectionSet = selResPr.Value
                Dim oEnt As SelectedObject
                For Each oEnt In selSet
                    ilFCode = ""
                    ' Entities in the selection that are not block references are skipped.
                    If Not IsDBNull(oEnt) AndAlso TypeOf trx.GetObject(oEnt.ObjectId, OpenMode.ForRead) Is BlockReference Then

                        Dim acBlkRef As BlockReference = TryCast(trx.GetObject(oEnt.ObjectId, OpenMode.ForRead), BlockReference)
                        Dim position As Point3d = acBlkRef.Position
                        Dim orientation As Double = acBlkRef.Rotation
                        Dim psItextAtt As String
                        Dim acAttRef As AttributeReference
                        Dim acAttId As ObjectId
                        Dim blockName2d As String
                        Dim blockName3d As String
                        Dim blockNameLib As String
                        If acBlkRef.AttributeCollection.Count >= 1 Then
                            For Each acAttId In acBlkRef.AttributeCollection
                                acAttRef = TryCast(trx.GetObject(acAttId, OpenMode.ForRead), AttributeReference)
                                ' The code comes from the first attribute whose tag is IText, in
                                ' any letter case, and the loop stops there.
                                If acAttRef.Tag.ToUpper = attDefsIText.ToUpper Then
                                    psItextAtt = acAttRef.TextString
                                    ' An IText shorter than two characters gives no code, so
                                    ' its block is left as it is.
                                    If psItextAtt.Length >= 2 Then ilFCode = UCase(psItextAtt.ToString.Substring(0, 2))
                                    Exit For
                                End If

                            Next
                            If ilFCode <> "" Then
                                blockName2d = ilFCode + strPanelType
                                blockName3d = String.Format("{0}-3", blockName2d)
                                blockNameLib = String.Format("ppb_{0}", blockName2d)
                                ' The selected reference is erased only after both symbol blocks
                                ' are confirmed. Its position and rotation were already read, so
                                ' the replacement can reuse them.
                                If (acBlkTbl.Has(blockName2d) AndAlso acBlkTbl.Has(blockName3d)) Then
                                    Dim ent As Entity = TryCast(trx.GetObject(oEnt.ObjectId, OpenMode.ForWrite), Entity)
                                    ent.Erase()

                                    Dim blockid As ObjectId = getBlockTableRecordId(blockName2d, acDoc.Database)
                                    If blockid <> ObjectId.Null Then
                                        Dim attValuesArray As String() = getAttributeValues(acDoc, blockid, blockName2d, blockName3d)
                                        If attValuesArray.Count > 0 Then
                                            ' The combined block is built once per drawing, and
                                            ' later replacements with the same code and panel type
                                            ' reuse it.
                                            If Not acBlkTbl.Has(blockNameLib) Then
                                                makeBlockDef(acCurDb, acBlkTbl, blockName2d, blockName3d, blockNameLib)
                                            End If
                                            If acBlkTbl.Has(blockNameLib) Then
                                                Dim acBlkTblRec As BlockTableRecord
                                                acBlkTblRec = trx.GetObject(acBlkTbl(blockNameLib), OpenMode.ForRead)

                                                ' The new reference takes the old one's position and
                                                ' rotation but not its scale. It goes into the
                                                ' current space.
                                                Dim acBlkRef2d As BlockReference = New BlockReference(position, acBlkTblRec.ObjectId)
                                                acBlkRef2d.Rotation = orientation
                                                Dim acSpaceBlkTblRec As BlockTableRecord
                                                acSpaceBlkTblRec = trx.GetObject(acCurDb.CurrentSpaceId, OpenMode.ForWrite)
                                                acSpaceBlkTblRec.AppendEntity(acBlkRef2d)
                                                trx.AddNewlyCreatedDBObject(acBlkRef2d, True)
                                                ' The reference is added to the database first
                                                ' because AppendAttribute, used inside this call,
                                                ' requires an owner that already resides in the
                                                ' database.
                                                AssignAttiributeValue(Nothing, attValuesArray, acBlkTblRec, acBlkRef2d)
                                                ' Runs once for each replaced reference and resets
                                                ' layer freeze state and the visibility of every
                                                ' gathered attribute for the current view.
                                                manageLayers()
                                            End If
                                        End If
                                    Else
                                        MsgBox("Block - " & blockName2d & " not found." & vbCr & "Please build panel type first.", MsgBoxStyle.Information, "ProjectPanel - Assign")
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next
                ' Committing is cheaper than rolling back
                trx.Commit()
            End If
        End Using
        Finally
            ' The lock is released whether or not the transaction committed. A cancelled selection
            ' skips the commit, and the Using block then aborts a transaction that changed
            ' nothing.
            acDocLock.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Works like Place2D3DSymbol but inserts the 2d symbol block, code + strPanelType, directly.
    ''' Only that block needs to exist, no combined block is built, and the layers are not reset
    ''' afterwards.
    ''' </summary>
    Public Sub Place2DSymbol(ByVal strPanelType As String)
        Dim acBlkTbl As BlockTable
        Dim btrId2d As ObjectId

        ' Get the current document and database, and start a transaction
        Dim acDoc As Document = AcadApp.DocumentManager.MdiActiveDocument
        Dim acCurDb As Database = acDoc.Database
        Dim acDocLock As DocumentLock
        Dim ilFCode As String = ""
        Using trx As Transaction = acCurDb.TransactionManager.StartTransaction()
            ' Requests all block reference objects in existing model
            Dim selResPr As PromptSelectionResult = acDoc.Editor.GetSelection()

            ' Here the lock is taken after the selection prompt and inside the transaction. It is
            ' released in Finally before the transaction is disposed.
            acDocLock = acDoc.LockDocument()
            Try
            acBlkTbl = DirectCast(trx.GetObject(acCurDb.BlockTableId, OpenMode.ForWrite), BlockTable)

            If selResPr.Status = PromptStatus.OK Then
                ' Loops through all entities in the selection set
                ' and replaces each block reference that carries
                ' an item code with the matching 2d symbol
                Dim selSet As SelectionSet = selResPr.Value
                Dim oEnt As SelectedObject
                For Each oEnt In selSet
                    ilFCode = ""
                    If Not IsDBNull(oEnt) AndAlso TypeOf trx.GetObject(oEnt.ObjectId, OpenMode.ForRead) Is BlockReference Then
                        Dim acCurEnp As SelectedObject = oEnt
                        Dim psIText As String = String.Empty
                        Dim acBlId As ObjectId = oEnt.ObjectId
                        Dim acBlkRef As BlockReference = TryCast(trx.GetObject(oEnt.ObjectId, OpenMode.ForRead), BlockReference)
                        Dim entExt As Extents3d = acBlkRef.GeometricExtents
                        Dim symbolHeight As Double = Math.Abs(entExt.MinPoint.Y - entExt.MaxPoint.Y)
                        Dim symbolWidth As Double = Math.Abs(entExt.MinPoint.X - entExt.MaxPoint.X)
                        Dim position As Point3d = acBlkRef.Position
                        Dim orientation As Double = acBlkRef.Rotation
                        Dim acAttRef As AttributeReference
                        Dim acAttId As ObjectId

                        Dim blockName2d As String
                        If acBlkRef.AttributeCollection.Count >= 1 Then
                            For Each acAttId In acBlkRef.AttributeCollection
                                acAttRef = TryCast(trx.GetObject(acAttId, OpenMode.ForRead), AttributeReference)
                                ' The tag is compared with the literal ITEXT, ignoring letter
                                ' case.
                                If acAttRef.Tag.ToUpper = "ITEXT" Then
                                    psIText = acAttRef.TextString
                                    If psIText.Length >= 2 Then ilFCode = UCase(psIText.ToString.Substring(0, 2))
                                    Exit For
                                End If

                            Next
                            If ilFCode <> "" Then
                                blockName2d = ilFCode + strPanelType

                                ' Only the 2d block is checked. If it is missing, a message box
                                ' reports it and the selected reference is kept.
                                If acBlkTbl.Has(blockName2d) Then
                                    Dim ent As Entity = TryCast(trx.GetObject(oEnt.ObjectId, OpenMode.ForWrite), Entity)
                                    ent.Erase()

                                    Dim blockid2d As ObjectId = getBlockTableRecordId(blockName2d, acDoc.Database)
                                    If blockid2d <> ObjectId.Null Then
                                        ' The 3d name passed here only ends up in slot 3 of the
                                        ' array, so the 3d block itself need not exist.
                                        Dim strAttValuesArray As String() = getAttributeValues(acDoc, blockid2d, blockName2d, String.Format("{0}-3", blockName2d))
                                        If strAttValuesArray.Count > 0 Then

                                            Dim acBlkTblRec2d As BlockTableRecord
                                            acBlkTblRec2d = trx.GetObject(acBlkTbl(blockName2d), OpenMode.ForRead)
                                            Dim acBlkRef2d As BlockReference = New BlockReference(position, acBlkTblRec2d.ObjectId)
                                            acBlkRef2d.Rotation = orientation
                                            Dim acSpaceBlkTblRec As BlockTableRecord
                                            acSpaceBlkTblRec = trx.GetObject(acCurDb.CurrentSpaceId, OpenMode.ForWrite)
                                            acSpaceBlkTblRec.AppendEntity(acBlkRef2d)
                                            trx.AddNewlyCreatedDBObject(acBlkRef2d, True)
                                            ' Values are written through the 2d record's own
                                            ' definitions, so only the attributes that block
                                            ' defines are filled.
                                            AssignAttiributeValue(Nothing, strAttValuesArray, acBlkTblRec2d, acBlkRef2d)
                                        End If
                                    End If
                                Else
                                    MsgBox("Block - " & blockName2d & " not found." & vbCr & "Please build panel type first.", MsgBoxStyle.Information, "ProjectPanel - Assign")
                                End If
                            End If
                        End If
                    End If
                Next
                ' Committing is cheaper than rolling back
                trx.Commit()
            End If
            Finally
                acDocLock.Dispose()
            End Try
        End Using
    End Sub

End Class
