''' <summary>
''' Prices a part for the .sif files from the catalog beside the catalog reader: the builders hand
''' in the chosen option codes (OptionsPassIntoPriceLineInfo), look the part up (PriceLineInfo)
''' and take the priced line (getPL).
''' </summary>
Public Class cPriceLine

    Private Shared lastLine As cPriceLineInfoStructure.PriceLine

    ''' <summary>Keeps the first count codes of the space separated options, one space apart.</summary>
    Public Shared Sub OptionsPassIntoPriceLineInfo(ByRef options As String, ByVal count As Integer)
        Dim codes() As String = If(options, "").Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
        options = String.Join(" ", codes.Take(Math.Max(count, 0)))
    End Sub

    ''' <summary>
    ''' Looks the part up in the catalog: its description and list price, and each option's
    ''' description, group and price. An option not chosen ("??" or "?") keeps its place with a
    ''' blank code, which the .sif writers skip. A part the catalog lacks gives an empty line.
    ''' </summary>
    Public Shared Sub PriceLineInfo(ByVal partNumber As String, ByVal catalogCode As String, ByVal options As String, ByVal insideProjectSpec As Boolean)
        lastLine = New cPriceLineInfoStructure.PriceLine With {.PD = "", .PL = ""}
        Dim dataFile As String = Path.Combine(Path.GetDirectoryName(cCatalogReader.ReaderPath(catalogCode)), "Catalog.txt")
        Dim part As CatalogReader.cCatalogPart = If(File.Exists(dataFile), CatalogReader.cCatalogData.FindPart(dataFile, catalogCode, partNumber), Nothing)
        If part Is Nothing Then Exit Sub
        Dim codes() As String = If(options, "").Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
        Dim found() As CatalogReader.cCatalogOption = part.MatchOptions(codes)
        With lastLine
            .PD = part.PD
            .PL = part.PL
            .ON_Count = codes.Length
            ReDim .ONs(codes.Length - 1), .ODs(codes.Length - 1), .OGs(codes.Length - 1), .OLs(codes.Length - 1)
            For k As Integer = 0 To codes.Length - 1
                .ONs(k) = If(codes(k) = "??" Or codes(k) = "?", "", codes(k))
                If found(k) IsNot Nothing Then
                    .ODs(k) = found(k).Description
                    .OGs(k) = found(k).Group
                    .OLs(k) = found(k).Price
                End If
            Next
        End With
    End Sub

    ''' <summary>The line that PriceLineInfo priced last.</summary>
    Public Shared Function getPL() As cPriceLineInfoStructure.PriceLine
        Return lastLine
    End Function

End Class
