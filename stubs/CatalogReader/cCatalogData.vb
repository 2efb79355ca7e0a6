' Stand-in of the outside catalog reader: the catalog it reads, a plain text file (Catalog.txt,
' beside the program). "[CODE]" opens a catalog; in it "PN=" opens a part, "PD= PL= WT= PZ= IM=
' CG= VO=" fill it, "G=" opens an option group of the part, "ON=" an option of the group, and
' "OD= OL=" fill that option. Lines starting with ";" are notes.

''' <summary>One option of a group: code, description, list price and the group's name.</summary>
Public Class cCatalogOption
    Public Code, Description, Price, Group As String
End Class

''' <summary>One option group of a part: its name and its options.</summary>
Public Class cOptionGroup
    Public Name As String
    Public Options As New List(Of cCatalogOption)
End Class

''' <summary>One part of a catalog with its option groups.</summary>
Public Class cCatalogPart
    Public PN, PD, PL, WT, PZ, IM, CG, VO As String
    Public Groups As New List(Of cOptionGroup)

    ''' <summary>
    ''' Finds the chosen option codes, in group order, among the groups: each code is looked for
    ''' from the group after the one the previous code was found in, so a code that no group has
    ''' (such as "??") takes the next group's place. Returns one entry a code, Nothing where no
    ''' group has it.
    ''' </summary>
    Public Function MatchOptions(ByVal codes() As String) As cCatalogOption()
        Dim found(codes.Length - 1) As cCatalogOption
        Dim g As Integer = 0
        For k As Integer = 0 To codes.Length - 1
            For n As Integer = g To Groups.Count - 1
                found(k) = Groups(n).Options.Find(Function(o) String.Equals(o.Code, codes(k), StringComparison.OrdinalIgnoreCase))
                If found(k) IsNot Nothing Then g = n : Exit For
            Next
            g += 1
        Next
        Return found
    End Function
End Class

''' <summary>Reads the catalog data file.</summary>
Public Class cCatalogData

    ''' <summary>The data file beside this program.</summary>
    Public Shared Function DefaultFile() As String
        Return Path.Combine(Path.GetDirectoryName(New Uri(GetType(cCatalogData).Assembly.CodeBase).LocalPath), "Catalog.txt")
    End Function

    ''' <summary>The part of the catalog, or Nothing when the catalog has no such part.</summary>
    Public Shared Function FindPart(ByVal dataFile As String, ByVal catalogCode As String, ByVal partNumber As String) As cCatalogPart
        Dim inCatalog As Boolean = False
        Dim part As cCatalogPart = Nothing
        Dim opt As cCatalogOption = Nothing
        For Each line As String In File.ReadAllLines(dataFile)
            line = line.Trim()
            If line.StartsWith("[") Then
                If part IsNot Nothing Then Exit For
                inCatalog = String.Equals(line.Trim("["c, "]"c), catalogCode, StringComparison.OrdinalIgnoreCase)
                Continue For
            End If
            Dim eq As Integer = line.IndexOf("="c)
            If Not inCatalog OrElse line.StartsWith(";") OrElse eq < 0 Then Continue For
            Dim key As String = line.Substring(0, eq).Trim().ToUpper()
            Dim value As String = line.Substring(eq + 1).Trim()
            If key = "PN" Then
                If part IsNot Nothing Then Exit For
                If String.Equals(value, partNumber, StringComparison.OrdinalIgnoreCase) Then part = New cCatalogPart With {.PN = value}
                Continue For
            End If
            If part Is Nothing Then Continue For
            Select Case key
                Case "PD" : part.PD = value
                Case "PL" : part.PL = value
                Case "WT" : part.WT = value
                Case "PZ" : part.PZ = value
                Case "IM" : part.IM = value
                Case "CG" : part.CG = value
                Case "VO" : part.VO = value
                Case "G" : part.Groups.Add(New cOptionGroup With {.Name = value})
                Case "ON"
                    opt = New cCatalogOption With {.Code = value, .Group = part.Groups(part.Groups.Count - 1).Name}
                    part.Groups(part.Groups.Count - 1).Options.Add(opt)
                Case "OD" : opt.Description = value
                Case "OL" : opt.Price = value
            End Select
        Next
        Return part
    End Function

End Class
