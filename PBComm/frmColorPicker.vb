''' <summary>
''' The colour picker: the colour it started from, the new colour, the ten palette colours with
''' their labels (a click picks one, a right-click changes it), another colour from the standard
''' colour dialog, OK and Cancel. The palette arrays given (1 to 10) are changed in place.
''' </summary>
Friend Class frmColorPicker
    Inherits Form

    ''' <summary>
    ''' The caller's array itself is kept, not a copy, so a colour changed by right-click is written
    ''' back into it and stays changed even if the dialog is then cancelled. Entries 1 to 10 are
    ''' read, so the array needs an upper bound of at least 10.
    ''' </summary>
    Private ReadOnly palette() As Color
    ''' <summary>
    ''' Kept as a field so that Choose can repaint the "New" swatch. The "Current" swatch is an
    ''' unnamed panel that never changes.
    ''' </summary>
    Private ReadOnly pnlNew As New Panel
    Private _ChosenColor As Color

    Public ReadOnly Property ChosenColor() As Color
        Get
            Return _ChosenColor
        End Get
    End Property

    Public Sub New(ByVal current As Color, ByVal paletteColors() As Color, ByVal paletteLabels() As String)
        palette = paletteColors
        Text = "  Color Picker"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        MinimizeBox = False
        MaximizeBox = False
        cPanelBuilder.ApplyIcon(Me)
        AddSwatch("Current", current, 10, New Panel)
        AddSwatch("New", current, 90, pnlNew)
        ' Starting from the current colour means OK without any pick hands back the colour the
        ' dialog began with.
        _ChosenColor = current
        For i As Integer = 1 To 10
            Dim btn As New Button
            ' The buttons sit in two rows of five. For example, i = 7 gives column (6 Mod 5) = 1,
            ' so x = 76, and row 6 \ 5 = 1, so y = 130.
            btn.SetBounds(10 + ((i - 1) Mod 5) * 66, 80 + ((i - 1) \ 5) * 50, 60, 44)
            btn.FlatStyle = FlatStyle.Flat
            btn.BackColor = palette(i)
            btn.Text = paletteLabels(i)
            btn.TextAlign = ContentAlignment.BottomCenter
            ' The palette index rides in Tag so that one shared handler knows which entry was
            ' clicked.
            btn.Tag = i
            AddHandler btn.MouseUp, AddressOf Swatch_MouseUp
            Controls.Add(btn)
        Next
        Dim hint As New Label
        hint.Text = "Click a colour to choose it, right-click it to change it."
        hint.SetBounds(10, 182, 330, 18)
        Dim other As New Button
        other.Text = "Other Color..."
        other.SetBounds(10, 206, 100, 25)
        AddHandler other.Click, AddressOf Other_Click
        Dim ok As New Button
        ok.Text = "OK"
        ok.DialogResult = DialogResult.OK
        ok.SetBounds(184, 206, 75, 25)
        Dim cancel As New Button
        cancel.Text = "Cancel"
        cancel.DialogResult = DialogResult.Cancel
        cancel.SetBounds(265, 206, 75, 25)
        Controls.AddRange(New Control() {hint, other, ok, cancel})
        AcceptButton = ok
        CancelButton = cancel
        ClientSize = New Size(350, 241)
    End Sub

    Private Sub AddSwatch(ByVal caption As String, ByVal c As Color, ByVal left As Integer, ByVal swatch As Panel)
        Dim lbl As New Label
        lbl.Text = caption
        lbl.SetBounds(left, 8, 70, 16)
        swatch.SetBounds(left, 26, 70, 40)
        swatch.BorderStyle = BorderStyle.FixedSingle
        swatch.BackColor = c
        Controls.AddRange(New Control() {lbl, swatch})
    End Sub

    Private Sub Choose(ByVal c As Color)
        _ChosenColor = c
        pnlNew.BackColor = c
    End Sub

    ''' <summary>
    ''' Returns False when the colour dialog is cancelled and leaves result untouched, so callers
    ''' keep their colour.
    ''' </summary>
    Private Function AskColor(ByVal start As Color, ByRef result As Color) As Boolean
        Using dlg As New ColorDialog
            dlg.Color = start
            dlg.FullOpen = True
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Return False
            result = dlg.Color
            Return True
        End Using
    End Function

    Private Sub Swatch_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
        Dim btn As Button = DirectCast(sender, Button)
        Dim i As Integer = CInt(btn.Tag)
        ' A right-click first edits the entry, starting from its present colour. Cancelling there
        ' exits without choosing anything. Any other button skips straight to Choose.
        If e.Button = MouseButtons.Right Then
            Dim c As Color
            If Not AskColor(palette(i), c) Then Exit Sub
            palette(i) = c
            btn.BackColor = c
        End If
        Choose(palette(i))
    End Sub

    Private Sub Other_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim c As Color
        ' Unlike a right-click, this never touches the palette.
        If AskColor(_ChosenColor, c) Then Choose(c)
    End Sub

End Class
