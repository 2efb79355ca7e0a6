''' <summary>
''' The product picture as a splash at start (no border, closes itself after a moment or on a
''' click), or as the About box with the version and copyright text and an OK button.
''' </summary>
Friend Class frmSplash
    Inherits Form

    ''' <summary>
    ''' WithEvents lets the Handles clause hook up the Tick handler. In About mode the timer is
    ''' never created and stays Nothing.
    ''' </summary>
    Private WithEvents tmrClose As Timer

    Public Sub New(ByVal about As Boolean, ByVal bmp As Bitmap, ByVal version As String, ByVal copyright As String)
        Dim pic As New PictureBox
        pic.Image = bmp
        pic.SizeMode = PictureBoxSizeMode.AutoSize
        ' AutoSize fits the box to the bitmap, so with no bitmap a fixed 400 x 250 box gives the
        ' layout a size to build on.
        If bmp Is Nothing Then pic.Size = New Size(400, 250)
        pic.Location = New Point(0, 0)
        pic.BorderStyle = BorderStyle.FixedSingle
        Controls.Add(pic)
        StartPosition = FormStartPosition.CenterScreen
        ShowInTaskbar = False
        BackColor = Color.White
        cPanelBuilder.ApplyIcon(Me)
        If about Then
            Text = "  About"
            FormBorderStyle = FormBorderStyle.FixedDialog
            MinimizeBox = False
            MaximizeBox = False
            Dim lbl As New Label
            lbl.Text = version & vbCrLf & copyright
            ' The label spans the wider of the picture and 300, less 20 for margins. For example,
            ' a 250-wide picture gives a 280-wide label, and the OK button is right-aligned under
            ' it.
            lbl.SetBounds(10, pic.Bottom + 10, Math.Max(pic.Width, 300) - 20, 40)
            Dim ok As New Button
            ok.Text = "OK"
            ok.DialogResult = DialogResult.OK
            ok.SetBounds(lbl.Right - 75, lbl.Bottom + 5, 75, 25)
            Controls.AddRange(New Control() {lbl, ok})
            AcceptButton = ok
            ' OK is also the cancel button, so Esc closes the About box too.
            CancelButton = ok
            ClientSize = New Size(Math.Max(pic.Width, 300), ok.Bottom + 10)
        Else
            FormBorderStyle = FormBorderStyle.None
            TopMost = True
            ClientSize = pic.Size
            AddHandler pic.Click, AddressOf SplashClick
            tmrClose = New Timer
            tmrClose.Interval = 2500
            tmrClose.Start()
        End If
    End Sub

    Private Sub SplashClick(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub tmrClose_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrClose.Tick
        ' Stopping the timer first means the tick fires Close only once.
        tmrClose.Stop()
        Close()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The timer is not one of the form's controls, so it is disposed here by hand.
        If disposing AndAlso tmrClose IsNot Nothing Then tmrClose.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
