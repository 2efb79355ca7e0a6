''' <summary>
''' Runs the outside catalog reader for a part: the builders write the options already chosen to a
''' Y file, the reader shows the part's option groups and leaves the part and the chosen options
''' in the X file (PN= PD= PL= ... G0= PO= OG= ON= OD= OL=); an empty X file means cancelled.
''' </summary>
Public Class cCatalogReader

    ''' <summary>Writes the option codes (spaces already turned into character 160) to the Y file.</summary>
    Public Shared Sub WriteOptionToTempFile(ByVal options As String, ByVal yFile As String)
        File.WriteAllText(yFile, options)
    End Sub

    ''' <summary>
    ''' The reader program: key "Catalog Reader" in the catalog code's section of BuildPNL.ini in
    ''' the Windows folder, else CatalogReader.exe beside this library.
    ''' </summary>
    Friend Shared Function ReaderPath(ByVal catalogCode As String) As String
        Dim setting As String = New cComm().INI_Read(catalogCode, "Catalog Reader", Environ("WINDIR") & "\BuildPNL.ini", "")
        If setting <> "" Then Return setting
        Return Path.Combine(Path.GetDirectoryName(New Uri(GetType(cCatalogReader).Assembly.CodeBase).LocalPath), "CatalogReader.exe")
    End Function

    ''' <summary>
    ''' Runs the reader for the part and waits until it has closed. The caller's windows go on
    ''' taking their messages meanwhile: under Mono a menu item's Click runs before its menu closes,
    ''' and a menu left open keeps the mouse from the reader's window.
    ''' </summary>
    Public Shared Sub GetCatalogReader(ByVal catalogCode As String, ByVal partNumber As String, ByVal xFile As String, ByVal yFile As String, ByVal insideProjectSpec As Boolean)
        Dim reader As String = ReaderPath(catalogCode)
        If Not File.Exists(reader) Then
            MsgBox("The catalog reader " & reader & " was not found.", MsgBoxStyle.Exclamation, "Catalog Reader")
            Exit Sub
        End If
        Dim args As String = """" & String.Join(""" """, {catalogCode, partNumber, xFile, yFile}) & """"
        Using p As Process = Process.Start(New ProcessStartInfo(reader, args) With {.UseShellExecute = False})
            Do Until p.WaitForExit(50)
                Application.DoEvents()
            Loop
        End Using
    End Sub

End Class
