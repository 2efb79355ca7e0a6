''' <summary>
''' A ruler strip with an inch scale at 2 pixels an inch (half an inch a pixel), drawn over a
''' gradient. A tick every 6 in., a longer tick and the figure every 12 in.
''' </summary>
Public Class ctlRuler
    Inherits UserControl

    Public Enum enumOrientation
        Horizontal
        Vertical
    End Enum

    Private _Orientation As enumOrientation = enumOrientation.Horizontal
    Private _GradientColor1 As Color = Color.White
    Private _GradientColor2 As Color = Color.LightGray
    Private _GradientMode As LinearGradientMode = LinearGradientMode.Horizontal

    ''' <summary>
    ''' Each inch takes 2 pixels, so the 6-inch step below puts ticks 12 pixels apart.
    ''' </summary>
    Private Const PIXELS_PER_INCH As Integer = 2

    Public Sub New()
        ' ResizeRedraw repaints the whole strip on every resize, so the scale always fits the new
        ' size; AllPaintingInWmPaint with double buffering avoids flicker.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
    End Sub

    Public Property Orientation() As enumOrientation
        Get
            Return _Orientation
        End Get
        Set(ByVal value As enumOrientation)
            _Orientation = value
            ' Each property setter calls Invalidate so the change shows at once without a separate
            ' refresh.
            Invalidate()
        End Set
    End Property

    Public Property GradientColor1() As Color
        Get
            Return _GradientColor1
        End Get
        Set(ByVal value As Color)
            _GradientColor1 = value
            Invalidate()
        End Set
    End Property

    Public Property GradientColor2() As Color
        Get
            Return _GradientColor2
        End Get
        Set(ByVal value As Color)
            _GradientColor2 = value
            Invalidate()
        End Set
    End Property

    Public Property GradientMode() As LinearGradientMode
        Get
            Return _GradientMode
        End Get
        Set(ByVal value As LinearGradientMode)
            _GradientMode = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        ' LinearGradientBrush cannot be built on an empty rectangle, so a zero-size control paints
        ' nothing.
        If Width < 1 Or Height < 1 Then Exit Sub
        Using brush As New LinearGradientBrush(ClientRectangle, _GradientColor1, _GradientColor2, _GradientMode)
            g.FillRectangle(brush, ClientRectangle)
        End Using
        ' Length runs along the scale and thickness across it; orientation swaps which dimension
        ' is which.
        Dim length As Integer = IIf(_Orientation = enumOrientation.Horizontal, Width, Height)
        Dim thickness As Integer = IIf(_Orientation = enumOrientation.Horizontal, Height, Width)
        Using f As New Font("Arial", 6.0F)
            ' For example, a width of 100 gives 100 \ 2 = 50, so ticks fall at 0, 6, ..., 48
            ' inches, with figures at 0, 12, 24, 36 and 48.
            For inch As Integer = 0 To length \ PIXELS_PER_INCH Step 6
                Dim p As Integer = inch * PIXELS_PER_INCH
                ' With a thickness of 20, 12-inch ticks are 10 long and the others 5; all grow
                ' from the bottom or right edge.
                Dim tick As Integer = IIf(inch Mod 12 = 0, thickness \ 2, thickness \ 4)
                If _Orientation = enumOrientation.Horizontal Then
                    g.DrawLine(Pens.Black, p, thickness - tick, p, thickness)
                    If inch Mod 12 = 0 Then g.DrawString(inch.ToString, f, Brushes.Black, p + 1, 0)
                Else
                    g.DrawLine(Pens.Black, thickness - tick, p, thickness, p)
                    If inch Mod 12 = 0 Then g.DrawString(inch.ToString, f, Brushes.Black, 0, p + 1)
                End If
            Next
        End Using
        ' Subtracting 1 keeps the border's right and bottom lines inside the client area.
        g.DrawRectangle(Pens.Gray, 0, 0, Width - 1, Height - 1)
    End Sub

End Class
