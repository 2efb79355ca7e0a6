' Paints a top-down view of a base unit as white dashed lines: two uprights near the left and
' right edges and two horizontals four pixels apart around the middle.
Imports System.Drawing.Drawing2D
Public Class TopView
    Inherits BaseUnit
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' MyBase.OnPaint is not called, so base-class painting and Paint event handlers do not run.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        With e.Graphics
            Dim linePen As New Pen(Brushes.White, 2)
            linePen.DashStyle = DashStyle.Dash
            linePen.DashCap = DashCap.Flat
            .DrawLine(linePen, 3, 3, 3, Me.Height - 5)
            .DrawLine(linePen, Me.Width - 5, 2, Me.Width - 5, Me.Height - 5)
            .DrawLine(linePen, 3, CInt(Me.Height / 2 - 2), Me.Width - 5, CInt(Me.Height / 2 - 2))
            .DrawLine(linePen, 3, CInt(Me.Height / 2 + 2), Me.Width - 5, CInt(Me.Height / 2 + 2))
            linePen.Dispose()
        End With

    End Sub
End Class
