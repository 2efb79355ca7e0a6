''' <summary>
''' The print preview of cPanelTypePreview: one page a panel type, a Print button that sends the
''' pages to a printer, and on close [Print] PrintClosed=True in the builder's INI.
''' </summary>
Public Class frmPrintPreview
    Inherits Form

    ''' <summary>The text drawn on each page, in drawing order.</summary>
    Public ReadOnly PageText As New List(Of List(Of String))
    Private ReadOnly pages As New List(Of Bitmap)
    Private ReadOnly iniPath As String
    Private WithEvents document As New PrintDocument
    Private printedPage As Integer

    Friend Sub New(ByVal source As cPanelTypePreview, ByVal pageCount As Integer, ByVal icon As Icon, ByVal iniPath As String, ByVal landscape As Boolean)
        Me.iniPath = iniPath
        Text = "Panel Type Print Preview"
        If icon IsNot Nothing Then Me.Icon = icon
        ClientSize = New Size(560, 720)
        StartPosition = FormStartPosition.CenterScreen
        document.DefaultPageSettings.Landscape = landscape
        Dim view As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .BackColor = Color.DimGray}
        ' Each page is drawn once, at 200 dots an inch, and both shown and printed as that picture.
        For i As Integer = 0 To pageCount - 1
            Dim page As New Bitmap(1700, 2200)
            page.SetResolution(200, 200)
            Dim drawn As New List(Of String)
            Using g As Graphics = Graphics.FromImage(page)
                g.Clear(Color.White)
                g.ScaleTransform(2, 2)
                source.DrawPage(g, i, pageCount, drawn)
            End Using
            PageText.Add(drawn)
            pages.Add(page)
            view.Controls.Add(New PictureBox With {.Image = page, .SizeMode = PictureBoxSizeMode.Zoom, .Size = New Size(510, 660), .Margin = New Padding(10)})
        Next
        Dim tools As New ToolStrip
        tools.Items.Add("Print", Nothing, AddressOf PrintPages)
        tools.Items.Add("Close", Nothing, Sub() Close())
        tools.Items.Add(New ToolStripLabel(pageCount & " page(s)"))
        Controls.AddRange({view, tools})
    End Sub

    ''' <summary>Lets the user pick a printer and prints every page.</summary>
    Private Sub PrintPages(ByVal sender As Object, ByVal e As EventArgs)
        If PrinterSettings.InstalledPrinters.Count = 0 Then
            MsgBox("No printer is installed.", MsgBoxStyle.Exclamation, Text)
            Exit Sub
        End If
        Using dlg As New PrintDialog With {.Document = document}
            If dlg.ShowDialog(Me) = DialogResult.OK Then document.Print()
        End Using
    End Sub

    Private Sub document_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles document.BeginPrint
        printedPage = 0
    End Sub

    Private Sub document_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles document.PrintPage
        Dim scale As Double = Math.Min(e.PageBounds.Width / 850, e.PageBounds.Height / 1100)
        e.Graphics.DrawImage(pages(printedPage), 0, 0, CInt(850 * scale), CInt(1100 * scale))
        printedPage += 1
        e.HasMorePages = printedPage < pages.Count
    End Sub

    Private Sub frmPrintPreview_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Dim cmm As New PBComm.cComm
        cmm.INI_Write("Print", "PrintClosed", "True", iniPath)
    End Sub

End Class
