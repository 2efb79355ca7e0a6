' Wraps one tile from the cTile collection for display in a property grid, under the Pad category.
' The constructor copies the name, part number and height from the tile, so those read-only
' properties show the values from when the wrapper was created. Options reads and writes the tile
' directly. Create chooses the subclass by the tile's Tag text: FabricColor exposes an editable
' Color and NoneFabricColor a read-only one, both bound live to the tile's ButtonColor.
Option Explicit On
Imports PBComm.mPanelBuilder
Imports PBComm.cComm
Imports System.ComponentModel
Imports System.Drawing

Imports PBComm.cPriceLineInfoStructure
Imports System.Windows.Forms
Imports DragButton
Imports PBComm

Public Class cPadProperty
    Inherits cPanelType

    Private Index As Integer
    Private _options As String
    Private _color As Color
    Private _height As HWPAD.TileHeights
    Private _Partnumber As String
    Private _name As String

    Sub New(ByVal s As String, ByVal i As Integer)
        MyBase.New(s)
        Index = i
        _options = cTile(i).TileOptions
        _color = cTile(i).ButtonColor
        _height = cTile(i).TileHeight
        _Partnumber = cTile(i).PartNumber
        _name = cTile(i).TypeSTR

    End Sub

    ''' <summary>
    ''' No return type is declared, so callers receive Object. The tag comparison is exact and
    ''' case-sensitive, and Tag must not be Nothing because ToString is called on it.
    ''' </summary>
    Public Shared Function Create(ByVal s As String, ByVal i As Integer)

        If cTile(i).Tag.ToString = "Fabric" Then
            Return New FabricColor(s, i)


        Else

            Return New NoneFabricColor(s, i)


        End If

    End Function

    <Category("Pad"), [ReadOnly](True), DefaultValue(""), _
    Browsable(True)> ReadOnly Property Name() As String
        Get
            Name = _name
        End Get
    End Property

    <Category("Pad"), [ReadOnly](True), DefaultValue(""), _
       Browsable(True), DisplayName("Part Number")> ReadOnly Property PartNumber() As String
        Get
            PartNumber = _Partnumber
        End Get
    End Property

    <Category("Pad"), [ReadOnly](True), DefaultValue(""), _
    Browsable(True)> ReadOnly Property Hight() As HWPAD.TileHeights
        Get
            Hight = _height
        End Get
    End Property

    <Category("Pad"), [ReadOnly](True), DefaultValue("xx"), _
    Browsable(True)> ReadOnly Property Width() As String
        Get
            ' Always the fixed text "xx", whatever the tile.
            Width = "xx"
        End Get

    End Property

    <Category("Pad"), DefaultValue(""), _
    Browsable(True)> Property Options() As String
        Get
            ' Reads cTile live rather than the copy held in _options, so an edit in the grid
            ' changes the tile at once.
            Options = cTile(Index).TileOptions
        End Get
        Set(ByVal value As String)
            cTile(Index).TileOptions = value
        End Set
    End Property

End Class

Public Class FabricColor
    Inherits cPadProperty

    ''' <summary>
    ''' Keeps its own copy of the index because the base class field is private.
    ''' </summary>
    Private index As Integer
    Sub New(ByVal s As String, ByVal i As Integer)
        MyBase.New(s, i)
        index = i
    End Sub

    <Category("Pad"), DefaultValue(""), Browsable(True)> Property Color() As Color
        Get
            Color = cTile(index).ButtonColor

        End Get
        Set(ByVal value As Color)
            cTile(index).ButtonColor = value
        End Set
    End Property
End Class



Public Class NoneFabricColor
    Inherits cPadProperty

    Private index As Integer
    Sub New(ByVal s As String, ByVal i As Integer)
        MyBase.New(s, i)
        index = i
    End Sub

    <Category("Pad"), [ReadOnly](True), DefaultValue(""), _
    Browsable(True)> ReadOnly Property Color() As Color
        Get
            Color = cTile(index).ButtonColor
        End Get

    End Property
End Class
