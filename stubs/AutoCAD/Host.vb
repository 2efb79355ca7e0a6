' Stand-in for the CAD host program (the host can't be had). It does the host's part and no more:
' it opens the drawing text file named on its command line (else an empty drawing) and prints it,
' loads GALTEVAN.dll from its own folder, calls the plug-in's IExtensionApplication, then reads typed
' commands from the console and runs the matching CommandMethod on the WinForms UI thread. Besides
' the plug-in's commands it knows LIST (print the drawing), SETVAR name value, and QUIT.
Imports System.Reflection
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.Geometry
Imports Autodesk.AutoCAD.Runtime

Module Host
    Private ReadOnly commands As New Dictionary(Of String, MethodInfo)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly instances As New Dictionary(Of Type, Object)

    Sub Main(ByVal args As String())
        If args.Length > 0 Then Core.Application.DocumentManager.Open(args(0)) Else Core.Application.DocumentManager.Add("")
        Console.Write(DrawingFile.Write(Core.Application.DocumentManager.MdiActiveDocument.Database))
        Dim applications As New List(Of IExtensionApplication)
        For Each type As Type In Assembly.Load("GALTEVAN").GetTypes()
            If GetType(IExtensionApplication).IsAssignableFrom(type) Then applications.Add(DirectCast(Activator.CreateInstance(type), IExtensionApplication))
            For Each method As MethodInfo In type.GetMethods()
                Dim command As CommandMethodAttribute = method.GetCustomAttribute(Of CommandMethodAttribute)()
                ' A command takes no arguments: a method that needs some can't be typed.
                If command IsNot Nothing AndAlso method.GetParameters().Length = 0 Then commands(command.GlobalName) = method
            Next
        Next
        applications.ForEach(Sub(a) a.Initialize())
        Dim ui As New System.Windows.Forms.Control
        ui.CreateControl()
        Dim reader As New Threading.Thread(Sub() ReadCommands(ui)) With {.IsBackground = True}
        reader.Start()
        System.Windows.Forms.Application.Run()
        applications.ForEach(Sub(a) a.Terminate())
    End Sub

    Private Sub ReadCommands(ByVal ui As System.Windows.Forms.Control)
        Do
            Console.Write("Command: ")
            Dim line As String = Console.ReadLine()
            If line Is Nothing OrElse line.Trim().ToUpperInvariant() = "QUIT" Then Exit Do
            Dim words As String() = line.Split(New Char() {" "c}, 3, StringSplitOptions.RemoveEmptyEntries)
            If words.Length > 0 Then ui.Invoke(Sub() Run(words))
        Loop
        ui.Invoke(Sub() System.Windows.Forms.Application.Exit())
    End Sub

    Private Sub Run(ByVal words As String())
        Try
            Dim method As MethodInfo = Nothing
            If words(0).ToUpperInvariant() = "LIST" Then
                Console.Write(DrawingFile.Write(Core.Application.DocumentManager.MdiActiveDocument.Database))
            ElseIf words(0).ToUpperInvariant() = "SETVAR" AndAlso words.Length = 3 Then
                Dim value As Object = words(2)
                If TypeOf Core.Application.GetSystemVariable(words(1)) Is Point3d Then value = DrawingFile.ParsePoint(words(2))
                Core.Application.SetSystemVariable(words(1), value)
            ElseIf commands.TryGetValue(words(0), method) Then
                If Not method.IsStatic AndAlso Not instances.ContainsKey(method.DeclaringType) Then instances(method.DeclaringType) = Activator.CreateInstance(method.DeclaringType)
                method.Invoke(If(method.IsStatic, Nothing, instances(method.DeclaringType)), Nothing)
            Else
                Console.WriteLine("Unknown command """ & words(0).ToUpperInvariant() & """.")
            End If
        Catch ex As System.Exception
            Console.WriteLine(If(ex.InnerException, ex).ToString())
        End Try
    End Sub
End Module

''' <summary>
''' The drawing as text, one item a line, words split by spaces ("#" starts a comment):
''' LAYER name [frozen];
''' BLOCK name ... END, a block definition holding the ATTDEF and INSERT lines up to END;
''' ATTDEF tag [default text], an attribute definition of the block being defined;
''' INSERT block x,y,z [rotation [layer]], a reference in the block being defined, else in model
''' space, with an attribute for each definition of its block;
''' ATTRIB tag text, the value of that attribute of the last INSERT (added if its block has none).
''' Write gives the drawing back in the same form.
''' </summary>
Friend Module DrawingFile
    Private ReadOnly invariant As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture

    Friend Function ParsePoint(ByVal text As String) As Point3d
        Dim c As Double() = text.Split(","c).Select(Function(v) Double.Parse(v, invariant)).ToArray()
        Return New Point3d(c(0), c(1), If(c.Length > 2, c(2), 0))
    End Function

    Friend Function Read(ByVal fileName As String) As Database
        Dim db As New Database
        Dim blocks As BlockTable = DirectCast(db.BlockTableId.Target, BlockTable)
        Dim space As BlockTableRecord = DirectCast(db.CurrentSpaceId.Target, BlockTableRecord)
        Dim container As BlockTableRecord = space
        Dim last As BlockReference = Nothing
        For Each line As String In File.ReadAllLines(fileName)
            Dim words As String() = line.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            If words.Length = 0 OrElse words(0).StartsWith("#") Then Continue For
            Dim parts As String() = line.Trim().Split(New Char() {" "c}, 3, StringSplitOptions.RemoveEmptyEntries)
            Dim rest As String = If(parts.Length > 2, parts(2).Trim(), "")
            Select Case words(0).ToUpperInvariant()
                Case "LAYER"
                    DirectCast(db.LayerTableId.Target, LayerTable).Add(New LayerTableRecord With {
                        .Name = words(1), .IsFrozen = rest.ToLowerInvariant() = "frozen",
                        .LinetypeObjectId = DirectCast(db.LinetypeTableId.Target, LinetypeTable)("Continuous")})
                Case "BLOCK"
                    container = New BlockTableRecord With {.Name = words(1)}
                    blocks.Add(container)
                Case "END"
                    container = space
                Case "ATTDEF"
                    container.AppendEntity(New AttributeDefinition With {.Tag = words(1), .TextString = rest})
                Case "INSERT"
                    last = New BlockReference(ParsePoint(words(2)), blocks(words(1)))
                    If words.Length > 3 Then last.Rotation = Double.Parse(words(3), invariant)
                    If words.Length > 4 Then last.Layer = words(4)
                    container.AppendEntity(last)
                    Dim definition As BlockTableRecord = DirectCast(last.BlockTableRecord.Target, BlockTableRecord)
                    For Each attdef As AttributeDefinition In definition.Entities.OfType(Of AttributeDefinition)().Where(Function(d) Not d.Constant)
                        Dim attribute As New AttributeReference
                        attribute.SetAttributeFromBlock(attdef, last.BlockTransform)
                        last.AttributeCollection.AppendAttribute(attribute)
                    Next
                Case "ATTRIB"
                    Dim attribute As AttributeReference = last.AttributeCollection.Items.FirstOrDefault(Function(a) String.Equals(a.Tag, words(1), StringComparison.OrdinalIgnoreCase))
                    If attribute Is Nothing Then
                        attribute = New AttributeReference With {.Tag = words(1), .Position = last.Position}
                        last.AttributeCollection.AppendAttribute(attribute)
                    End If
                    attribute.TextString = rest
                Case Else
                    Throw New FormatException(fileName & ": unknown line """ & line & """")
            End Select
        Next
        Return db
    End Function

    Friend Function Write(ByVal db As Database) As String
        Dim text As New Text.StringBuilder
        For Each layer As LayerTableRecord In DirectCast(db.LayerTableId.Target, LayerTable).Records.Skip(1)
            text.AppendLine("LAYER " & layer.Name & If(layer.IsFrozen, " frozen", ""))
        Next
        For Each block As BlockTableRecord In DirectCast(db.BlockTableId.Target, BlockTable).Records.OfType(Of BlockTableRecord)().Where(Function(b) b.ObjectId <> db.CurrentSpaceId)
            text.AppendLine("BLOCK " & block.Name)
            For Each attdef As AttributeDefinition In block.Entities.OfType(Of AttributeDefinition)()
                text.AppendLine(("ATTDEF " & attdef.Tag & " " & attdef.TextString).TrimEnd())
            Next
            WriteReferences(text, block)
            text.AppendLine("END")
        Next
        WriteReferences(text, DirectCast(db.CurrentSpaceId.Target, BlockTableRecord))
        Return text.ToString()
    End Function

    Private Sub WriteReferences(ByVal text As Text.StringBuilder, ByVal block As BlockTableRecord)
        For Each reference As BlockReference In block.Entities.OfType(Of BlockReference)()
            text.AppendLine(String.Format(invariant, "INSERT {0} {1} {2} {3}", reference.Name, reference.Position, reference.Rotation, reference.Layer))
            For Each attribute As AttributeReference In reference.AttributeCollection.Items
                text.AppendLine(("ATTRIB " & attribute.Tag & " " & attribute.TextString).TrimEnd())
            Next
        Next
    End Sub
End Module
