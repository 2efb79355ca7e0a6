''' <summary>
''' The product's window icon and picture, set once at start and kept for PBComm's own windows
''' (splash, About box, project path, colour picker); and the option list of a panel type that the
''' builders fill for the print preview.
''' </summary>
Public Class cPanelBuilder

    Private Shared _PanelIcon As Icon
    Private Shared _PanelBitmap As Bitmap

    ''' <summary>One panel type's options for the print preview: ItemCount lines of part number,
    ''' option codes, descriptions, list prices, side and level.</summary>
    Public Structure PanelOptionPreviewType
        Public ItemCount As Integer
        Public PN() As String
        Public OC() As String
        Public OD() As String
        Public UL() As String
        Public Side() As String
        Public IndexLevel() As Integer
    End Structure

    Public Property PanelIcon() As Icon
        Get
            Return _PanelIcon
        End Get
        Set(ByVal value As Icon)
            _PanelIcon = value
        End Set
    End Property

    Public Property PanelBitmap() As Bitmap
        Get
            Return _PanelBitmap
        End Get
        Set(ByVal value As Bitmap)
            _PanelBitmap = value
        End Set
    End Property

    ''' <summary>Gives a PBComm window the product icon, when one was set.</summary>
    Friend Shared Sub ApplyIcon(ByVal frm As Form)
        If _PanelIcon IsNot Nothing Then frm.Icon = _PanelIcon Else frm.ShowIcon = False
    End Sub

End Class
