''' <summary>
''' The catalog data of one part as the catalog reader hands it back and the .sif files carry it:
''' description, list price, weight, size, image, keyword and ICE id, and the chosen options as
''' [group, option] tables that callers ReDim, 1-based.
''' </summary>
Public Class cSifDataStructure

    Public Structure SIFDataStructure
        Public PD As String
        Public PL As String
        Public WT As String
        Public PZ As String
        Public IM As String
        Public CG As String
        Public VO As String
        Public ONs(,) As String
        Public ODs(,) As String
        Public OGs(,) As String
        Public OLs(,) As String
    End Structure

End Class
