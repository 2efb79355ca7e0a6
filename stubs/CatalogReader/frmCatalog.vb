' Stand-in of the outside catalog reader: its one window. See Program.vb.

''' <summary>Shows one part and one list a option group; OK writes the X file.</summary>
Public Class frmCatalog
    Inherits Form

    Private ReadOnly part As cCatalogPart
    Private ReadOnly xFile As String
    Private ReadOnly lists As New List(Of ComboBox)
    Public WithEvents btnOK As New Button With {.Text = "OK"}
    Public WithEvents btnCancel As New Button With {.Text = "Cancel"}

    Public Sub New(ByVal catalogCode As String, ByVal partNumber As String, ByVal part As cCatalogPart, ByVal codes() As String, ByVal xFile As String)
        Me.part = part
        Me.xFile = xFile
        Text = "Catalog " & catalogCode & " - " & partNumber
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        TopMost = True
        Dim y As Integer = 10
        If part Is Nothing Then
            AddLabel("Part number " & partNumber & " is not in catalog " & catalogCode & ".", y)
            btnOK.Enabled = False
        Else
            AddLabel(part.PN & "   " & part.PD, y)
            AddLabel("List price " & part.PL & "   Weight " & part.WT & "   Size " & part.PZ, y)
            Dim chosen() As cCatalogOption = part.MatchOptions(codes)
            For Each grp As cOptionGroup In part.Groups
                AddLabel(grp.Name, y)
                Dim list As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Left = 20, .Top = y, .Width = 440}
                list.Items.Add("?? (choose an option)")
                For Each opt As cCatalogOption In grp.Options
                    list.Items.Add(opt.Code & " - " & opt.Description & "   " & opt.Price)
                Next
                list.SelectedIndex = 0
                For Each opt As cCatalogOption In chosen
                    If opt IsNot Nothing AndAlso grp.Options.Contains(opt) Then list.SelectedIndex = grp.Options.IndexOf(opt) + 1
                Next
                Controls.Add(list)
                lists.Add(list)
                y += 30
            Next
        End If
        btnOK.SetBounds(300, y + 10, 75, 25)
        btnCancel.SetBounds(385, y + 10, 75, 25)
        Controls.AddRange({btnOK, btnCancel})
        AcceptButton = btnOK
        CancelButton = btnCancel
        ClientSize = New Size(480, y + 45)
    End Sub

    Private Sub AddLabel(ByVal text As String, ByRef y As Integer)
        Controls.Add(New Label With {.Text = text, .Left = 10, .Top = y, .AutoSize = True})
        y += 22
    End Sub

    ''' <summary>Writes the part and, per group, the chosen option ("??" where none is).</summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        Dim lines As New List(Of String) From {"PN=" & part.PN, "PD=" & part.PD, "PL=" & part.PL, "WT=" & part.WT,
            "PZ=" & part.PZ, "IM=" & part.IM, "CG=" & part.CG, "VO=" & part.VO}
        For g As Integer = 0 To part.Groups.Count - 1
            Dim pick As Integer = lists(g).SelectedIndex
            Dim opt As cCatalogOption = If(pick > 0, part.Groups(g).Options(pick - 1), New cCatalogOption With {.Code = "??"})
            lines.AddRange({"G" & g & "=" & part.Groups(g).Name, "PO=" & pick, "OG=" & part.Groups(g).Name,
                "ON=" & opt.Code, "OD=" & opt.Description, "OL=" & opt.Price})
        Next
        File.WriteAllLines(xFile, lines)
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub

End Class
