''' <summary>
''' Filler Panel Gap: the depth of the gap that the two back-to-back filler panels close. The
''' choice is written to both cFillerPanel(0) and cFillerPanel(1) when the dialog closes.
''' </summary>
Public Class frmFillerPanelOption

    Private Sub frmFillerPanelOption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case cFillerPanel(0).Gap
            Case FillerPanel.FillerPanelDepth.Gap28
                optGap28.Checked = True
            Case FillerPanel.FillerPanelDepth.Gap51
                optGap51.Checked = True
            Case Else
                optGap15.Checked = True
        End Select
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub frmFillerPanelOption_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim gap As FillerPanel.FillerPanelDepth = FillerPanel.FillerPanelDepth.Gap15
        If optGap28.Checked Then gap = FillerPanel.FillerPanelDepth.Gap28
        If optGap51.Checked Then gap = FillerPanel.FillerPanelDepth.Gap51
        If cFillerPanel(0).Gap <> gap Then typeChanged = True
        cFillerPanel(0).Gap = gap
        cFillerPanel(1).Gap = gap
    End Sub
End Class
