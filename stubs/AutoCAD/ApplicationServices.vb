' Stand-in for the CAD host's application services and editor (the host can't be had): the
' documents of the host program, each with its in-memory drawing, system variables, and an editor
' that writes messages to the console and selects the drawing's block references.
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.Geometry

Namespace Autodesk.AutoCAD.ApplicationServices.Core

    Public Class Application
        Private Shared ReadOnly variables As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase) From {
            {"PROGRAM", "acad"}, {"VIEWDIR", New Point3d(0, 0, 1)}}

        Public Shared ReadOnly Property DocumentManager As New DocumentCollection

        Public Shared Function GetSystemVariable(ByVal name As String) As Object
            If Not variables.ContainsKey(name) Then Throw New ArgumentException("eInvalidInput: " & name)
            Return variables(name)
        End Function

        Public Shared Sub SetSystemVariable(ByVal name As String, ByVal value As Object)
            If Not variables.ContainsKey(name) Then Throw New ArgumentException("eInvalidInput: " & name)
            variables(name) = value
        End Sub
    End Class

End Namespace

Namespace Autodesk.AutoCAD.ApplicationServices

    ''' <summary>The host application: the same services as Core.Application.</summary>
    Public Class Application
        Inherits Core.Application
    End Class

    Public Class DocumentCollection
        Public Property MdiActiveDocument As Document

        ''' <summary>Opens a new empty drawing and makes it the active one.</summary>
        Public Function Add(ByVal templateFileName As String) As Document
            MdiActiveDocument = New Document(New Database)
            Return MdiActiveDocument
        End Function

        ''' <summary>Opens a drawing text file (see DrawingFile) and makes it the active one.</summary>
        Public Function Open(ByVal fileName As String) As Document
            MdiActiveDocument = New Document(DrawingFile.Read(fileName))
            Return MdiActiveDocument
        End Function
    End Class

    Public Class Document
        Public ReadOnly Property Database As Database
        Public ReadOnly Property Editor As Editor

        Friend Sub New(ByVal database As Database)
            Me.Database = database
            Editor = New Editor(Me)
        End Sub

        Public ReadOnly Property TransactionManager As DatabaseServices.TransactionManager
            Get
                Return Database.TransactionManager
            End Get
        End Property

        Public Function LockDocument() As DocumentLock
            Return New DocumentLock
        End Function

        ''' <summary>The host would run the string as typed input after the current command; this
        ''' host prints it.</summary>
        Public Sub SendStringToExecute(ByVal command As String, ByVal activate As Boolean, ByVal wrapUpInactiveDoc As Boolean, ByVal echoCommand As Boolean)
            Console.WriteLine("SendStringToExecute: " & command.TrimEnd(ChrW(13), ChrW(10)))
        End Sub
    End Class

    Public Class DocumentLock
        Implements IDisposable

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace

Namespace Autodesk.AutoCAD.EditorInput

    Public Enum PromptStatus
        OK
        Cancel
        [Error]
        None
    End Enum

    Public Class SelectedObject
        Public ReadOnly Property ObjectId As ObjectId

        Friend Sub New(ByVal id As ObjectId)
            ObjectId = id
        End Sub
    End Class

    Public Class SelectionSet
        Inherits ObjectModel.Collection(Of SelectedObject)
    End Class

    Public Class PromptSelectionResult
        Public ReadOnly Property Status As PromptStatus
        Public ReadOnly Property Value As SelectionSet

        Friend Sub New(ByVal status As PromptStatus, ByVal value As SelectionSet)
            Me.Status = status
            Me.Value = value
        End Sub
    End Class

    Public Class Editor
        Private ReadOnly document As ApplicationServices.Document

        Friend Sub New(ByVal document As ApplicationServices.Document)
            Me.document = document
        End Sub

        ''' <summary>The stand-in's selection takes every block reference of the current space;
        ''' when there is none the status is Error.</summary>
        Public Function GetSelection() As PromptSelectionResult
            Dim space As BlockTableRecord = DirectCast(document.Database.CurrentSpaceId.Target, BlockTableRecord)
            Dim selection As New SelectionSet
            For Each reference As BlockReference In space.Entities.OfType(Of BlockReference)()
                selection.Add(New SelectedObject(reference.ObjectId))
            Next
            Return New PromptSelectionResult(If(selection.Count > 0, PromptStatus.OK, PromptStatus.Error), selection)
        End Function

        ''' <summary>Nothing is drawn by the stand-in, so there is nothing to regenerate.</summary>
        Public Sub Regen()
        End Sub

        Public Sub WriteMessage(ByVal message As String)
            Console.Write(message)
        End Sub
    End Class

End Namespace
