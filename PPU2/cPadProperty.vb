' Exposes one pad tile, the cTile entry at a given index, to a property grid, with the SIF tag
' inherited from cPanelType. Name, PartNumber and Hight come from values copied from the tile when
' the object is built, so later changes to that tile do not show up in them. Color and Options
' read and write cTile(Index) on every access, so grid edits land directly in the tile. Every
' property appears under the "Pad" category.
Imports System.ComponentModel
Imports PBComm

Public Class cPadProperty
    Inherits cPanelType

    Private Index As Integer
    Private _options As String
    Private _color As Color
    Private _height As cU2Panel.PanelHeights
    Private _Partnumber As String
    Private _name As String

    ''' <summary>
    ''' i must be a valid index into cTile. It is kept so that Color and Options can go back to the
    ''' same tile later.
    ''' </summary>
    Public Sub New(ByVal s As String, ByVal i As Integer)
        MyBase.New(s)
        Index = i
        _options = cTile(i).TileOptions
        _color = cTile(i).ButtonColor
        _height = cTile(i).TileHeight
        _Partnumber = cTile(i).PartNumber
        _name = cTile(i).Caption

    End Sub

    ''' <summary>
    ''' Marked read-only, so the grid shows the caption captured at construction but does not let
    ''' the user edit it.
    ''' </summary>
    <ReadOnlyAttribute(True), BrowsableAttribute(True), CategoryAttribute("Pad"), DefaultValueAttribute("")> _
    Public ReadOnly Property Name() As String
        Get
            Name = _name

        End Get
    End Property

    <ReadOnlyAttribute(True), BrowsableAttribute(True), CategoryAttribute("Pad"), DefaultValueAttribute(""), DisplayName("Part Number")> _
    Public ReadOnly Property PartNumber() As String
        Get
            PartNumber = _Partnumber

        End Get
    End Property

    <ReadOnlyAttribute(True), BrowsableAttribute(True), CategoryAttribute("Pad"), DefaultValueAttribute("")> _
    Public ReadOnly Property Hight() As cU2Panel.PanelHeights
        Get
            Hight = _height
        End Get
    End Property

    ''' <summary>
    ''' Always shows the fixed text "xx", whatever tile is wrapped.
    ''' </summary>
    <ReadOnlyAttribute(True), BrowsableAttribute(True), CategoryAttribute("Pad"), DefaultValueAttribute("xx")> _
       Public ReadOnly Property Width() As String
        Get
            Return "xx"
        End Get
    End Property

    ''' <summary>
    ''' The setter writes into cTile(Index) and keeps no local copy, so the new color is what
    ''' anything reading that tile sees next.
    ''' </summary>
    <DescriptionAttribute("Click to change color"), BrowsableAttribute(True), CategoryAttribute("Pad"), DefaultValueAttribute("")> _
       Public Property Color() As Color
        Get
            Return cTile(Index).ButtonColor
        End Get
        Set(ByVal value As Color)
            cTile(Index).ButtonColor = value
        End Set
    End Property

    ''' <summary>
    ''' Like Color, reads and writes the tile live rather than using the _options value captured in
    ''' the constructor.
    ''' </summary>
    <BrowsableAttribute(True), CategoryAttribute("Pad"), DefaultValueAttribute(""), DescriptionAttribute("Click to change option")> _
  Public Property Options() As String
        Get
            Return cTile(Index).TileOptions
        End Get
        Set(ByVal value As String)
            cTile(Index).TileOptions = value

        End Set
    End Property


End Class
