' Draws a grid of drawer fronts with pulls as a Windows Forms control, and holds the size,
' placement and finish choices that drive that drawing. Setting DrawerHeight or DrawerWidth
' resizes the control from the enum value and derives the row count (_layer) and units across
' (_Qty) that XDrawer, XWidth and Quantity report. OnPaint fills the background by placement
' state, draws the row and column grid, then calls DrawLateralFile with twice the column count so
' one pull lands centred in each column of each row. When PatternSide is 2 and the drawer is
' flipped over a case with a backer at depth DP_22, DrawBacker is painted last, over the grid.
Imports SYRALIN.clsPatterns
Imports SYRALIN.clsFileEnclosure

Public Class ctlDrawer

    Private Const DW_ADD = 1
#Region "Private Variables" 'Private variables for the drawer size, placement and look

    ''' <summary>
    ''' Default height, but _layer stays 0 until DrawerHeight is set, so XDrawer reads "00" until
    ''' then.
    ''' </summary>
    Private _height As CaseHeights = CaseHeights.CH_30
    ''' <summary>
    ''' _Qty is only set in the DrawerWidth setter, so with this default alone Quantity is "0" and
    ''' XWidth returns "0".
    ''' </summary>
    Private _width As CaseWidths = CaseWidths.CW_60
    Private _depth As Depth
    Private _placed As Boolean
    ''' <summary>
    ''' -1 means no base case; OnPaint tests it with AndAlso before reading _FileCase at this index.
    ''' </summary>
    Private _baseCaseIndex As Integer = -1
    Private _placeable As PlaceMent = PlaceMent.Default_Place
    Private _front As DrawerFronts
    Private _pull As PullStyles = PullStyles.Classic
    ''' <summary>
    ''' Colors for the Default_Place gradient background; the Front setter swaps them between a
    ''' brown wood pair and these grey defaults.
    ''' </summary>
    Private _GradientColor1 As Color = Color.Gainsboro
    Private _GradientColor2 As Color = Color.LightGray
    ''' <summary>
    ''' Row count derived from the height, 2 to 5 for CH_30 through CH_66.
    ''' </summary>
    Private _layer As Integer
    ''' <summary>
    ''' Units across, 2, 3 or 4, derived from the width group in the DrawerWidth setter.
    ''' </summary>
    Private _Qty As Integer
    Private _partnumber As String
    Private _Side As Short = 1
    Private _fliped As Boolean
#End Region
    'Standard initialisation is here.
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    <System.ComponentModel.Browsable(False)> _
    Public Property Fliped As Boolean
        Get
            Fliped = _fliped
        End Get
        Set(ByVal value As Boolean)
            _fliped = value
            ' Repaint because flipping decides whether pulls or the backer are drawn.
            Me.Invalidate()
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property Side As Short
        Get
            Side = _Side
        End Get
        Set(ByVal value As Short)
            _Side = value
            Me.Invalidate()
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property Partnumber As String
        Get
            Partnumber = _partnumber
        End Get
        Set(ByVal value As String)
            _partnumber = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property Front As DrawerFronts
        Get
            Front = _front
        End Get
        Set(ByVal value As DrawerFronts)
            ' Only Wood gets the brown gradient and every other front uses the grey pair; no
            ' repaint is requested here, so the new colors show on the next paint.
            _front = value
            If _front = DrawerFronts.Wood Then
                _GradientColor1 = Color.Sienna
                _GradientColor2 = Color.SaddleBrown
            Else
                _GradientColor1 = Color.Gainsboro
                _GradientColor2 = Color.LightGray
            End If

        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property Pull As PullStyles
        Get
            Pull = _pull
        End Get
        Set(ByVal value As PullStyles)
            _pull = value
        End Set
    End Property

    Public Property DrawerDepth As Depth
        Get
            DrawerDepth = _depth
        End Get
        Set(ByVal value As Depth)
            _depth = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property Placeable As PlaceMent
        Get
            Placeable = _placeable
        End Get
        Set(ByVal value As PlaceMent)
            _placeable = value
            Me.Invalidate()
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property Placed As Boolean
        Get
            Placed = _placed
        End Get
        Set(ByVal value As Boolean)
            _placed = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
       Public Property BaseCaseIndex As Integer
        Get
            BaseCaseIndex = _baseCaseIndex
        End Get
        Set(ByVal value As Integer)
            _baseCaseIndex = value
        End Set
    End Property

    Public ReadOnly Property XDrawer As String
        Get
            ' Prefixes the row count with a zero, so a _layer of 3 gives "03".
            XDrawer = "0" & _layer
        End Get
    End Property

    Public ReadOnly Property XWidth As String
        Get
            ' The slash below is floating-point division, so 108 with _Qty 3 gives "36", while a
            ' width not divisible by _Qty would give a decimal string.
            Dim wd As Integer = Patterns.ConverteCaseWidthToString(_width)
            ' Guards the division when DrawerWidth has never been set (_Qty is 0) or the width
            ' maps to 0.
            If wd > 0 AndAlso _Qty > 0 Then
                XWidth = wd / _Qty
            Else
                XWidth = "0"
            End If
        End Get
    End Property

    Public ReadOnly Property Quantity As String
        Get
            ' Implicit Integer to String conversion.
            Quantity = _Qty
        End Get

    End Property

    Public Property DrawerHeight As CaseHeights
        Get
            DrawerHeight = _height
        End Get
        Set(ByVal value As CaseHeights)
            _height = value
            ' Heights other than the four listed leave _layer at its previous value.
            If _height = CaseHeights.CH_30 Then
                _layer = 2
            ElseIf _height = CaseHeights.CH_42 Then
                _layer = 3
            ElseIf _height = CaseHeights.CH_54 Then
                _layer = 4
            ElseIf _height = CaseHeights.CH_66 Then
                _layer = 5
            End If
            ' The enum's numeric value becomes the control height in pixels, so grid and pull
            ' positions scale with it.
            Me.Height = value
            Me.Invalidate()
        End Set
    End Property

    Public Property DrawerWidth As CaseWidths
        Get
            DrawerWidth = _width
        End Get
        Set(ByVal value As CaseWidths)
            _width = value
            ' The same three width groups choose the column count in OnPaint and DrawBacker, so
            ' these lists must stay in step.
            Select Case _width
                Case CaseWidths.CW_60, CaseWidths.CW_72, CaseWidths.CW_84
                    _Qty = 2
                Case CaseWidths.CW_90, CaseWidths.CW_108, CaseWidths.CW_126
                    _Qty = 3
                Case CaseWidths.CW_120, CaseWidths.CW_144, CaseWidths.CW_168
                    _Qty = 4
            End Select
            ' Control width is the enum value plus one pixel.
            Me.Width = value + 1
            Me.Invalidate()
        End Set
    End Property

    'Draw the drawer pulls
    Private Sub DrawLateralFile(ByVal g As Graphics, ByVal pn As Pen, ByVal R As Integer, ByVal C As Integer)
        ' R is the row count and C is twice the column count; stepping Coll over odd values puts X
        ' at the centre of each column, measured from the right edge.
        Dim Row As Integer
        Dim Coll As Integer
        Dim X As Integer
        Dim Y As Integer
        ' The caps change the pen that OnPaint owns and disposes; only Classic and Radius set
        ' them, and Taper and Crescent draw with their own pens.
        If Me.Pull = PullStyles.Classic Then
            pn.StartCap = Drawing2D.LineCap.DiamondAnchor
            pn.EndCap = Drawing2D.LineCap.DiamondAnchor
        ElseIf Me.Pull = PullStyles.Radius Then
            pn.StartCap = Drawing2D.LineCap.RoundAnchor
            pn.EndCap = Drawing2D.LineCap.RoundAnchor
        End If
        ' Pulls are hidden on a flipped drawer unless NewDepth is DP_42.
        If Not (_fliped) Or (_fliped And NewDepth = clsPatterns.Depth.DP_42) Then
            For Coll = 1 To C Step 2
                For Row = 1 To R
                    ' Example: Width 61 and C 4 give CInt(15.25) = 15, so X is 46 for Coll 1 and
                    ' 16 for Coll 3, the centres either side of the divider DrawVerticalLines puts
                    ' at 30.
                    X = Width - CInt(Width / C) * Coll
                    ' Y sits 5 pixels below the top of each row band: with Height 60 and R 2, rows
                    ' split at 30 and Y is 35 for Row 1 and 5 for Row 2.
                    Y = Height - CInt(Height / R) * Row + 5
                    If Me.Pull = PullStyles.Radius Then
                        ' The 0 to 180 degree sweep draws the lower half of a 16 by 6 ellipse
                        ' centred on X.
                        g.DrawArc(pn, X - 8, Y, 16, 6, 0, 180)
                    ElseIf Me.Pull = PullStyles.Ellipse Then
                        ' A pie closes the half ellipse with lines to its centre.
                        g.DrawPie(pn, X - 10, Y, 20, 6, 0, 180)
                    ElseIf Me.Pull = PullStyles.Classic Then
                        g.DrawLine(pn, X - 8, Y, X + 8, Y)
                    ElseIf Me.Pull = PullStyles.Linear Then
                        g.DrawLine(pn, X - 10, Y, X + 10, Y)
                    ElseIf Me.Pull = PullStyles.Taper Then
                        Using tp As New Pen(Color.Black, 2)
                            g.DrawLine(tp, X - 10, Y, X + 10, Y)
                        End Using
                    ElseIf Me.Pull = PullStyles.Crescent Then
                        Using cp As New Pen(Color.Black, 1)
                            g.DrawArc(cp, X - 10, Y, 20, 6, 0, 180)
                        End Using
                    End If
                Next
            Next
        End If
    End Sub

    Private Sub DrawBacker(ByVal g As Graphics)
        Dim PoF, PoFb As Rectangle
        ' PoF is the panel above an 8-pixel bottom band; PoFb is the 7-pixel strip starting on the
        ' separator line drawn later.
        PoF = New Rectangle(0, 0, Me.Width - 1, (Me.Height - 1) - 8)
        PoFb = New Rectangle(0, (Height - 1) - 8, Me.Width - 1, 7)
        ' The backer is only painted for a flipped drawer at DP_22, the same condition OnPaint
        ' checks before calling.
        If _baseCaseIndex >= 0 And _FileCase(_baseCaseIndex).FEBacker <> Backers.None Then
            If _fliped Then
                If NewDepth = clsPatterns.Depth.DP_22 Then
                    If _FileCase(_baseCaseIndex).FEBacker = Backers.Veneer Then
                        g.FillRectangle(Brushes.SaddleBrown, PoF)
                    ElseIf _FileCase(_baseCaseIndex).FEBacker = Backers.Laminate Then
                        g.FillRectangle(Brushes.Silver, PoF)
                    End If
                    ' Dividers are redrawn in dim grey because the fill above covered OnPaint's
                    ' grid; horizontal lines are not redrawn.
                    Select Case Me.DrawerWidth
                        Case CaseWidths.CW_60, CaseWidths.CW_72, CaseWidths.CW_84
                            DrawVerticalLines(g, Pens.DimGray, 2)
                        Case CaseWidths.CW_90, CaseWidths.CW_108, CaseWidths.CW_126
                            DrawVerticalLines(g, Pens.DimGray, 3)
                        Case CaseWidths.CW_120, CaseWidths.CW_144, CaseWidths.CW_168
                            DrawVerticalLines(g, Pens.DimGray, 4)
                    End Select
                    ' The strip is filled after the dividers so they stop at the separator; its
                    ' color follows PatternMaterial rather than the backer type.
                    If PatternMaterial = Material.Laminate Then
                        g.FillRectangle(Brushes.Silver, PoFb)
                    Else
                        g.FillRectangle(Brushes.SaddleBrown, PoFb)
                    End If
                    g.DrawLine(Pens.Black, 0, (Me.Height - 1) - 8, Me.Width - 1, (Me.Height - 1) - 8)
                    ' The three listed case widths get a centre mark in the strip.
                    If _FileCase(_baseCaseIndex).CaseWidth = CaseWidths.CW_126 Or _FileCase(_baseCaseIndex).CaseWidth = CaseWidths.CW_144 Or _FileCase(_baseCaseIndex).CaseWidth = CaseWidths.CW_168 Then
                        g.DrawLine(Pens.Gray, CInt((Me.Width - 1) / 2), Me.Height - 8, CInt((Me.Width - 1) / 2), Me.Height - 1)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub DrawVerticalLines(ByVal g As Graphics, ByVal pn As Pen, ByVal L As Integer)
        Dim W As Integer
        ' L sections need L - 1 lines at multiples of CInt(Width / L), so with Width 91 and L 3
        ' lines fall at 30 and 60 and the last section is 31 wide.
        For W = 1 To L - 1
            g.DrawLine(pn, CInt(Me.Width / L) * W, 0, CInt(Me.Width / L) * W, Height - 1)
        Next
    End Sub

    Private Sub DrawHorizontalLines(ByVal g As Graphics, ByVal pn As Pen, ByVal L As Integer)
        Dim H As Integer
        ' Same spacing rule as DrawVerticalLines, applied to the height.
        For H = 1 To L - 1
            g.DrawLine(pn, 0, CInt(Me.Height / L) * H, Me.Width - 1, CInt(Me.Height / L) * H)
        Next
    End Sub

    Private Sub DrawGradient(ByVal g As Graphics, ByVal rect As Rectangle)
        ' BackwardDiagonal blends from the first color at the top-right corner to the second at
        ' the bottom-left.
        Using background As New Drawing2D.LinearGradientBrush(rect, _GradientColor1, _GradientColor2, Drawing2D.LinearGradientMode.BackwardDiagonal)
            g.FillRectangle(background, rect)
        End Using
    End Sub
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim g As Graphics = e.Graphics
        Dim pn As New Pen(Color.Black)
        ' Any PlaceMent value other than the three tested leaves the background unpainted.
        Dim rect As New Rectangle(0, 0, Width, Height)
        ' Fill the drawing area according to the placement state
        If _placeable = PlaceMent.Default_Place Then
            DrawGradient(g, rect)
        ElseIf _placeable = PlaceMent.Ok_Place Then
            g.FillRectangle(Brushes.LightGreen, rect)
        ElseIf _placeable = PlaceMent.NotOk_Place Then
            g.FillRectangle(Brushes.Crimson, rect)
        End If

        'Draw Horizontal Lines for Figure selection
        If _height = CaseHeights.CH_30 Then
            ' The line count here matches the _layer value set by DrawerHeight.
            DrawHorizontalLines(g, pn, 2)
        ElseIf _height = CaseHeights.CH_42 Then
            DrawHorizontalLines(g, pn, 3)
        ElseIf _height = CaseHeights.CH_54 Then
            DrawHorizontalLines(g, pn, 4)
        ElseIf _height = CaseHeights.CH_66 Then
            DrawHorizontalLines(g, pn, 5)
        End If
        Select Case _width
            Case CaseWidths.CW_60, CaseWidths.CW_72, CaseWidths.CW_84
                DrawVerticalLines(g, pn, 2)
            Case CaseWidths.CW_90, CaseWidths.CW_108, CaseWidths.CW_126
                DrawVerticalLines(g, pn, 3)
            Case CaseWidths.CW_120, CaseWidths.CW_144, CaseWidths.CW_168
                DrawVerticalLines(g, pn, 4)
        End Select

        ' Each height and width group picks R rows and C = twice the columns, so CH_42 with CW_108
        ' gives 3 rows and C 6, one pull per column in each of 3 columns.
        Select Case _height
            Case CaseHeights.CH_30
                Select Case _width
                    Case CaseWidths.CW_60, CaseWidths.CW_72, CaseWidths.CW_84
                        DrawLateralFile(g, pn, 2, 4)
                    Case CaseWidths.CW_90, CaseWidths.CW_108, CaseWidths.CW_126
                        DrawLateralFile(g, pn, 2, 6)
                    Case CaseWidths.CW_120, CaseWidths.CW_144, CaseWidths.CW_168
                        DrawLateralFile(g, pn, 2, 8)
                End Select
            Case CaseHeights.CH_42
                Select Case _width
                    Case CaseWidths.CW_60, CaseWidths.CW_72, CaseWidths.CW_84
                        DrawLateralFile(g, pn, 3, 4)
                    Case CaseWidths.CW_90, CaseWidths.CW_108, CaseWidths.CW_126
                        DrawLateralFile(g, pn, 3, 6)
                    Case CaseWidths.CW_120, CaseWidths.CW_144, CaseWidths.CW_168
                        DrawLateralFile(g, pn, 3, 8)
                End Select
            Case CaseHeights.CH_54
                Select Case _width
                    Case CaseWidths.CW_60, CaseWidths.CW_72, CaseWidths.CW_84
                        DrawLateralFile(g, pn, 4, 4)
                    Case CaseWidths.CW_90, CaseWidths.CW_108, CaseWidths.CW_126
                        DrawLateralFile(g, pn, 4, 6)
                    Case CaseWidths.CW_120, CaseWidths.CW_144, CaseWidths.CW_168
                        DrawLateralFile(g, pn, 4, 8)
                End Select
            Case CaseHeights.CH_66
                Select Case _width
                    Case CaseWidths.CW_60, CaseWidths.CW_72, CaseWidths.CW_84
                        DrawLateralFile(g, pn, 5, 4)
                    Case CaseWidths.CW_90, CaseWidths.CW_108, CaseWidths.CW_126
                        DrawLateralFile(g, pn, 5, 6)
                    Case CaseWidths.CW_120, CaseWidths.CW_144, CaseWidths.CW_168
                        DrawLateralFile(g, pn, 5, 8)
                End Select
        End Select

        ' The index is tested first with AndAlso, so _FileCase is read only for a valid index; the
        ' backer is painted last so it covers the grid.
        If PatternSide = 2 AndAlso _baseCaseIndex >= 0 Then
            If _fliped And _FileCase(_baseCaseIndex).FEBacker <> Backers.None And NewDepth = clsPatterns.Depth.DP_22 Then
                DrawBacker(g)
            End If
        End If
        ' Disposed here because the helpers borrow the pen without owning it.
        pn.Dispose()
    End Sub
End Class
