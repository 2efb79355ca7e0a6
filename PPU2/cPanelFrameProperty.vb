' Exposes one panel frame, cPanel(x), to a property grid under the "Panel Frame" category. Unlike
' cPadProperty, every property reads cPanel(x) at access time, so it always shows current values.
' Options also writes back to that frame.
Imports System.ComponentModel

Public Class cPanelFrameProperty
    Inherits cPanelType

    Public x As Integer
    Private _options As String
    Public Sub New(ByVal s As String, ByVal index As Integer)
        MyBase.New(s)

        ' x is public, so reassigning it points every property at a different cPanel entry.
        x = index
    End Sub

    <CategoryAttribute("Panel Frame"), ReadOnlyAttribute(True), DefaultValueAttribute(""), BrowsableAttribute(True), DisplayName("Part Number")> _
    Public ReadOnly Property PartNumber() As String
        Get
            PartNumber = cPanel(x).PartNumber
        End Get
    End Property

    <ReadOnlyAttribute(True), DefaultValueAttribute(""), CategoryAttribute("Panel Frame"), BrowsableAttribute(True)> _
    Public ReadOnly Property Hight() As cU2Panel.PanelHeights
        Get
            Hight = cPanel(x).pPanelHeight
        End Get

    End Property

    ''' <summary>
    ''' Fixed placeholder text "xx", independent of the frame.
    ''' </summary>
    <CategoryAttribute("Panel Frame"), BrowsableAttribute(True), ReadOnlyAttribute(True), DefaultValueAttribute("xx")> _
    Public ReadOnly Property Width() As String
        Get
            Return "xx"
        End Get
    End Property

    <CategoryAttribute("Panel Frame"), DefaultValueAttribute(""), BrowsableAttribute(True)> _
    Public Property Options() As String
        Get
            Options = cPanel(x).FrameOptions
        End Get
        Set(ByVal value As String)
            cPanel(x).FrameOptions = value
        End Set
    End Property


End Class
