' Wraps a panel from the cPanel collection for a property grid. cPanelFrameProperty reads the part
' number, height and frame options from cPanel(x) on each access, so it follows later changes, and
' Options writes straight back to the panel. Create picks NonFrameFabricColor when the pop-up
' location is 0 and FrameFabricColor otherwise. Both classes choose the inside or outside side
' color from the shared PopUpLocation at the moment of each access. cTopTrimProperty wraps the top
' trim settings held on cPanel(0).
Option Explicit On
Imports PBComm.mPanelBuilder
Imports System.Drawing
Imports System.ComponentModel
Imports PBComm.cPriceLineInfoStructure
Imports System.Windows.Forms
Imports DragButton
Imports PBComm

Public Class cPanelFrameProperty
    Inherits cPanelType
    Public x As Integer

    Private _options As String


    Sub New(ByVal s As String, ByVal index As Integer)
        MyBase.New(s)
        x = index
    End Sub

    ''' <summary>
    ''' Compares the enum's numeric value with 0 and, like cPadProperty.Create, declares no return
    ''' type, so callers receive Object.
    ''' </summary>
    Public Shared Function Create(ByVal s As String, ByVal i As Integer, ByVal popupLoc As DragButton.PBDragButton.PanelLocations)


        If popupLoc = 0 Then
            Return New NonFrameFabricColor(s, i)

        Else
            Return New FrameFabricColor(s, i, popupLoc)

        End If

    End Function

    <Category("Panel Frame"), [ReadOnly](True), DefaultValue(""), _
    Browsable(True), DisplayName("Part Number")> ReadOnly Property PartNumber() As String
        Get
            PartNumber = cPanel(x).PartNumber
        End Get
    End Property

    <Category("Panel Frame"), [ReadOnly](True), DefaultValue(""), _
    Browsable(True)> ReadOnly Property Hight() As cHWPanel.PanelHeights
        Get
            Hight = cPanel(x).pHeight
        End Get
    End Property

    <Category("Panel Frame"), [ReadOnly](True), DefaultValue("xx"), _
    Browsable(True)> ReadOnly Property Width() As String
        Get
            ' Fixed text "xx" for every panel.
            Width = "xx"
        End Get

    End Property

    <Category("Panel Frame"), DefaultValue(""), _
    Browsable(True)> Property Options() As String
        Get
            Options = cPanel(x).FrameOptions
        End Get
        Set(ByVal value As String)
            cPanel(x).FrameOptions = value
        End Set
    End Property

End Class

Public Class cTopTrimProperty
    Inherits cPanelType

    Private _options As String
    Private _Partnumber As String
    Private _name As String

    Sub New(ByVal s As String)
        MyBase.New(s)
        ' Copies TopTrimOptions once at construction, so later changes on cPanel(0) are not seen.
        _options = cPanel(0).TopTrimOptions

    End Sub

    <Category("TopTrim"), [ReadOnly](True), DefaultValue(""), _
    Browsable(True)> ReadOnly Property Name() As String
        Get
            Name = _name
        End Get
    End Property

    <Category("TopTrim"), [ReadOnly](True), DefaultValue(""), _
       Browsable(True), DisplayName("Part Number")> ReadOnly Property PartNumber() As String
        Get
            PartNumber = _Partnumber
        End Get
    End Property


    <Category("TopTrim"), [ReadOnly](True), DefaultValue("xx"), _
    Browsable(True)> ReadOnly Property Width() As String
        Get
            Width = "xx"
        End Get

    End Property

End Class


Public Class FrameFabricColor
    Inherits cPanelFrameProperty
    Private index As Integer
    Sub New(ByVal s As String, ByVal i As Integer, ByVal popupLoc As DragButton.PBDragButton.PanelLocations)
        MyBase.New(s, i)
        index = i

    End Sub

    <Category("Panel Frame"), DefaultValue(""), Browsable(True)> Property Color() As Color
        Get

            ' When PopUpLocation is neither Inside nor Outside, the getter returns an empty Color
            ' and the setter changes nothing.
            If PopUpLocation = DragButton.PBDragButton.PanelLocations.Inside Then
                Color = cPanel(index).InsidePanel_Color
            ElseIf PopUpLocation = DragButton.PBDragButton.PanelLocations.Outside Then
                Color = cPanel(index).OutsidePanel_Color
            End If
        End Get
        Set(ByVal value As Color)
            If PopUpLocation = DragButton.PBDragButton.PanelLocations.Inside Then
                cPanel(index).InsidePanel_Color = value
            ElseIf PopUpLocation = DragButton.PBDragButton.PanelLocations.Outside Then
                cPanel(index).OutsidePanel_Color = value
            End If

        End Set

    End Property

End Class

Public Class NonFrameFabricColor
    Inherits cPanelFrameProperty
    Private index As Integer
    Sub New(ByVal s As String, ByVal i As Integer)
        MyBase.New(s, i)
        index = i
    End Sub
    <Category("Panel Frame"), DefaultValue(""), Browsable(True)> ReadOnly Property Color() As Color
        Get
            ' Reads the panel at selectedPanelIndex, not the index given to the constructor. For
            ' any type other than PT_Monolithic, or any location other than Inside or Outside, it
            ' returns an empty Color.
            If cPanel(selectedPanelIndex).Type = cHWPanel.PanelTypes.PT_Monolithic Then
                If PopUpLocation = DragButton.PBDragButton.PanelLocations.Inside Then
                    Color = cPanel(selectedPanelIndex).InsidePanel_Color
                ElseIf PopUpLocation = DragButton.PBDragButton.PanelLocations.Outside Then
                    Color = cPanel(selectedPanelIndex).OutsidePanel_Color
                End If

            End If
        End Get
    End Property

End Class
