''' <summary>
''' One priced line of a part as cPriceLine hands it back for the .sif files: description, list
''' price and the chosen options (ON_Count of them, 0-based arrays of number, description, group
''' and list price).
''' </summary>
Public Class cPriceLineInfoStructure

    Public Structure PriceLine
        Public PD As String
        Public PL As String
        Public ON_Count As Integer
        Public ONs() As String
        Public ODs() As String
        Public OGs() As String
        Public OLs() As String
    End Structure

End Class
