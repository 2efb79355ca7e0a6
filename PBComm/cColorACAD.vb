''' <summary>
''' The colours of panels and tiles, the ten-colour fabric palette, the drawing's colour numbers
''' (the CAD host's 255-colour index) and the colour picker with its results.
''' </summary>
Public Class cColorACAD

    Public ReadOnly Color_1 As Color = Color.FromArgb(153, 153, 204)
    Public ReadOnly Color_2 As Color = Color.FromArgb(204, 153, 102)
    Public ReadOnly Color_3 As Color = Color.FromArgb(102, 153, 102)
    Public ReadOnly Color_4 As Color = Color.FromArgb(153, 102, 102)
    Public ReadOnly Color_5 As Color = Color.FromArgb(102, 102, 153)
    Public ReadOnly Color_6 As Color = Color.FromArgb(204, 204, 153)
    Public ReadOnly Color_7 As Color = Color.FromArgb(153, 204, 204)
    Public ReadOnly Color_8 As Color = Color.FromArgb(204, 153, 204)
    Public ReadOnly Color_9 As Color = Color.FromArgb(102, 102, 102)
    Public ReadOnly Color_10 As Color = Color.FromArgb(51, 102, 153)

    Public ReadOnly panelColordefault As Color = Color.FromArgb(128, 128, 128)
    Public ReadOnly panelColorLaminate As Color = Color.FromArgb(222, 184, 135)
    Public ReadOnly tileColorNone As Color = Color.FromArgb(224, 224, 224)
    Public ReadOnly tileColorFabric As Color = Color_1
    Public ReadOnly tileColorGlazed As Color = Color.FromArgb(127, 255, 255)
    Public ReadOnly tileColorWood As Color = Color.FromArgb(127, 95, 0)
    Public ReadOnly tileColorWhiteboard As Color = Color.FromArgb(255, 255, 255)
    Public ReadOnly tileColorSteel As Color = Color.FromArgb(192, 192, 192)
    Public ReadOnly tileColorSpecial As Color = Color.FromArgb(255, 255, 0)
    Public ReadOnly tileColorOpen As Color = Color.FromArgb(214, 214, 214)
    Public ReadOnly tileColorPerforated As Color = Color.FromArgb(96, 96, 96)
    Public ReadOnly tileColorGrasscloth As Color = Color.FromArgb(204, 187, 136)
    Public ReadOnly tileColorLaminate As Color = panelColorLaminate

    ''' <summary>Storage fronts by material.</summary>
    Public ReadOnly colorLaminate As Color = panelColorLaminate
    Public ReadOnly colorWood As Color = tileColorWood
    Public ReadOnly colorSteel As Color = tileColorSteel

    ''' <summary>The picker's results: whether OK was pressed, the colour chosen, the colour it
    ''' started from, and the palette as the picker left it (1 to 10).</summary>
    Public OkToChangeColor As Boolean
    Public ColorToChangeTo As Color
    Public PreviouseColor As Color
    Private ReadOnly _palColor(10) As Color
    Private ReadOnly _palLabel(10) As String

    Public ReadOnly Property ColorPal_Color(ByVal index As Integer) As Color
        Get
            Return _palColor(index)
        End Get
    End Property

    Public ReadOnly Property ColorPal_Label(ByVal index As Integer) As String
        Get
            Return _palLabel(index)
        End Get
    End Property

    ''' <summary>Shows the colour picker, starting from current, with the palette given as ten
    ''' space-separated OLE colour numbers and ten space-separated labels.</summary>
    Public Sub LoadColorPicker(ByVal current As Color, ByVal oleColors As String, ByVal labels As String)
        Dim oles() As String = oleColors.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        Dim names() As String = labels.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        For i As Integer = 1 To 10
            _palColor(i) = If(i <= oles.Length, ColorTranslator.FromOle(CInt(oles(i - 1))), Color.Empty)
            _palLabel(i) = If(i <= names.Length, names(i - 1), "")
        Next
        PreviouseColor = current
        ColorToChangeTo = current
        Using frm As New frmColorPicker(current, _palColor, _palLabel)
            OkToChangeColor = (frm.ShowDialog = DialogResult.OK)
            If OkToChangeColor Then ColorToChangeTo = frm.ChosenColor
        End Using
    End Sub

    ''' <summary>The number, as three digits, of the drawing colour nearest to the colour.</summary>
    Public Function FindACAD_Color(ByVal c As Color) As String
        Dim best As Integer = 7
        Dim bestDistance As Integer = Integer.MaxValue
        For i As Integer = 1 To 255
            Dim aci As Color = AciColor(i)
            Dim distance As Integer = (CInt(aci.R) - c.R) ^ 2 + (CInt(aci.G) - c.G) ^ 2 + (CInt(aci.B) - c.B) ^ 2
            If distance < bestDistance Then
                best = i
                bestDistance = distance
            End If
        Next
        Return best.ToString("000")
    End Function

    ''' <summary>Colour i of the host's index: 1-9 the named colours, 10-249 24 hues in steps of
    ''' 15 degrees, each in five shades, full and pale, and 250-255 greys.</summary>
    Private Shared Function AciColor(ByVal i As Integer) As Color
        Select Case i
            Case 1 : Return Color.FromArgb(255, 0, 0)
            Case 2 : Return Color.FromArgb(255, 255, 0)
            Case 3 : Return Color.FromArgb(0, 255, 0)
            Case 4 : Return Color.FromArgb(0, 255, 255)
            Case 5 : Return Color.FromArgb(0, 0, 255)
            Case 6 : Return Color.FromArgb(255, 0, 255)
            Case 7 : Return Color.FromArgb(255, 255, 255)
            Case 8 : Return Color.FromArgb(128, 128, 128)
            Case 9 : Return Color.FromArgb(192, 192, 192)
            Case Is >= 250
                Dim grey As Integer = New Integer() {51, 91, 132, 173, 214, 255}(i - 250)
                Return Color.FromArgb(grey, grey, grey)
        End Select
        Dim hue As Integer = ((i \ 10) - 1) * 15
        Dim shade As Integer = i Mod 10
        Dim high As Integer = New Integer() {255, 255, 165, 165, 127, 127, 76, 76, 38, 38}(shade)
        Dim low As Integer = If(shade Mod 2 = 1, high \ 2, 0)
        Dim f As Double = (hue Mod 60) / 60
        Dim rising As Integer = CInt(low + (high - low) * f)
        Dim falling As Integer = CInt(high - (high - low) * f)
        Select Case hue \ 60
            Case 0 : Return Color.FromArgb(high, rising, low)
            Case 1 : Return Color.FromArgb(falling, high, low)
            Case 2 : Return Color.FromArgb(low, high, rising)
            Case 3 : Return Color.FromArgb(low, falling, high)
            Case 4 : Return Color.FromArgb(rising, low, high)
            Case Else : Return Color.FromArgb(high, low, falling)
        End Select
    End Function

End Class
