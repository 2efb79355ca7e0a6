' Base class for the property-grid wrappers. It holds the SIF tag 3 text given to the constructor
' and exposes it as the editable Tag3, which the DefaultProperty attribute marks as the grid's
' default property.
Imports PBComm.cComm

Imports System.Windows.Forms
Imports System.ComponentModel
Imports PBComm.mPanelBuilder



<DefaultProperty("Tag3")> Public Class cPanelType


    Private _sifTag3 As String

    Sub New(ByVal sifTag3 As String)

        _sifTag3 = sifTag3


    End Sub

    <Category("SIF Tag"), DefaultValue(""), _
    Browsable(True), _
    [ReadOnly](False), Description("Enter sif tag 3"), _
    ParenthesizePropertyName(True)> Property Tag3() As String
        Get
            Tag3 = _sifTag3
        End Get
        Set(ByVal value As String)
            _sifTag3 = value
        End Set
    End Property


End Class
