''' <summary>Checks the screen's size: the builders' windows need at least 1024 x 768 pixels.</summary>
Public Class cResolution

    Private Const MinimumWidth As Integer = 1024
    Private Const MinimumHeight As Integer = 768

    ''' <summary>True, after telling the user, when the screen is smaller than 1024 x 768.</summary>
    Public ReadOnly Property CheckScreenResolution() As Boolean
        Get
            Dim screenSize As Size = Screen.PrimaryScreen.Bounds.Size
            If screenSize.Width >= MinimumWidth AndAlso screenSize.Height >= MinimumHeight Then Return False
            MsgBox("The screen resolution is " & screenSize.Width & " x " & screenSize.Height & "." & vbCr _
                   & "Please set it to at least " & MinimumWidth & " x " & MinimumHeight & " and start again.", MsgBoxStyle.Exclamation, "  Screen Resolution")
            Return True
        End Get
    End Property

End Class
