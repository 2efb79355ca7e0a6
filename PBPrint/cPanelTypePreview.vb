''' <summary>
''' Prints and previews saved panel types: DoPrint lets the user pick the project's saved types,
''' LoadPrintPreview shows one page per type drawn from what the builder passes, with a way to
''' print them, and tells the builder through the INI ([Print] PrintClosed=True) when it closes.
''' </summary>
Public Class cPanelTypePreview

    ''' <summary>The last index of SelectedTypesToPrint.</summary>
    Public TotalPanelTypeToPrint As Integer
    ''' <summary>One entry a saved type of the project: its .pty file name when chosen, else Nothing.</summary>
    Public SelectedTypesToPrint() As String

    Private typeBitmaps() As Bitmap
    Private labelsTop(), labels() As String
    Private typeFiles() As String
    Private fabricLegend(,) As String
    Private pictureSize As Size
    Private surface As Bitmap
    Private notes(,) As String
    Private textFont As Font
    Private descriptions() As String
    Private optionPreview() As PBComm.cPanelBuilder.PanelOptionPreviewType

    ''' <summary>
    ''' Lets the user check the saved types (*.pty) of the project to print. Returns how many were
    ''' checked, or -1 when none was or the user cancelled.
    ''' </summary>
    Public Function DoPrint(ByVal projectPath As String, ByVal icon As Icon) As Integer
        Dim names() As String = Directory.GetFiles(projectPath, "*.pty").Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f).ToArray()
        Using dlg As New Form With {.Text = "Print Panel Types", .Icon = icon, .FormBorderStyle = FormBorderStyle.FixedDialog,
                .StartPosition = FormStartPosition.CenterScreen, .ClientSize = New Size(300, 330), .MinimizeBox = False, .MaximizeBox = False}
            Dim list As New CheckedListBox With {.CheckOnClick = True, .Bounds = New Rectangle(10, 10, 280, 270)}
            list.Items.AddRange(names)
            Dim ok As New Button With {.Text = "Print", .DialogResult = DialogResult.OK, .Bounds = New Rectangle(130, 292, 75, 25)}
            Dim cancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel, .Bounds = New Rectangle(215, 292, 75, 25)}
            dlg.Controls.AddRange({list, ok, cancel})
            dlg.AcceptButton = ok
            dlg.CancelButton = cancel
            If dlg.ShowDialog() <> DialogResult.OK OrElse list.CheckedIndices.Count = 0 Then Return -1
            TotalPanelTypeToPrint = names.Length - 1
            ReDim SelectedTypesToPrint(TotalPanelTypeToPrint)
            For Each i As Integer In list.CheckedIndices
                SelectedTypesToPrint(i) = names(i)
            Next
            Return list.CheckedIndices.Count
        End Using
    End Function

    ''' <summary>
    ''' Shows the print preview of typeCount types, page i drawn from entry i of the arrays: the
    ''' captured picture fitted in pictureWidth x pictureHeight (hundredths of an inch), the colour
    ''' labels (";" between types, "bottom|top" and "," within one, placed at the positions of
    ''' colorTextTop), the fabric legend, the notes, the description and the option table, in text
    ''' of fontSize points. When the window closes it writes [Print] PrintClosed=True to iniPath.
    ''' </summary>
    Public Function LoadPrintPreview(ByVal typeBitmaps() As Bitmap, ByVal colorTextTop As String, ByVal colorText As String, _
            ByVal typeFiles() As String, ByVal fabricLegend(,) As String, ByVal pictureWidth As Integer, ByVal surface As Bitmap, _
            ByVal notes(,) As String, ByVal fontSize As Integer, ByVal typeCount As Integer, ByVal descriptions() As String, _
            ByVal optionPreview() As PBComm.cPanelBuilder.PanelOptionPreviewType, ByVal icon As Icon, ByVal iniPath As String, _
            ByVal insideProjectSpec As Boolean, ByVal pictureHeight As Integer, ByVal landscape As Boolean) As Boolean
        Me.typeBitmaps = typeBitmaps
        Me.labelsTop = If(colorTextTop, "").Split(";"c)
        Me.labels = If(colorText, "").Split(";"c)
        Me.typeFiles = typeFiles
        Me.fabricLegend = fabricLegend
        Me.pictureSize = New Size(pictureWidth, pictureHeight)
        Me.surface = surface
        Me.notes = notes
        Me.textFont = New Font(FontFamily.GenericSansSerif, fontSize)
        Me.descriptions = descriptions
        Me.optionPreview = optionPreview
        Dim preview As New frmPrintPreview(Me, typeCount, icon, iniPath, landscape)
        preview.Show()
        Return True
    End Function

    ''' <summary>Draws page i (0-based) in hundredths of an inch and lists the text it draws.</summary>
    Friend Sub DrawPage(ByVal g As Graphics, ByVal i As Integer, ByVal pageCount As Integer, ByVal drawn As List(Of String))
        Dim bold As New Font(textFont, FontStyle.Bold)
        Dim lineHeight As Integer = CInt(textFont.GetHeight(g)) + 2
        Dim y As Integer = 50
        Dim typeName As String = Item(typeFiles, i)
        typeName = typeName.Substring(typeName.LastIndexOfAny({"\"c, "/"c}) + 1)
        If typeName.Contains(".") Then typeName = typeName.Substring(0, typeName.LastIndexOf("."c))
        DrawText(g, "Panel Type: " & typeName, New Font(textFont.FontFamily, textFont.Size + 4, FontStyle.Bold), 50, y, drawn)
        y += lineHeight * 2
        DrawText(g, Item(descriptions, i), bold, 50, y, drawn)
        y += lineHeight + 10

        ' The picture, fitted in its box, with the tile labels beside it: bottom ones left, top
        ' ones right, at the tile positions scaled like the picture.
        Dim picture As Bitmap = If(typeBitmaps IsNot Nothing AndAlso i <= typeBitmaps.GetUpperBound(0), typeBitmaps(i), Nothing)
        Dim scale As Double = 1
        Dim box As New Rectangle(90, y, pictureSize.Width - 80, pictureSize.Height)
        If picture IsNot Nothing Then
            scale = Math.Min(box.Width / picture.Width, box.Height / picture.Height)
            g.DrawImage(picture, box.X, box.Y, CInt(picture.Width * scale), CInt(picture.Height * scale))
        End If
        g.DrawRectangle(Pens.Gray, box)
        Dim sides() As String = Item(labels, i).Split("|"c)
        Dim places() As String = Item(labelsTop, i).Split("|"c)
        For s As Integer = 0 To Math.Min(sides.Length, places.Length) - 1
            Dim names() As String = sides(s).Split(","c)
            Dim tops() As String = places(s).Split(","c)
            For n As Integer = 0 To Math.Min(names.Length, tops.Length) - 1
                If names(n) <> "" Then DrawText(g, names(n), textFont, If(s = 0, 50, box.Right + 10), y + CInt(Val(tops(n)) * scale), drawn)
            Next
        Next
        y = box.Bottom + 15

        ' The fabric legend (a "," starts its second line) and the notes.
        If surface IsNot Nothing Then g.DrawImage(surface, 50, y, lineHeight * 2, lineHeight * 2)
        Dim legend As New List(Of String)
        If fabricLegend IsNot Nothing AndAlso i <= fabricLegend.GetUpperBound(0) Then
            For c As Integer = 0 To fabricLegend.GetUpperBound(1)
                If fabricLegend(i, c) <> "" AndAlso Not legend.Contains(fabricLegend(i, c)) Then legend.Add(fabricLegend(i, c))
            Next
        End If
        For Each entry As String In legend
            For Each part As String In entry.Split(","c)
                DrawText(g, part, textFont, 50 + lineHeight * 2 + 10, y, drawn)
                y += lineHeight
            Next
        Next
        y = Math.Max(y, box.Bottom + 15 + lineHeight * 2) + 10
        If notes IsNot Nothing AndAlso i <= notes.GetUpperBound(0) Then
            For n As Integer = 0 To notes.GetUpperBound(1)
                If notes(i, n) <> "" Then
                    DrawText(g, notes(i, n), textFont, 50, y, drawn)
                    y += lineHeight
                End If
            Next
        End If
        y += 10

        ' The option table: one row an item, its codes and descriptions one line each.
        Dim columns() As Integer = {50, 200, 250, 350, 700}
        Dim heads() As String = {"Part Number", "Side", "Option", "Description", "List"}
        For c As Integer = 0 To heads.Length - 1
            DrawText(g, heads(c), bold, columns(c), y, drawn)
        Next
        y += lineHeight
        g.DrawLine(Pens.Black, 50, y, 800, y)
        If optionPreview IsNot Nothing AndAlso i <= optionPreview.GetUpperBound(0) Then
            With optionPreview(i)
                For r As Integer = 0 To .ItemCount
                    Dim cells() As String = {Item(.PN, r), Item(.Side, r), Item(.OC, r), Item(.OD, r), Item(.UL, r)}
                    Dim rowLines As Integer = 1
                    For c As Integer = 0 To cells.Length - 1
                        Dim cellLines() As String = cells(c).Split({Environment.NewLine}, StringSplitOptions.None)
                        For n As Integer = 0 To cellLines.Length - 1
                            If cellLines(n).Trim <> "" Then DrawText(g, cellLines(n), textFont, columns(c), y + n * lineHeight, drawn)
                        Next
                        rowLines = Math.Max(rowLines, cellLines.Length)
                    Next
                    y += rowLines * lineHeight
                Next
            End With
        End If
        DrawText(g, "Page " & (i + 1) & " of " & pageCount, textFont, 700, 1040, drawn)
    End Sub

    Private Shared Sub DrawText(ByVal g As Graphics, ByVal text As String, ByVal font As Font, ByVal x As Integer, ByVal y As Integer, ByVal drawn As List(Of String))
        g.DrawString(text, font, Brushes.Black, x, y)
        drawn.Add(text)
    End Sub

    ''' <summary>Entry i of an array the caller may have left short or unset; "" then.</summary>
    Private Shared Function Item(ByVal values() As String, ByVal i As Integer) As String
        If values Is Nothing OrElse i > values.GetUpperBound(0) OrElse values(i) Is Nothing Then Return ""
        Return values(i)
    End Function

End Class
