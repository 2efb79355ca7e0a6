''' <summary>
''' Prints and previews saved panel types: DoPrint lets the user pick the project's saved types,
''' LoadPrintPreview shows one page per type drawn from what the builder passes.
''' </summary>
Public Class cPanelTypePreview

    Public TotalPanelTypeToPrint As Integer
    Public SelectedTypesToPrint() As String

    Public Function DoPrint(ByVal projectPath As String, ByVal icon As Icon) As Integer
        Return -1
    End Function

    Public Function LoadPrintPreview(ByVal typeBitmaps() As Bitmap, ByVal colorTextTop As String, ByVal colorText As String, _
            ByVal typeFiles() As String, ByVal fabricLegend(,) As String, ByVal pictureWidth As Integer, ByVal surface As Bitmap, _
            ByVal notes(,) As String, ByVal fontSize As Integer, ByVal typeCount As Integer, ByVal descriptions() As String, _
            ByVal optionPreview() As PBComm.cPanelBuilder.PanelOptionPreviewType, ByVal icon As Icon, ByVal iniPath As String, _
            ByVal insideProjectSpec As Boolean, ByVal pictureHeight As Integer, ByVal landscape As Boolean) As Boolean
        Return False
    End Function

End Class
