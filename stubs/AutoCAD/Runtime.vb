' Stand-in for the CAD host's managed API (the host can't be had): the runtime, geometry and
' colour types that the plug-in uses, with only the members it calls.
Namespace Autodesk.AutoCAD.Runtime

    Public Enum CommandFlags
        Modal = 0
    End Enum

    ''' <summary>Marks a method as a command the user types; the host finds these by reflection.</summary>
    <AttributeUsage(AttributeTargets.Method)>
    Public NotInheritable Class CommandMethodAttribute
        Inherits Attribute

        Public ReadOnly GroupName As String
        Public ReadOnly GlobalName As String
        Public ReadOnly Flags As CommandFlags

        Public Sub New(ByVal globalName As String)
            Me.New("", globalName, CommandFlags.Modal)
        End Sub

        Public Sub New(ByVal groupName As String, ByVal globalName As String, ByVal flags As CommandFlags)
            Me.GroupName = groupName
            Me.GlobalName = globalName
            Me.Flags = flags
        End Sub
    End Class

    ''' <summary>The host calls Initialize after loading the plug-in and Terminate when it ends.</summary>
    Public Interface IExtensionApplication
        Sub Initialize()
        Sub Terminate()
    End Interface

    Public Enum LispDataType
        Text = 5005
    End Enum

    ''' <summary>The run-time class of a drawing object; DxfName is its DXF type name.</summary>
    Public Class RXClass
        Public ReadOnly Property DxfName As String

        Friend Sub New(ByVal dxfName As String)
            Me.DxfName = dxfName
        End Sub
    End Class

End Namespace

Namespace Autodesk.AutoCAD.Geometry

    Public Structure Point3d
        Public ReadOnly X, Y, Z As Double

        Public Sub New(ByVal x As Double, ByVal y As Double, ByVal z As Double)
            Me.X = x
            Me.Y = y
            Me.Z = z
        End Sub

        Public Function TransformBy(ByVal m As Matrix3d) As Point3d
            Return m.Apply(Me)
        End Function

        Public Shared Operator =(ByVal a As Point3d, ByVal b As Point3d) As Boolean
            Return a.X = b.X AndAlso a.Y = b.Y AndAlso a.Z = b.Z
        End Operator

        Public Shared Operator <>(ByVal a As Point3d, ByVal b As Point3d) As Boolean
            Return Not a = b
        End Operator

        Public Overrides Function ToString() As String
            Return String.Format(Globalization.CultureInfo.InvariantCulture, "{0},{1},{2}", X, Y, Z)
        End Function
    End Structure

    Public Structure Point2d
        Public ReadOnly X, Y As Double

        Public Sub New(ByVal x As Double, ByVal y As Double)
            Me.X = x
            Me.Y = y
        End Sub
    End Structure

    Public Structure Vector3d
        Public ReadOnly X, Y, Z As Double

        Public Sub New(ByVal x As Double, ByVal y As Double, ByVal z As Double)
            Me.X = x
            Me.Y = y
            Me.Z = z
        End Sub

        Public Shared Operator =(ByVal a As Vector3d, ByVal b As Vector3d) As Boolean
            Return a.X = b.X AndAlso a.Y = b.Y AndAlso a.Z = b.Z
        End Operator

        Public Shared Operator <>(ByVal a As Vector3d, ByVal b As Vector3d) As Boolean
            Return Not a = b
        End Operator
    End Structure

    ''' <summary>A placement in the drawing: a rotation about the Z axis, then a displacement. The
    ''' default value is the identity.</summary>
    Public Structure Matrix3d
        Friend ReadOnly Angle As Double
        Friend ReadOnly Offset As Point3d

        Friend Sub New(ByVal angle As Double, ByVal offset As Point3d)
            Me.Angle = angle
            Me.Offset = offset
        End Sub

        Friend Function Apply(ByVal p As Point3d) As Point3d
            Dim c As Double = Math.Cos(Angle), s As Double = Math.Sin(Angle)
            Return New Point3d(p.X * c - p.Y * s + Offset.X, p.X * s + p.Y * c + Offset.Y, p.Z + Offset.Z)
        End Function
    End Structure

End Namespace

Namespace Autodesk.AutoCAD.Colors

    Public Enum ColorMethod
        ByAci = 195
    End Enum

    Public Class Color
        Public ReadOnly Property ColorIndex As Short

        Private Sub New(ByVal index As Short)
            ColorIndex = index
        End Sub

        Public Shared Function FromColorIndex(ByVal method As ColorMethod, ByVal index As Short) As Color
            Return New Color(index)
        End Function
    End Class

End Namespace
