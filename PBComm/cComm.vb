''' <summary>
''' The builders' common helpers: INI text files (the product INI and the .pty files), tolerant
''' conversions of the text read from them, the deletion of a panel type's files, the panel-type
''' list, tooltips, bitmaps, and the splash, About and project-path windows.
''' </summary>
Public Class cComm

    Private _ReplaceExistingFile As Boolean

    ''' <summary>Set when a save may overwrite the type's files without asking.</summary>
    Public Property ReplaceExistingFile() As Boolean
        Get
            Return _ReplaceExistingFile
        End Get
        Set(ByVal value As Boolean)
            _ReplaceExistingFile = value
        End Set
    End Property

#Region "INI files"

    ''' <summary>The full path of a product's INI file in the user's settings folder
    ''' (ApplicationData\PanelBuilder\name.ini).</summary>
    Public Function iniPath(ByVal iniFileName As String) As String
        Return Path.Combine(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "PanelBuilder"), iniFileName & ".ini")
    End Function

    ''' <summary>Reads a key of an INI file; sections and keys match whatever their case. A
    ''' missing file, section or key gives the default.</summary>
    Public Function INI_Read(ByVal section As String, ByVal key As String, ByVal file As String, Optional ByVal [default] As String = "") As String
        Dim inSection As Boolean = False
        For Each line As String In ReadIniLines(file)
            Dim name As String = Nothing
            If IsSectionLine(line, name) Then
                inSection = String.Equals(name, section, StringComparison.OrdinalIgnoreCase)
            ElseIf inSection AndAlso IsKeyLine(line, key) Then
                Dim value As String = line.Substring(line.IndexOf("="c) + 1).Trim
                If value.Length >= 2 AndAlso value.StartsWith("""") AndAlso value.EndsWith("""") Then value = value.Substring(1, value.Length - 2)
                Return value
            End If
        Next
        If [default] Is Nothing Then Return ""
        Return [default]
    End Function

    ''' <summary>Writes a key of an INI file. The file, its folder and the section are created
    ''' when missing; every other line of the file stays as it was.</summary>
    Public Sub INI_Write(ByVal section As String, ByVal key As String, ByVal value As String, ByVal file As String)
        Dim lines As List(Of String) = ReadIniLines(file)
        Dim newLine As String = key & "=" & value
        Dim sectionAt As Integer = -1
        Dim lastInSection As Integer = -1
        For i As Integer = 0 To lines.Count - 1
            Dim name As String = Nothing
            If IsSectionLine(lines(i), name) Then
                If sectionAt >= 0 Then Exit For
                If String.Equals(name, section, StringComparison.OrdinalIgnoreCase) Then
                    sectionAt = i
                    lastInSection = i
                End If
            ElseIf sectionAt >= 0 Then
                If IsKeyLine(lines(i), key) Then
                    lines(i) = newLine
                    WriteIniLines(file, lines)
                    Exit Sub
                End If
                If lines(i).Trim <> "" Then lastInSection = i
            End If
        Next
        If sectionAt >= 0 Then
            lines.Insert(lastInSection + 1, newLine)
        Else
            If lines.Count > 0 AndAlso lines(lines.Count - 1).Trim <> "" Then lines.Add("")
            lines.Add("[" & section & "]")
            lines.Add(newLine)
        End If
        WriteIniLines(file, lines)
    End Sub

    Private Shared Function ReadIniLines(ByVal file As String) As List(Of String)
        Dim lines As New List(Of String)
        If Not System.IO.File.Exists(file) Then Return lines
        ' Shared, so that a file that another window is writing can still be read.
        Using reader As New StreamReader(New FileStream(file, FileMode.Open, FileAccess.Read, FileShare.ReadWrite), System.Text.Encoding.Default)
            Do While reader.Peek >= 0
                lines.Add(reader.ReadLine)
            Loop
        End Using
        Return lines
    End Function

    Private Shared Sub WriteIniLines(ByVal file As String, ByVal lines As List(Of String))
        Dim folder As String = Path.GetDirectoryName(Path.GetFullPath(file))
        If Not Directory.Exists(folder) Then Directory.CreateDirectory(folder)
        System.IO.File.WriteAllText(file, String.Join(vbCrLf, lines.ToArray) & vbCrLf, System.Text.Encoding.Default)
    End Sub

    Private Shared Function IsSectionLine(ByVal line As String, ByRef name As String) As Boolean
        Dim t As String = line.Trim
        If Not t.StartsWith("[") OrElse t.IndexOf("]"c) < 0 Then Return False
        name = t.Substring(1, t.IndexOf("]"c) - 1).Trim
        Return True
    End Function

    Private Shared Function IsKeyLine(ByVal line As String, ByVal key As String) As Boolean
        Dim at As Integer = line.IndexOf("="c)
        Return at > 0 AndAlso String.Equals(line.Substring(0, at).Trim, key.Trim, StringComparison.OrdinalIgnoreCase)
    End Function

#End Region

#Region "Conversions"

    ''' <summary>The number in the text; "", Nothing and text that is no number give 0.</summary>
    Public Function ConvertStrToDbl(ByVal value As String) As Double
        Dim result As Double
        If value Is Nothing OrElse Not Double.TryParse(value.Trim, Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, result) Then Return 0
        Return result
    End Function

    ''' <summary>The whole number in the text (rounded); "", Nothing and bad text give 0.</summary>
    Public Function ConvertStrToInt(ByVal value As String) As Integer
        Return CInt(Math.Round(ConvertStrToDbl(value)))
    End Function

    ''' <summary>"True"/"False" in any case, or a number (not 0 is True); anything else is False.</summary>
    Public Function ConvertStrToBool(ByVal value As String) As Boolean
        Dim result As Boolean
        If value IsNot Nothing AndAlso Boolean.TryParse(value.Trim, result) Then Return result
        Return ConvertStrToDbl(value) <> 0
    End Function

    ''' <summary>The last character of the text, "" for none.</summary>
    Public Function LastChar(ByVal value As String) As String
        If String.IsNullOrEmpty(value) Then Return ""
        Return value.Substring(value.Length - 1)
    End Function

#End Region

#Region "Panel type files"

    ''' <summary>Asks what to do with a type that is already saved. Yes replaces it
    ''' (ReplaceExistingFile set), No saves it under another name (ReplaceExistingFile cleared);
    ''' both return True. Cancel returns False.</summary>
    Public Function ConfirmFileOverwrite(ByVal typeName As String, ByVal title As String) As Boolean
        Select Case MsgBox("The panel type """ & typeName & """ already exists." & vbCr & vbCr _
                           & "Yes: replace it." & vbCr & "No: save it under another name." & vbCr & "Cancel: do not save.", _
                           MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel, title)
            Case MsgBoxResult.Yes
                ReplaceExistingFile = True
                Return True
            Case MsgBoxResult.No
                ReplaceExistingFile = False
                Return True
            Case Else
                Return False
        End Select
    End Function

    ''' <summary>Deletes a type's files: its .pty in the project folder, its .msb in the 3D-symbol
    ''' folder, and its .sif files (the type's name, with a width or none in front) and .Jpeg
    ''' picture in the SIF folder.</summary>
    Public Sub DeleteFiles(ByVal typeName As String, ByVal projectPath As String, ByVal sym3DPath As String, ByVal sifPath As String)
        DeleteWhere(projectPath, Function(f) String.Equals(f, typeName & ".pty", StringComparison.OrdinalIgnoreCase))
        DeleteWhere(sym3DPath, Function(f) String.Equals(f, typeName & ".msb", StringComparison.OrdinalIgnoreCase))
        DeleteWhere(sifPath, Function(f) String.Equals(f, typeName & ".Jpeg", StringComparison.OrdinalIgnoreCase) _
            OrElse (f.Length >= typeName.Length + 4 AndAlso f.EndsWith(typeName & ".sif", StringComparison.OrdinalIgnoreCase) _
                    AndAlso f.Substring(0, f.Length - typeName.Length - 4).All(AddressOf Char.IsDigit)))
    End Sub

    Private Shared Sub DeleteWhere(ByVal folder As String, ByVal fits As Func(Of String, Boolean))
        If String.IsNullOrEmpty(folder) OrElse Not Directory.Exists(folder) Then Exit Sub
        For Each file As String In Directory.GetFiles(folder)
            If fits(Path.GetFileName(file)) Then System.IO.File.Delete(file)
        Next
    End Sub

    ''' <summary>Deletes the files of the type listed as typeFile ("name.pty"); Nothing is skipped.</summary>
    Public Sub Delete_PanelType(ByVal typeFile As String, ByVal projectPath As String, ByVal sym3DPath As String, ByVal sifPath As String)
        If String.IsNullOrEmpty(typeFile) Then Exit Sub
        DeleteFiles(Path.GetFileNameWithoutExtension(typeFile), projectPath, sym3DPath, sifPath)
    End Sub

    ''' <summary>After asking, deletes the files of the types selected in the list and removes
    ''' them from it. True when something was deleted.</summary>
    Public Function DeletPanelTypeSelected(ByVal list As ListBox, ByVal projectPath As String, ByVal sym3DPath As String, ByVal sifPath As String) As Boolean
        If list.SelectedItems.Count = 0 Then
            MsgBox("Please select the panel type(s) to delete.", MsgBoxStyle.Information, "  Delete")
            Return False
        End If
        Dim selected As New List(Of Object)
        For Each item As Object In list.SelectedItems
            selected.Add(item)
        Next
        If MsgBox("Are you sure you want to delete the panel type(s)?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "  Confirm Delete") <> MsgBoxResult.Yes Then Return False
        For Each item As Object In selected
            Delete_PanelType(CStr(item), projectPath, sym3DPath, sifPath)
            list.Items.Remove(item)
        Next
        Return True
    End Function

    ''' <summary>The same as DeletPanelTypeSelected.</summary>
    Public Function DeletSelectedType(ByVal list As ListBox, ByVal projectPath As String, ByVal sym3DPath As String, ByVal sifPath As String) As Boolean
        Return DeletPanelTypeSelected(list, projectPath, sym3DPath, sifPath)
    End Function

    ''' <summary>Selects typeName &amp; ext in the list, and nothing else.</summary>
    Public Sub HightlightPanelTypeList(ByVal list As ListBox, ByVal ext As String, ByVal typeName As String)
        list.ClearSelected()
        For i As Integer = 0 To list.Items.Count - 1
            If String.Equals(CStr(list.Items(i)), typeName & ext, StringComparison.OrdinalIgnoreCase) Then
                list.SetSelected(i, True)
                Exit Sub
            End If
        Next
    End Sub

#End Region

#Region "Display"

    ''' <summary>One line of an options tooltip: the option and its description; a header when
    ''' called with "Option", "Description". Empty when there are no options.</summary>
    Public Function OptionsOnToolTip(ByVal count As Integer, ByVal optionName As String, ByVal optionDescription As String) As String
        If count < 1 Then Return ""
        Return optionName & vbTab & optionDescription & vbCr
    End Function

    ''' <summary>A copy of the bitmap scaled by the factor in the text ("0.85").</summary>
    Public Function ResizedBitmap(ByVal scale As String, ByVal bmp As Bitmap) As Bitmap
        If bmp Is Nothing Then Return Nothing
        Dim factor As Double = ConvertStrToDbl(scale)
        Return New Bitmap(bmp, Math.Max(1, CInt(bmp.Width * factor)), Math.Max(1, CInt(bmp.Height * factor)))
    End Function

    ''' <summary>The user's temp folder, with a trailing separator.</summary>
    Public Function GetUserWinTemp() As String
        Dim folder As String = Path.GetTempPath
        If Not folder.EndsWith(Path.DirectorySeparatorChar.ToString) Then folder &= Path.DirectorySeparatorChar
        Return folder
    End Function

    ''' <summary>Shows the project's folder in a small window where it can be selected and copied.</summary>
    Public Sub ShowProjectPath(ByVal projectPath As String)
        Using frm As New Form, txt As New TextBox, ok As New Button
            frm.Text = "  Project Path"
            frm.FormBorderStyle = FormBorderStyle.FixedDialog
            frm.StartPosition = FormStartPosition.CenterScreen
            frm.MinimizeBox = False
            frm.MaximizeBox = False
            frm.ClientSize = New Size(460, 70)
            cPanelBuilder.ApplyIcon(frm)
            txt.ReadOnly = True
            txt.Text = projectPath
            txt.SetBounds(10, 10, 440, 20)
            ok.Text = "OK"
            ok.DialogResult = DialogResult.OK
            ok.SetBounds(375, 38, 75, 25)
            frm.Controls.AddRange(New Control() {txt, ok})
            frm.AcceptButton = ok
            frm.CancelButton = ok
            frm.ShowDialog()
        End Using
    End Sub

    ''' <summary>With about False, the splash at start: the product picture for a moment, then
    ''' it closes itself. With about True, the About box with the version and copyright text.</summary>
    Public Sub ShowSplash(ByVal about As Boolean, ByVal bmp As Bitmap, ByVal version As String, ByVal copyright As String)
        Dim frm As New frmSplash(about, bmp, version, copyright)
        If about Then
            frm.ShowDialog()
            frm.Dispose()
        Else
            frm.Show()
            frm.Refresh()
        End If
    End Sub

#End Region

End Class
