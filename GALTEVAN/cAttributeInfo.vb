' Holds an attribute's position point, alignment point and aligned flag, which the constructor
' sets together and read-write properties expose.
Imports Autodesk.AutoCAD.Geometry

Public Class cAttributeInfo
    Private _pos As Point3d
    Private _aln As Point3d
    Private _aligned As Boolean
    ''' <summary>
    ''' The constructor leaves this at the default Point3d, so a caller must assign it before it
    ''' holds a real point.
    ''' </summary>
    Public ecsPt As Point3d


    Sub New(ByVal pos As Point3d, ByVal aln As Point3d, ByVal aligned As Boolean)
        _pos = pos
        _aln = aln
        _aligned = aligned
    End Sub

    Public Property Position() As Point3d
        Get
            Return _pos
        End Get
        Set(ByVal pos As Point3d)
            _pos = pos
        End Set
    End Property

    Public Property Alignment() As Point3d
        Get
            Return _aln
        End Get
        Set(ByVal aln As Point3d)
            _aln = aln
        End Set
    End Property

    Public Property IsAligned() As Boolean
        Get
            Return _aligned
        End Get
        Set(ByVal aligned As Boolean)
            _aligned = aligned
        End Set
    End Property


End Class
