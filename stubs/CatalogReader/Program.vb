' Stand-in of the outside catalog reader that PBComm.cCatalogReader runs, as
' "CatalogReader.exe <catalog code> <part number> <X file> <Y file>". It shows the part with its
' option groups from Catalog.txt, preselects the option codes of the Y file (separated by
' character 160), and on OK writes the part and the chosen options to the X file in the lines the
' builders read (PN= PD= PL= WT= PZ= IM= CG= VO=, then per group G<n>= PO= OG= ON= OD= OL=). Cancel,
' or a part that the catalog lacks, leaves the X file empty.
Public Module Program

    Public Sub Main(ByVal args() As String)
        Application.EnableVisualStyles()
        If args.Length < 4 Then
            MessageBox.Show("Usage: CatalogReader <catalog code> <part number> <X file> <Y file>", "Catalog Reader")
            Return
        End If
        Dim codes() As String = {}
        If File.Exists(args(3)) Then codes = File.ReadAllText(args(3)).Split({ChrW(160), " "c, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
        Application.Run(New frmCatalog(args(0), args(1), cCatalogData.FindPart(cCatalogData.DefaultFile(), args(0), args(1)), codes, args(2)))
    End Sub

End Module
