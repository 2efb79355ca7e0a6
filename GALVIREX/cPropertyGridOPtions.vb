' Wrapper objects for a WinForms PropertyGrid that show a pad, a panel frame or a top trim, all
' built on cPanelType, which carries an editable SIF tag 3 as the default property. Each wrapper
' is tied to a slot in the shared cTile or cPanel arrays. Read-only values are either copied at
' construction or read live from the array, and the editable ones write straight back to it.
' OptionsList supplies a drop-down list of strings for properties that use it as their converter.
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Design
Imports Microsoft.VisualBasic.FileIO
Imports PBComm
''' <summary>
''' Name, part number and height are copied when the wrapper is built, so they go stale if cTile(i)
''' changes later. Build a new wrapper to refresh them.
''' </summary>
Public Class cPadProperty
    Inherits cPanelType
    Private Index As Integer
    Public Sub New(ByVal s As String, ByVal i As Integer)
        MyBase.New(s)
        Me.Index = i
        Me._options = cTile(i).TileOptions
        Me._color = cTile(i).ButtonColor
        Me._height = cTile(i).TileHeight
        Me._Partnumber = cTile(i).PartNumber
        Me._name = cTile(i).TypeSTR
    End Sub
    Private _Partnumber As String
    Private _height As HCPAD.TileHeights
    Private _color As System.Drawing.Color
    Private _options As String
    Private _name As String

    <CategoryAttribute("Pad"), [ReadOnly](True), _
      Browsable(True), DefaultValue("")> Public ReadOnly Property Name() As String
        Get
            Return _name
        End Get
    End Property

    <CategoryAttribute("Pad"), DisplayName("Part Number"), _
      Browsable(True), DefaultValue(""), [ReadOnly](True)> Public ReadOnly Property PartNumber() As String
        Get
            Return _Partnumber
        End Get

    End Property


    <CategoryAttribute("Pad"), [ReadOnly](True), _
         Browsable(True), DefaultValue("")> Public ReadOnly Property Hight() As HCPAD.TileHeights
        Get
            Return _height
        End Get

    End Property


    <CategoryAttribute("Pad"), _
    Browsable(True), [ReadOnly](True), DefaultValue("xx")> Public ReadOnly Property Width() As String
        Get
            ' Width is always the fixed text "xx", the same width text StackOn_Add passes when
            ' looking up panel part numbers.
            Return "xx"
        End Get
    End Property


    <CategoryAttribute("Pad"), _
                     Browsable(True), DefaultValue(""), Description("Click to change color")> Public Property Color() As System.Drawing.Color
        Get
            ' Reads and writes cTile(Index) directly, so a colour picked in the grid takes effect
            ' on the tile at once.
            Return cTile(Index).ButtonColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            cTile(Index).ButtonColor = value
        End Set
    End Property


    <CategoryAttribute("Pad"), _
          Browsable(True), DefaultValue(""), Description("Click to change option")> Public Property Options() As String
        Get
            ' Has the same live link as Color: edits go straight to cTile(Index).TileOptions.
            Return cTile(Index).TileOptions
        End Get
        Set(ByVal value As String)
            cTile(Index).TileOptions = value
        End Set
    End Property

End Class
''' <summary>
''' Unlike cPadProperty, every value is read from cPanel(x) each time the grid asks, so the grid
''' shows the panel's current state. x must be a valid cPanel index.
''' </summary>
Public Class cPanelFrameProperty
    Inherits cPanelType
    Public x As Integer
    Public Sub New(ByVal s As String, ByVal index As Integer)
        MyBase.New(s)
        Me.x = index
    End Sub
    Private _options As String

    <CategoryAttribute("Panel Frame"), DisplayName("Part Number"), _
      Browsable(True), DefaultValue(""), [ReadOnly](True)> Public ReadOnly Property PartNumber() As String
        Get
            Return cPanel(x).PartNumber
        End Get
    End Property


    <CategoryAttribute("Panel Frame"), [ReadOnly](True), _
         Browsable(True), DefaultValue("")> Public ReadOnly Property Hight() As cHCPanel.PanelHeights
        Get
            Return cPanel(x).pHeight
        End Get

    End Property

    <CategoryAttribute("Panel Frame"),  _
   Browsable(True), [ReadOnly](True), DefaultValue("xx")> Public ReadOnly Property Width() As String
        Get
            Return "xx"
        End Get
    End Property


    <CategoryAttribute("Panel Frame"), [ReadOnly](True), _
     Browsable(True), DefaultValue("")> Public ReadOnly Property Options() As String
        Get
            Return cPanel(x).FrameOptions
        End Get
    End Property


End Class
''' <summary>
''' Always describes cPanel(0), the base panel. Name and part number are captured at construction,
''' and a TopCap code not listed below leaves the name as Nothing.
''' </summary>
Public Class cTopTrimProperty
    Inherits cPanelType
    Private _options As String
    Public Sub New(ByVal s As String)
        MyBase.New(s)
        Me._options = cPanel(0).TopTrimOptions
        Me._Partnumber = cPanel(0).pTopcapPN

        Select Case cPanel(0).TopCap
            Case "HS"
                Me._name = "Standard Steel"
            Case "HG"
                Me._name = "Glass Steel"
            Case "A"
                Me._name = "Aluminum"
            Case "W"
                Me._name = "Wood"
            Case "N"
                Me._name = ""
        End Select

    End Sub
    Private _Partnumber As String
    Private _name As String
    <CategoryAttribute("TopTrim"), [ReadOnly](True), Browsable(True), DefaultValue("")> Public ReadOnly Property Name() As String
        Get
            Return _name
        End Get
    End Property

    <CategoryAttribute("TopTrim"), DisplayName("Part Number"), _
    Browsable(True), DefaultValue(""), [ReadOnly](True)> Public ReadOnly Property PartNumber() As String
        Get
            Return _Partnumber
        End Get
    End Property

    <CategoryAttribute("TopTrim"), [ReadOnly](True), _
         Browsable(True), DefaultValue("xx")> Public ReadOnly Property Width() As String
        Get
            Return "xx"
        End Get
    End Property


    <CategoryAttribute("TopTrim"), [ReadOnly](True), _
         Browsable(True), DefaultValue("")> Public ReadOnly Property Options() As String
        Get
            ' The options text comes from the copy made at construction, but the no-cap check
            ' reads the live TopCap, so removing the cap blanks the options without rebuilding the
            ' wrapper.
            If cPanel(0).TopCap <> "N" Then
                Return _options
            Else
                Return ""
            End If
        End Get
    End Property


End Class

''' <summary>
''' A StringConverter that offers the array given to the constructor as drop-down values.
''' GetStandardValuesExclusive is not overridden, so the base returns False and the grid still
''' accepts typed text outside the list.
''' </summary>
Public Class OptionsList
    Inherits StringConverter
    Private _Options() As String

    Public Sub New(ByVal Opt() As String)
        Me._Options = Opt
    End Sub

    Public Overloads Overrides Function GetStandardValuesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function

    Public Overrides Function GetStandardValues(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        Return New StandardValuesCollection(_Options)
    End Function
End Class


''' <summary>
''' Tag3 is the default property, so the grid selects it first. ParenthesizePropertyName shows its
''' name in parentheses, which sorts it to the top.
''' </summary>
<DefaultProperty("Tag3")> Public Class cPanelType

    Private _sifTag3 As String

#Region "Constructor"
    Public Sub New(ByVal st3 As String)
        Me._sifTag3 = st3
    End Sub

#End Region

#Region "Properties"
    <ParenthesizePropertyName(True), _
      Category("SIF Tag"), _
      Description("Enter sif tag 3"), _
      [ReadOnly](False), Browsable(True), DefaultValue("")> Public Property Tag3() As String
        Get
            Return _sifTag3
        End Get
        Set(ByVal value As String)
            _sifTag3 = value
        End Set
    End Property


#End Region

End Class
