' Base for the grid views holding the editable SIF tag 3. DefaultProperty makes the grid select it
' first, and its name is shown in parentheses.
Imports System.ComponentModel

<DefaultProperty("Tag3")> _
Public Class cPanelType

    Private _sifTag3 As String

    <ParenthesizePropertyName(True), CategoryAttribute("SIF Tag"), DefaultValueAttribute(""), BrowsableAttribute(True), ReadOnlyAttribute(False), DescriptionAttribute("Enter sif tag 3")> Public Property Tag3() As String
        Get
            Tag3 = _sifTag3
        End Get
        Set(ByVal Value As String)
            _sifTag3 = Value
        End Set
    End Property

    Public Sub New(ByVal st3 As String)


        _sifTag3 = st3

    End Sub


End Class
