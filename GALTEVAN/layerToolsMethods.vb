' Layer helpers for the active AutoCAD drawing: look up layers, create them, and change their
' on/off, freeze and lock states. Each operation opens its own transaction on the active
' document's database, so callers do not need one. Lookup and creation catch errors and return
' Nothing instead of throwing. setLayerState quietly skips names that are not in the table. The
' freeze, thaw and short createLayer overloads are thin wrappers that pick a state code, or the
' defaults of ACI colour 7 and the Continuous linetype.
Imports Autodesk.AutoCAD.Runtime
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.Geometry
Imports Autodesk.AutoCAD.GraphicsSystem
Imports Autodesk.AutoCAD.Colors

Public Class layerToolsMethods
    ''' <summary>
    ''' Returns True only when getLayer returns a record, so any lookup error counts as absent.
    ''' </summary>
    Public Shared Function existLayer(ByVal layerName As String) As Boolean
        Dim layerTr As LayerTableRecord = layerToolsMethods.getLayer(layerName)
        If Not layerTr Is Nothing Then
            existLayer = True
        Else
            existLayer = False
        End If
    End Function

    ''' <summary>
    ''' Code 2 clears the freeze flag and does not request a regen.
    ''' </summary>
    Public Shared Sub layerThaw(ByVal layer As String)
        layerToolsMethods.setLayerState(layer, 2, False)
    End Sub

    ''' <summary>
    ''' Returns Nothing instead of throwing when the name is not in the table, because the indexer
    ''' failure is caught and the transaction aborted.
    ''' </summary>
    Public Shared Function getLayer(ByVal layerName As String) As LayerTableRecord
        Dim adoc As Document = Core.Application.DocumentManager.MdiActiveDocument
        Dim adb As Database = adoc.Database
        Dim layerTr As LayerTableRecord = Nothing

        Using aTrans As Transaction = adoc.Database.TransactionManager.StartTransaction
            Try
                Dim aLyTbl As LayerTable = aTrans.GetObject(adb.LayerTableId, OpenMode.ForRead)
                layerTr = aTrans.GetObject(aLyTbl.Item(layerName), OpenMode.ForRead)
                aTrans.Commit()
            Catch
                aTrans.Abort()
            End Try
        End Using

        getLayer = layerTr

    End Function

    ''' <summary>
    ''' State codes are 0 on, 1 off, 2 thaw, 3 freeze, 4 freeze names containing a pipe (as
    ''' xref-dependent layers have), 5 unlock and 6 lock. Codes 1, 3 and 6 leave the current layer
    ''' (Clayer) unchanged. Any other code changes nothing but still commits.
    ''' </summary>
    Public Shared Sub setLayerState(ByVal layer As String, ByVal caseSwitch As Integer, ByVal doRegen As Boolean)
        Dim adoc As Document = Core.Application.DocumentManager.MdiActiveDocument
        Dim adb As Database = adoc.Database
        Using aTrans As Transaction = adb.TransactionManager.StartTransaction
            Dim aLyTbl As LayerTable = aTrans.GetObject(adb.LayerTableId, OpenMode.ForRead)
            ' An unknown layer name leads to no change, but the transaction is still committed and
            ' the regen flag is still honoured.
            If aLyTbl.Has(layer) Then
                Dim aLyTblRcd As LayerTableRecord = aTrans.GetObject(aLyTbl.Item(layer), OpenMode.ForWrite)
                Select Case caseSwitch
                    Case 0
                        If aLyTblRcd.IsOff Then
                            aLyTblRcd.IsOff = False
                        End If
                    Case 1
                        If adb.Clayer <> aLyTblRcd.ObjectId Then
                            If Not aLyTblRcd.IsOff Then
                                aLyTblRcd.IsOff = True
                            End If
                        End If
                    Case 2
                        If aLyTblRcd.IsFrozen Then
                            aLyTblRcd.IsFrozen = False
                        End If
                    Case 3
                        If adb.Clayer <> aLyTblRcd.ObjectId Then
                            If Not aLyTblRcd.IsFrozen Then
                                aLyTblRcd.IsFrozen = True
                            End If
                        End If
                    Case 4
                        If aLyTblRcd.Name.Contains("|") AndAlso Not aLyTblRcd.IsFrozen Then
                            aLyTblRcd.IsFrozen = True
                        End If
                    Case 5
                        If aLyTblRcd.IsLocked Then
                            aLyTblRcd.IsLocked = False
                        End If
                    Case 6
                        If adb.Clayer <> aLyTblRcd.ObjectId Then
                            If Not aLyTblRcd.IsLocked Then
                                aLyTblRcd.IsLocked = True
                            End If
                        End If
                End Select

            End If
            ' The wrappers in this class pass False, so their changes do not trigger a regen.
            If doRegen Then adoc.Editor.Regen()
            aTrans.Commit()
        End Using
    End Sub

    ''' <summary>
    ''' Turns an ACI colour number and a linetype name into the objects the main overload needs, and
    ''' discards the record it returns.
    ''' </summary>
    Public Shared Sub createLayer(ByVal layerName As String, ByVal layerColor As Short, ByVal layerLineType As String, ByVal layerDescription As String)
        Dim color As Color = color.FromColorIndex(ColorMethod.ByAci, layerColor)
        Dim lT As LinetypeTableRecord = aCommLinetypes.getLinetype(layerLineType)
        layerToolsMethods.createLayer(layerName, color, lT, layerDescription)
    End Sub

    ''' <summary>
    ''' Returns the new record, or Nothing if any step fails. For example, Add throws when the name
    ''' already exists, and a Nothing linetype fails on ObjectId; in both cases the transaction is
    ''' aborted.
    ''' </summary>
    Public Shared Function createLayer(ByVal layerName As String, ByVal layerColor As Color, ByVal layerLineType As LinetypeTableRecord, ByVal layerDescription As String) As LayerTableRecord

        Dim adoc As Document = Core.Application.DocumentManager.MdiActiveDocument
        Dim adb As Database = adoc.Database
        Dim layerTr As LayerTableRecord = Nothing

        Using aTrans As Transaction = adoc.Database.TransactionManager.StartTransaction
            Try
                Dim aLyTbl As LayerTable = aTrans.GetObject(adb.LayerTableId, OpenMode.ForWrite)
                layerTr = New LayerTableRecord
                layerTr.Name = layerName
                layerTr.Color = layerColor
                layerTr.LinetypeObjectId = layerLineType.ObjectId
                aLyTbl.Add(layerTr)
                aTrans.AddNewlyCreatedDBObject(layerTr, True)
                layerTr.Description = layerDescription
                aTrans.Commit()
            Catch
                aTrans.Abort()
                ' A record that never reached the database still has a null ObjectId and is not
                ' owned by the transaction, so it is disposed here. A record that was added is
                ' left for the abort to undo.
                If layerTr IsNot Nothing AndAlso layerTr.ObjectId = ObjectId.Null Then layerTr.Dispose()
                layerTr = Nothing
            End Try
        End Using

        createLayer = layerTr

    End Function

    ''' <summary>
    ''' Uses the defaults of ACI colour 7, the Continuous linetype and an empty description.
    ''' </summary>
    Public Shared Sub createLayer(ByVal layerName As String)
        Dim color As Color = color.FromColorIndex(ColorMethod.ByAci, 7)
        Dim lT As LinetypeTableRecord = aCommLinetypes.getLinetype("Continuous")
        layerToolsMethods.createLayer(layerName, color, lT, "")
    End Sub

    ''' <summary>
    ''' The same as the one-argument overload, except the caller picks the ACI colour.
    ''' </summary>
    Public Shared Sub createLayer(ByVal layerName As String, ByVal colorNumber As Short)
        Dim color As Color = color.FromColorIndex(ColorMethod.ByAci, colorNumber)
        Dim lT As LinetypeTableRecord = aCommLinetypes.getLinetype("Continuous")
        layerToolsMethods.createLayer(layerName, color, lT, "")
    End Sub

    ''' <summary>
    ''' Uses code 3, so the current layer is never frozen, and no regen is requested.
    ''' </summary>
    Public Shared Sub layerFreeze(ByVal layer As String)
        layerToolsMethods.setLayerState(layer, 3, False)
    End Sub
End Class
