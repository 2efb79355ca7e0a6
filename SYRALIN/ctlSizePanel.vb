' A collapsible container panel draws a white-to-blue gradient caption strip and shows a
' plus/minus picture that switches the panel between a 21-pixel collapsed height and a 220-pixel
' expanded height. The Collapsed property is where the icon swap and height change happen: the
' picture's click handler only flips it, Load matches the icon to the starting state, and Resize
' enforces the height rules afterwards. The designer attribute lets child controls be dropped onto
' the panel at design time.
Imports System.ComponentModel

<Designer("System.Windows.Forms.Design.ParentControlDesigner,System.Design", GetType(System.ComponentModel.Design.IDesigner))> _
Partial Public Class ctlSizePanel
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Collapse As Boolean
    Private CaptionText As String

    Public Property Caption() As String
        Get
            Return CaptionText
        End Get
        Set(ByVal Value As String)
            CaptionText = Value
            ' Invalidate queues a repaint so OnPaint redraws the caption strip with the new text.
            Invalidate()
        End Set
    End Property

    Public Property Collapsed() As Boolean
        Get
            Return Collapse
        End Get
        Set(ByVal Value As Boolean)
            Collapse = Value
            If Value Then
                picPlusMinus.Image = My.Resources.Plus
                ' Setting Height raises Resize, which applies the same 21-pixel rule again.
                Me.Height = 21
            Else
                picPlusMinus.Image = My.Resources.minus
                Me.Height = 220
            End If
        End Set
    End Property

    Private Sub picPlusMinus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picPlusMinus.Click
        If Collapse Then
            Collapsed = False
        Else
            Collapsed = True
        End If
    End Sub

    Private Sub SizePanel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Collapse Then
            picPlusMinus.Image = My.Resources.Plus
        Else
            picPlusMinus.Image = My.Resources.minus
        End If
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim g As Graphics = e.Graphics
        ' The strip is 19 pixels tall, so it fits inside the 21-pixel collapsed height.
        Dim r As Rectangle = New Rectangle(0, 0, Me.Width, 19)
        Dim b As System.Drawing.Drawing2D.LinearGradientBrush = _
                New System.Drawing.Drawing2D.LinearGradientBrush(r, Color.White, Color.DodgerBlue, _
                System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal)
        g.FillRectangle(b, r)
        b.Dispose()
        Using f As System.Drawing.Font = New System.Drawing.Font("Verdana", 8)
            g.DrawString(Me.Caption, f, Brushes.White, 20, 2)
        End Using
        MyBase.OnPaint(e)
    End Sub

    Private Sub SizePanel_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If Me.Collapsed Then
            Me.Height = 21
        Else
            ' While expanded, any height can be set, but the minimum is 21. For example, dragging
            ' the panel to 10 pixels resets it to 21.
            If Me.Height <= 21 Then Me.Height = 21
        End If
    End Sub
End Class
