' Stand-in for the CAD host's drawing database (the host can't be had): a plain in-memory drawing
' with block, layer and linetype tables, model space, block references with attribute references
' and transactions, carrying only the members the plug-in calls. Objects are changed in place: a
' transaction that ends without Commit does not undo what was done in it.
Imports Autodesk.AutoCAD.Colors
Imports Autodesk.AutoCAD.Geometry
Imports Autodesk.AutoCAD.Runtime

Namespace Autodesk.AutoCAD.DatabaseServices

    Public Enum OpenMode
        ForRead
        ForWrite
        ForNotify
    End Enum

    ''' <summary>Names a drawing object; Null names none.</summary>
    Public Structure ObjectId
        Friend ReadOnly Target As DBObject
        Public Shared ReadOnly Null As ObjectId

        Friend Sub New(ByVal target As DBObject)
            Me.Target = target
        End Sub

        Public Shared Operator =(ByVal a As ObjectId, ByVal b As ObjectId) As Boolean
            Return a.Target Is b.Target
        End Operator

        Public Shared Operator <>(ByVal a As ObjectId, ByVal b As ObjectId) As Boolean
            Return a.Target IsNot b.Target
        End Operator
    End Structure

    Public Class ObjectIdCollection
        Inherits ObjectModel.Collection(Of ObjectId)
    End Class

    Public Class DBObject
        Friend Owner As DBObject
        Friend OwnDatabase As Database

        ''' <summary>The database the object belongs to through its owners; Nothing until added.</summary>
        Friend ReadOnly Property Database As Database
            Get
                If Owner IsNot Nothing Then Return Owner.Database
                Return OwnDatabase
            End Get
        End Property

        Public ReadOnly Property ObjectId As ObjectId
            Get
                If Database Is Nothing Then Return ObjectId.Null
                Return New ObjectId(Me)
            End Get
        End Property

        Public ReadOnly Property IsErased As Boolean

        Friend Overridable ReadOnly Property DxfName As String
            Get
                Return ""
            End Get
        End Property

        Public Function GetRXClass() As RXClass
            Return New RXClass(DxfName)
        End Function

        ''' <summary>
        ''' Empty here because GetObject ignores the open mode; in AutoCAD, UpgradeOpen turns an
        ''' object opened for read into one opened for write.
        ''' </summary>
        Public Sub UpgradeOpen()
        End Sub

        ''' <summary>Nothing to release: the object is only memory.</summary>
        Public Sub Dispose()
        End Sub

        ''' <summary>Takes the object out of its block; its id still reaches it.</summary>
        Public Sub [Erase]()
            _IsErased = True
            If TypeOf Owner Is BlockTableRecord Then DirectCast(Owner, BlockTableRecord).Entities.Remove(Me)
        End Sub

        ''' <summary>A shallow copy with no owner (enough for the attribute definitions cloned).</summary>
        Friend Function Copy() As DBObject
            Dim c As DBObject = DirectCast(MemberwiseClone(), DBObject)
            c.Owner = Nothing
            Return c
        End Function
    End Class

    Public Class Entity
        Inherits DBObject
        Public Property Layer As String = "0"
        Public Property Visible As Boolean = True
    End Class

    Public Class DBPoint
        Inherits Entity
        Public Property Position As Point3d

        Friend Overrides ReadOnly Property DxfName As String
            Get
                Return "POINT"
            End Get
        End Property
    End Class

    Public Class AttributeDefinition
        Inherits Entity
        Public Property Tag As String = ""
        Public Property TextString As String = ""
        Public Property Constant As Boolean
        Public Property Position As Point3d
        Public Property AlignmentPoint As Point3d
        Public Property Justify As Integer

        Friend Overrides ReadOnly Property DxfName As String
            Get
                Return "ATTDEF"
            End Get
        End Property
    End Class

    Public Class AttributeReference
        Inherits Entity
        Public Property Tag As String = ""
        Public Property TextString As String = ""
        Public Property Position As Point3d
        Public Property AlignmentPoint As Point3d
        ''' <summary>The stand-in's attributes are single-line text.</summary>
        Public ReadOnly Property IsMTextAttribute As Boolean

        Friend Overrides ReadOnly Property DxfName As String
            Get
                Return "ATTRIB"
            End Get
        End Property

        ''' <summary>Takes the tag, default text, layer and visibility of the definition, placed by transform.</summary>
        Public Sub SetAttributeFromBlock(ByVal definition As AttributeDefinition, ByVal transform As Matrix3d)
            Tag = definition.Tag
            TextString = definition.TextString
            Layer = definition.Layer
            Visible = definition.Visible
            Position = definition.Position.TransformBy(transform)
            AlignmentPoint = definition.AlignmentPoint.TransformBy(transform)
        End Sub

        Public Sub UpdateMTextAttribute()
        End Sub
    End Class

    Public Class AttributeCollection
        Private ReadOnly reference As BlockReference
        Friend ReadOnly Items As New List(Of AttributeReference)

        Friend Sub New(ByVal reference As BlockReference)
            Me.reference = reference
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public Function AppendAttribute(ByVal attribute As AttributeReference) As ObjectId
            attribute.Owner = reference
            Items.Add(attribute)
            Return attribute.ObjectId
        End Function

        Public Function GetEnumerator() As IEnumerator(Of ObjectId)
            Return Items.Select(Function(a) a.ObjectId).ToList().GetEnumerator()
        End Function
    End Class

    Public Structure Extents3d
        Public ReadOnly MinPoint, MaxPoint As Point3d

        Public Sub New(ByVal minPoint As Point3d, ByVal maxPoint As Point3d)
            Me.MinPoint = minPoint
            Me.MaxPoint = maxPoint
        End Sub
    End Structure

    Public Class BlockReference
        Inherits Entity
        Public Property Position As Point3d
        Public Property Rotation As Double
        Public ReadOnly Property BlockTableRecord As ObjectId
        Public ReadOnly Property AttributeCollection As AttributeCollection

        Public Sub New(ByVal position As Point3d, ByVal blockTableRecord As ObjectId)
            Me.Position = position
            Me.BlockTableRecord = blockTableRecord
            AttributeCollection = New AttributeCollection(Me)
        End Sub

        Friend Overrides ReadOnly Property DxfName As String
            Get
                Return "INSERT"
            End Get
        End Property

        ''' <summary>The name of the block inserted.</summary>
        Public ReadOnly Property Name As String
            Get
                Return DirectCast(BlockTableRecord.Target, SymbolTableRecord).Name
            End Get
        End Property

        ''' <summary>
        ''' Built from rotation and position only: the stub's reference has no scale factors or
        ''' normal, while AutoCAD's BlockTransform includes both.
        ''' </summary>
        Public ReadOnly Property BlockTransform As Matrix3d
            Get
                Return New Matrix3d(Rotation, Position)
            End Get
        End Property

        ''' <summary>The box around the insertion point and the attributes (the stand-in draws no
        ''' other geometry).</summary>
        Public ReadOnly Property GeometricExtents As Extents3d
            Get
                Dim points As List(Of Point3d) = AttributeCollection.Items.Select(Function(a) a.Position).ToList()
                points.Add(Position)
                Return New Extents3d(New Point3d(points.Min(Function(p) p.X), points.Min(Function(p) p.Y), points.Min(Function(p) p.Z)),
                                     New Point3d(points.Max(Function(p) p.X), points.Max(Function(p) p.Y), points.Max(Function(p) p.Z)))
            End Get
        End Property
    End Class

    Public Class SymbolTableRecord
        Inherits DBObject
        Public Property Name As String = ""
    End Class

    ''' <summary>Named records; names match whatever their case.</summary>
    Public Class SymbolTable
        Inherits DBObject
        Friend ReadOnly Records As New List(Of SymbolTableRecord)

        Private Function Find(ByVal name As String) As SymbolTableRecord
            Return Records.FirstOrDefault(Function(r) String.Equals(r.Name, name, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function Has(ByVal name As String) As Boolean
            Return Find(name) IsNot Nothing
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As ObjectId
            Get
                Dim record As SymbolTableRecord = Find(name)
                If record Is Nothing Then Throw New KeyNotFoundException("eKeyNotFound: " & name)
                Return record.ObjectId
            End Get
        End Property

        Public Function Add(ByVal record As SymbolTableRecord) As ObjectId
            If Has(record.Name) Then Throw New ArgumentException("eDuplicateRecordName: " & record.Name)
            record.Owner = Me
            Records.Add(record)
            Return record.ObjectId
        End Function
    End Class

    Public Class BlockTable
        Inherits SymbolTable
    End Class

    Public Class LayerTable
        Inherits SymbolTable
    End Class

    Public Class LinetypeTable
        Inherits SymbolTable
    End Class

    Public Class LinetypeTableRecord
        Inherits SymbolTableRecord
    End Class

    Public Class LayerTableRecord
        Inherits SymbolTableRecord
        Public Property Color As Color = Color.FromColorIndex(ColorMethod.ByAci, 7)
        Public Property LinetypeObjectId As ObjectId
        Public Property Description As String = ""
        Public Property IsOff As Boolean
        Public Property IsFrozen As Boolean
        Public Property IsLocked As Boolean
    End Class

    ''' <summary>A block definition, or a space (model space) holding the drawing's entities.</summary>
    Public Class BlockTableRecord
        Inherits SymbolTableRecord
        Public Shared ReadOnly ModelSpace As String = "*Model_Space"
        Public Property Origin As Point3d
        Friend ReadOnly Entities As New List(Of Entity)

        Public ReadOnly Property HasAttributeDefinitions As Boolean
            Get
                Return Entities.OfType(Of AttributeDefinition).Any()
            End Get
        End Property

        Public Function AppendEntity(ByVal entity As Entity) As ObjectId
            entity.Owner = Me
            Entities.Add(entity)
            Return entity.ObjectId
        End Function

        ''' <summary>Moves the entities into this block from wherever they were.</summary>
        Public Sub AssumeOwnershipOf(ByVal ids As ObjectIdCollection)
            For Each id As ObjectId In ids
                Dim entity As Entity = DirectCast(id.Target, Entity)
                If TypeOf entity.Owner Is BlockTableRecord Then DirectCast(entity.Owner, BlockTableRecord).Entities.Remove(entity)
                AppendEntity(entity)
            Next
        End Sub

        Public Function GetEnumerator() As BlockTableRecordEnumerator
            Return New BlockTableRecordEnumerator(Entities.ToList())
        End Function
    End Class

    Public Class BlockTableRecordEnumerator
        Implements IDisposable
        Private ReadOnly items As List(Of Entity)
        Private index As Integer = -1

        Friend Sub New(ByVal items As List(Of Entity))
            Me.items = items
        End Sub

        Public Function MoveNext() As Boolean
            index += 1
            Return index < items.Count
        End Function

        Public ReadOnly Property Current As ObjectId
            Get
                Return items(index).ObjectId
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class Layout
        Inherits DBObject
        Public Property BlockTableRecordId As ObjectId
    End Class

    Public Class DBDictionaryEntry
        Public ReadOnly Property Key As String
        Public ReadOnly Property Value As ObjectId

        Friend Sub New(ByVal key As String, ByVal value As ObjectId)
            Me.Key = key
            Me.Value = value
        End Sub
    End Class

    Public Class DBDictionary
        Inherits DBObject
        Friend ReadOnly Entries As New List(Of DBDictionaryEntry)

        Public Function GetEnumerator() As IEnumerator(Of DBDictionaryEntry)
            Return Entries.GetEnumerator()
        End Function
    End Class

    Public Class IdPair
        Public ReadOnly Property Key As ObjectId
        Public ReadOnly Property Value As ObjectId
        Public ReadOnly Property IsPrimary As Boolean

        Friend Sub New(ByVal key As ObjectId, ByVal value As ObjectId, ByVal isPrimary As Boolean)
            Me.Key = key
            Me.Value = value
            Me.IsPrimary = isPrimary
        End Sub
    End Class

    Public Class IdMapping
        Inherits ObjectModel.Collection(Of IdPair)
    End Class

    Public Class Transaction
        Implements IDisposable

        Public Function GetObject(ByVal id As ObjectId, ByVal mode As OpenMode) As DBObject
            Return GetObject(id, mode, False)
        End Function

        ''' <summary>
        ''' The mode is ignored and the object itself is returned, so an object opened ForRead can
        ''' still be changed; AutoCAD throws eNotOpenForWrite when an object opened for read is
        ''' modified.
        ''' </summary>
        Public Function GetObject(ByVal id As ObjectId, ByVal mode As OpenMode, ByVal openErased As Boolean) As DBObject
            If id.Target Is Nothing Then Throw New ArgumentException("eNullObjectId")
            If id.Target.IsErased AndAlso Not openErased Then Throw New InvalidOperationException("eWasErased")
            Return id.Target
        End Function

        ''' <summary>The object is already in the drawing once it was added to its owner.</summary>
        Public Sub AddNewlyCreatedDBObject(ByVal obj As DBObject, ByVal add As Boolean)
        End Sub

        Public Sub Commit()
        End Sub

        Public Sub Abort()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class TransactionManager
        Public Function StartTransaction() As Transaction
            Return New Transaction
        End Function
    End Class

    Public Structure TypedValue
        Public ReadOnly TypeCode As Integer
        Public ReadOnly Value As Object

        Public Sub New(ByVal typeCode As Integer, ByVal value As Object)
            Me.TypeCode = typeCode
            Me.Value = value
        End Sub
    End Structure

    ''' <summary>Arguments for a native call. The stand-in keeps them on the managed side and hands
    ''' the native acedCmd no chain (UnmanagedObject is zero).</summary>
    Public Class ResultBuffer
        Implements IDisposable
        Friend ReadOnly Values As New List(Of TypedValue)

        Public Sub Add(ByVal value As TypedValue)
            Values.Add(value)
        End Sub

        Public ReadOnly Property UnmanagedObject As IntPtr
            Get
                Return IntPtr.Zero
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class Database
        Public ReadOnly Property TransactionManager As New TransactionManager
        Public ReadOnly Property BlockTableId As ObjectId
        Public ReadOnly Property LayerTableId As ObjectId
        Public ReadOnly Property LinetypeTableId As ObjectId
        Public ReadOnly Property LayoutDictionaryId As ObjectId
        Public Property CurrentSpaceId As ObjectId
        Public Property Clayer As ObjectId

        ''' <summary>An empty drawing: model space, layer "0", the linetypes ByBlock, ByLayer and
        ''' Continuous, and the Model layout.</summary>
        Friend Sub New()
            Dim blocks As New BlockTable With {.OwnDatabase = Me}
            Dim layers As New LayerTable With {.OwnDatabase = Me}
            Dim linetypes As New LinetypeTable With {.OwnDatabase = Me}
            Dim layouts As New DBDictionary With {.OwnDatabase = Me}
            BlockTableId = blocks.ObjectId
            LayerTableId = layers.ObjectId
            LinetypeTableId = linetypes.ObjectId
            LayoutDictionaryId = layouts.ObjectId
            For Each name As String In {"ByBlock", "ByLayer", "Continuous"}
                linetypes.Add(New LinetypeTableRecord With {.Name = name})
            Next
            Clayer = layers.Add(New LayerTableRecord With {.Name = "0", .LinetypeObjectId = linetypes("Continuous")})
            ' Only model space and the Model layout are made; AutoCAD's default drawing also has a
            ' paper space block and paper layouts, so code looking for those finds nothing here.
            CurrentSpaceId = blocks.Add(New BlockTableRecord With {.Name = BlockTableRecord.ModelSpace})
            layouts.Entries.Add(New DBDictionaryEntry("Model", New Layout With {.OwnDatabase = Me, .BlockTableRecordId = CurrentSpaceId}.ObjectId))
        End Sub

        ''' <summary>Copies the entities into the owner block and maps each id to its copy.</summary>
        Public Sub DeepCloneObjects(ByVal ids As ObjectIdCollection, ByVal ownerId As ObjectId, ByVal mapping As IdMapping, ByVal deferTranslation As Boolean)
            Dim owner As BlockTableRecord = DirectCast(ownerId.Target, BlockTableRecord)
            For Each id As ObjectId In ids
                ' Each copy is shallow (see Copy), so a cloned block reference shares the
                ' original's AttributeCollection, whose owner link still names the original;
                ' AutoCAD's deep clone copies owned attributes as well. deferTranslation is
                ' ignored, and every pair added is marked primary.
                mapping.Add(New IdPair(id, owner.AppendEntity(DirectCast(id.Target.Copy(), Entity)), True))
            Next
        End Sub
    End Class

    Public Class HostApplicationServices
        Public Shared ReadOnly Property WorkingDatabase As Database
            Get
                ' This is always the active document's database, and it throws
                ' NullReferenceException when no document is active; in AutoCAD, WorkingDatabase
                ' can be set to a different database.
                Return ApplicationServices.Core.Application.DocumentManager.MdiActiveDocument.Database
            End Get
        End Property
    End Class

End Namespace
