''' <summary>
''' A title bar that holds other controls: its caption drawn on a gradient from the active caption
''' colour to the gradient active caption colour.
''' </summary>
Public Class ctlGradientBar
    Inherits UserControl

    Private _Caption As String = ""

    Public Sub New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
    End Sub

    Public Property Caption() As String
        Get
            Return _Caption
        End Get
        Set(ByVal value As String)
            _Caption = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        If Width < 1 Or Height < 1 Then Exit Sub
        Using brush As New LinearGradientBrush(ClientRectangle, SystemColors.ActiveCaption, SystemColors.GradientActiveCaption, LinearGradientMode.Horizontal)
            e.Graphics.FillRectangle(brush, ClientRectangle)
        End Using
        Using f As New Font(Font, FontStyle.Bold)
            e.Graphics.DrawString(_Caption, f, Brushes.White, 2, Math.Max(0, (Height - f.Height) \ 2))
        End Using
    End Sub

End Class
